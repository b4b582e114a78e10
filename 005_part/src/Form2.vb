''' <summary>
''' Child text window whose RichTextBox fills the whole client area.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

End Class

' Runs a form that adds each string PersonInfo1 reports through its submit event to ListBox1.
Imports 自定义控件库

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用用于 Windows 窗体设计器。
        InitializeComponent()


        '在 InitializeComponent() 调用之后添加任何初始化代码

    End Sub

    ''' <summary>
    ''' The event carries no arguments, so the text is read from outstr when it fires.
    ''' </summary>
    Private Sub PersonInfo1_submit() Handles PersonInfo1.submit
        ListBox1.Items.Add(PersonInfo1.outstr)
    End Sub
End Class

Imports 个人信息
Imports 自定义控件库

Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Reads outstr when submit fires; each submit appends one list entry.
    ''' </summary>
    Private Sub PersonInfo1_submit() Handles PersonInfo1.submit
        ListBox1.Items.Add(PersonInfo1.outstr)
    End Sub
End Class

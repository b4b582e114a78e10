Partial Class Form1

    Friend WithEvents CalculateButton1 As 自定义控件库.CalculateButton

    Friend WithEvents PersonInfo1 As 个人信息.PersonInfo
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    '注意 如果需要添加或移除任何过程，请用设计器执行该操作。
    '不要通过代码编辑器执行此操作，否则生成的窗体可能无法用于
    ' Windows 窗体设计器。

    '窗体在替代 dispose() 以清理包括任何组件在内组件列表的组件变量。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.CalculateButton1 = New 自定义控件库.CalculateButton()
        Me.PersonInfo1 = New 个人信息.PersonInfo()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'CalculateButton1
        '
        Me.CalculateButton1.Location = New System.Drawing.Point(40, 32)
        Me.CalculateButton1.Name = "CalculateButton1"
        Me.CalculateButton1.Size = New System.Drawing.Size(150, 50)
        Me.CalculateButton1.TabIndex = 0
        Me.CalculateButton1.Text = "CalculateButton1"
        '
        'PersonInfo1
        '
        Me.PersonInfo1.Location = New System.Drawing.Point(208, 8)
        Me.PersonInfo1.Name = "PersonInfo1"
        Me.PersonInfo1.Size = New System.Drawing.Size(288, 200)
        Me.PersonInfo1.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(504, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(304, 199)
        Me.ListBox1.TabIndex = 2
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 18)
        Me.ClientSize = New System.Drawing.Size(816, 288)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox1, Me.PersonInfo1, Me.CalculateButton1})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class

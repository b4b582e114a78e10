Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意：以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents CalculateButton1 As 自定义控件库.CalculateButton
    Friend WithEvents PersonInfo1 As 个人信息.PersonInfo
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Private Sub InitializeComponent()
        Me.CalculateButton1 = New 自定义控件库.CalculateButton
        Me.PersonInfo1 = New 个人信息.PersonInfo
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'CalculateButton1
        '
        Me.CalculateButton1.Location = New System.Drawing.Point(24, 240)
        Me.CalculateButton1.Name = "CalculateButton1"
        Me.CalculateButton1.Size = New System.Drawing.Size(150, 50)
        Me.CalculateButton1.TabIndex = 0
        Me.CalculateButton1.Text = "CalculateButton1"
        '
        'PersonInfo1
        '
        Me.PersonInfo1.Location = New System.Drawing.Point(8, 8)
        Me.PersonInfo1.Name = "PersonInfo1"
        Me.PersonInfo1.Size = New System.Drawing.Size(272, 200)
        Me.PersonInfo1.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(288, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(280, 184)
        Me.ListBox1.TabIndex = 2
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(576, 213)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox1, Me.PersonInfo1, Me.CalculateButton1})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class

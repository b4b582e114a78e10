Partial Class Form1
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

    'Windows Form Designer 所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows Form Designer 所必需的
    '可以使用 Windows Form Designer 修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TxtNote As System.Windows.Forms.TextBox
    Friend WithEvents BtnOpen As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnSav As System.Windows.Forms.Button
    Friend WithEvents BtnClr As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnFnt As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnExt As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.BtnOpen = New System.Windows.Forms.Button()
        Me.BtnSav = New System.Windows.Forms.Button()
        Me.BtnClr = New System.Windows.Forms.Button()
        Me.BtnFnt = New System.Windows.Forms.Button()
        Me.BtnExt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(392, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "编辑图片"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(392, 192)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(88, 21)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "TextBox1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(392, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 24)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "设置字体"
        '
        'TxtNote
        '
        Me.TxtNote.Location = New System.Drawing.Point(8, 8)
        Me.TxtNote.Multiline = True
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtNote.Size = New System.Drawing.Size(264, 208)
        Me.TxtNote.TabIndex = 3
        Me.TxtNote.Text = ""
        '
        'BtnOpen
        '
        Me.BtnOpen.Location = New System.Drawing.Point(280, 16)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(88, 24)
        Me.BtnOpen.TabIndex = 4
        Me.BtnOpen.Text = "打开"
        '
        'BtnSav
        '
        Me.BtnSav.Location = New System.Drawing.Point(280, 56)
        Me.BtnSav.Name = "BtnSav"
        Me.BtnSav.Size = New System.Drawing.Size(88, 24)
        Me.BtnSav.TabIndex = 4
        Me.BtnSav.Text = "保存"
        '
        'BtnClr
        '
        Me.BtnClr.Location = New System.Drawing.Point(280, 96)
        Me.BtnClr.Name = "BtnClr"
        Me.BtnClr.Size = New System.Drawing.Size(88, 24)
        Me.BtnClr.TabIndex = 4
        Me.BtnClr.Text = "颜色"
        '
        'BtnFnt
        '
        Me.BtnFnt.Location = New System.Drawing.Point(280, 136)
        Me.BtnFnt.Name = "BtnFnt"
        Me.BtnFnt.Size = New System.Drawing.Size(88, 24)
        Me.BtnFnt.TabIndex = 4
        Me.BtnFnt.Text = "字体"
        '
        'BtnExt
        '
        Me.BtnExt.Location = New System.Drawing.Point(280, 176)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.Size = New System.Drawing.Size(88, 24)
        Me.BtnExt.TabIndex = 4
        Me.BtnExt.Text = "结束"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(488, 280)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnOpen, Me.TxtNote, Me.Button2, Me.TextBox1, Me.Button1, Me.BtnSav, Me.BtnClr, Me.BtnFnt, Me.BtnExt})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class

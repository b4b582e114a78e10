Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose，用以清理组件列表。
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

    '注意: 以下过程是 Windows 窗体设计器所必需的。
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents LblState2 As System.Windows.Forms.Label
    Friend WithEvents BtnSusp2 As System.Windows.Forms.Button
    Friend WithEvents BtnSusp1 As System.Windows.Forms.Button
    Friend WithEvents BtnAbt1 As System.Windows.Forms.Button
    Friend WithEvents BtnAbt2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblSum1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblSum2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnEnd As System.Windows.Forms.Button
    Friend WithEvents LblState1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BtnStart = New System.Windows.Forms.Button
        Me.BtnEnd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.BtnSusp1 = New System.Windows.Forms.Button
        Me.BtnAbt1 = New System.Windows.Forms.Button
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.BtnAbt2 = New System.Windows.Forms.Button
        Me.BtnSusp2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblSum1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblSum2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblState1 = New System.Windows.Forms.Label
        Me.LblState2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblState1, Me.Label2, Me.LblSum1, Me.Label1, Me.BtnAbt1, Me.BtnSusp1, Me.ProgressBar1})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "线程1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.LblState2, Me.LblSum2, Me.Label3, Me.BtnAbt2, Me.BtnSusp2, Me.ProgressBar2})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 88)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "线程2"
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(192, 200)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(72, 24)
        Me.BtnStart.TabIndex = 1
        Me.BtnStart.Text = "开始"
        '
        'BtnEnd
        '
        Me.BtnEnd.Location = New System.Drawing.Point(296, 200)
        Me.BtnEnd.Name = "BtnEnd"
        Me.BtnEnd.Size = New System.Drawing.Size(72, 24)
        Me.BtnEnd.TabIndex = 1
        Me.BtnEnd.Text = "结束"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 24)
        Me.ProgressBar1.Maximum = 1000
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(360, 24)
        Me.ProgressBar1.TabIndex = 0
        '
        'BtnSusp1
        '
        Me.BtnSusp1.Location = New System.Drawing.Point(272, 56)
        Me.BtnSusp1.Name = "BtnSusp1"
        Me.BtnSusp1.Size = New System.Drawing.Size(48, 24)
        Me.BtnSusp1.TabIndex = 1
        Me.BtnSusp1.Text = "暂停"
        '
        'BtnAbt1
        '
        Me.BtnAbt1.Location = New System.Drawing.Point(320, 56)
        Me.BtnAbt1.Name = "BtnAbt1"
        Me.BtnAbt1.Size = New System.Drawing.Size(48, 24)
        Me.BtnAbt1.TabIndex = 2
        Me.BtnAbt1.Text = "终止"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(8, 24)
        Me.ProgressBar2.Maximum = 1000
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(360, 24)
        Me.ProgressBar2.TabIndex = 1
        '
        'BtnAbt2
        '
        Me.BtnAbt2.Location = New System.Drawing.Point(320, 56)
        Me.BtnAbt2.Name = "BtnAbt2"
        Me.BtnAbt2.Size = New System.Drawing.Size(48, 24)
        Me.BtnAbt2.TabIndex = 4
        Me.BtnAbt2.Text = "终止"
        '
        'BtnSusp2
        '
        Me.BtnSusp2.Location = New System.Drawing.Point(272, 56)
        Me.BtnSusp2.Name = "BtnSusp2"
        Me.BtnSusp2.Size = New System.Drawing.Size(48, 24)
        Me.BtnSusp2.TabIndex = 3
        Me.BtnSusp2.Text = "暂停"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "计数值:"
        '
        'LblSum1
        '
        Me.LblSum1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSum1.Location = New System.Drawing.Point(56, 56)
        Me.LblSum1.Name = "LblSum1"
        Me.LblSum1.Size = New System.Drawing.Size(48, 24)
        Me.LblSum1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "计数值:"
        '
        'LblSum2
        '
        Me.LblSum2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSum2.Location = New System.Drawing.Point(56, 56)
        Me.LblSum2.Name = "LblSum2"
        Me.LblSum2.Size = New System.Drawing.Size(48, 24)
        Me.LblSum2.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "当前状态:"
        '
        'LblState1
        '
        Me.LblState1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblState1.Location = New System.Drawing.Point(168, 56)
        Me.LblState1.Name = "LblState1"
        Me.LblState1.Size = New System.Drawing.Size(96, 24)
        Me.LblState1.TabIndex = 6
        '
        'LblState2
        '
        Me.LblState2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblState2.Location = New System.Drawing.Point(168, 56)
        Me.LblState2.Name = "LblState2"
        Me.LblState2.Size = New System.Drawing.Size(96, 24)
        Me.LblState2.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(112, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "当前状态:"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(392, 229)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnStart, Me.GroupBox1, Me.GroupBox2, Me.BtnEnd})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

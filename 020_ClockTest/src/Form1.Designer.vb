Partial Class Form1
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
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

    Friend WithEvents Laba3 As 喇叭1.laba
    Friend WithEvents MyClock1 As 时钟.MyClock
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Laba2 As 喇叭1.laba
    Friend WithEvents Pressure1 As 压力表.Pressure
    Friend WithEvents Pressure2 As 压力表.Pressure
    Friend WithEvents MyClock2 As 时钟.MyClock
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents DataGlug1 As 数码管.DataGlug
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Laba1 As 喇叭1.laba
    Friend WithEvents DataGlug2 As 数码管.DataGlug
    Friend WithEvents DataGlug3 As 数码管.DataGlug
    Friend WithEvents NonRectangleCtl1 As 非矩形控件.NonRectangleCtl

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MyClock1 = New 时钟.MyClock()
        Me.Laba1 = New 喇叭1.laba()
        Me.Laba2 = New 喇叭1.laba()
        Me.Laba3 = New 喇叭1.laba()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Pressure1 = New 压力表.Pressure()
        Me.Pressure2 = New 压力表.Pressure()
        Me.MyClock2 = New 时钟.MyClock()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.DataGlug1 = New 数码管.DataGlug()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.DataGlug2 = New 数码管.DataGlug()
        Me.DataGlug3 = New 数码管.DataGlug()
        Me.NonRectangleCtl1 = New 非矩形控件.NonRectangleCtl()
        DirectCast(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyClock1
        '
        Me.MyClock1.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Regular)
        Me.MyClock1.Location = New System.Drawing.Point(236, 129)
        Me.MyClock1.Name = "MyClock1"
        Me.MyClock1.Size = New System.Drawing.Size(156, 152)
        Me.MyClock1.TabIndex = 2
        '
        'Laba1
        '
        Me.Laba1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Laba1.cando = False
        Me.Laba1.ctime = CType(0, Short)
        Me.Laba1.dtime = 500
        Me.Laba1.Location = New System.Drawing.Point(12, 12)
        Me.Laba1.Name = "Laba1"
        Me.Laba1.Size = New System.Drawing.Size(100, 91)
        Me.Laba1.TabIndex = 18
        '
        'Laba2
        '
        Me.Laba2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Laba2.cando = False
        Me.Laba2.ctime = CType(0, Short)
        Me.Laba2.dtime = 300
        Me.Laba2.Location = New System.Drawing.Point(118, 12)
        Me.Laba2.Name = "Laba2"
        Me.Laba2.Size = New System.Drawing.Size(100, 91)
        Me.Laba2.TabIndex = 19
        '
        'Laba3
        '
        Me.Laba3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Laba3.cando = False
        Me.Laba3.ctime = CType(0, Short)
        Me.Laba3.dtime = 700
        Me.Laba3.Location = New System.Drawing.Point(224, 12)
        Me.Laba3.Name = "Laba3"
        Me.Laba3.Size = New System.Drawing.Size(100, 91)
        Me.Laba3.TabIndex = 20
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(9, 409)
        Me.TrackBar1.Maximum = 500
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1.TabIndex = 21
        Me.TrackBar1.TickFrequency = 10
        '
        'Pressure1
        '
        Me.Pressure1.alertValue = CType(200, Short)
        Me.Pressure1.BackColor = System.Drawing.Color.Black
        Me.Pressure1.Location = New System.Drawing.Point(119, 110)
        Me.Pressure1.maxValue = CType(250, Short)
        Me.Pressure1.minValue = CType(100, Short)
        Me.Pressure1.Name = "Pressure1"
        Me.Pressure1.Size = New System.Drawing.Size(100, 100)
        Me.Pressure1.TabIndex = 22
        '
        'Pressure2
        '
        Me.Pressure2.alertValue = CType(150, Short)
        Me.Pressure2.BackColor = System.Drawing.Color.Black
        Me.Pressure2.Location = New System.Drawing.Point(486, 110)
        Me.Pressure2.maxValue = CType(200, Short)
        Me.Pressure2.minValue = CType(0, Short)
        Me.Pressure2.Name = "Pressure2"
        Me.Pressure2.Size = New System.Drawing.Size(100, 100)
        Me.Pressure2.TabIndex = 23
        '
        'MyClock2
        '
        Me.MyClock2.Font = New System.Drawing.Font("宋体", 30.0!, System.Drawing.FontStyle.Regular)
        Me.MyClock2.Location = New System.Drawing.Point(486, 216)
        Me.MyClock2.Name = "MyClock2"
        Me.MyClock2.Size = New System.Drawing.Size(138, 120)
        Me.MyClock2.TabIndex = 24
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(340, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 91)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "提示：本按钮用于尽快触发报警喇叭，3秒后所有喇叭自动关闭"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(486, 409)
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar2.TabIndex = 26
        Me.TrackBar2.TickFrequency = 10
        '
        'DataGlug1
        '
        Me.DataGlug1.Location = New System.Drawing.Point(104, 359)
        Me.DataGlug1.Name = "DataGlug1"
        Me.DataGlug1.Size = New System.Drawing.Size(30, 45)
        Me.DataGlug1.TabIndex = 27
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(140, 391)
        Me.HScrollBar1.Maximum = 999
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(187, 13)
        Me.HScrollBar1.TabIndex = 28
        '
        'DataGlug2
        '
        Me.DataGlug2.Location = New System.Drawing.Point(236, 359)
        Me.DataGlug2.Name = "DataGlug2"
        Me.DataGlug2.Size = New System.Drawing.Size(30, 45)
        Me.DataGlug2.TabIndex = 29
        '
        'DataGlug3
        '
        Me.DataGlug3.Location = New System.Drawing.Point(272, 359)
        Me.DataGlug3.Name = "DataGlug3"
        Me.DataGlug3.Size = New System.Drawing.Size(30, 45)
        Me.DataGlug3.TabIndex = 30
        '
        'NonRectangleCtl1
        '
        Me.NonRectangleCtl1.BackColor = System.Drawing.Color.Gainsboro
        Me.NonRectangleCtl1.Location = New System.Drawing.Point(119, 298)
        Me.NonRectangleCtl1.Name = "NonRectangleCtl1"
        Me.NonRectangleCtl1.Size = New System.Drawing.Size(467, 170)
        Me.NonRectangleCtl1.TabIndex = 31
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(666, 487)
        Me.Controls.Add(Me.DataGlug3)
        Me.Controls.Add(Me.DataGlug2)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.DataGlug1)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MyClock2)
        Me.Controls.Add(Me.Pressure2)
        Me.Controls.Add(Me.Pressure1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Laba3)
        Me.Controls.Add(Me.Laba2)
        Me.Controls.Add(Me.Laba1)
        Me.Controls.Add(Me.MyClock1)
        Me.Controls.Add(Me.NonRectangleCtl1)
        Me.Name = "Form1"
        Me.Text = "时钟测试"
        DirectCast(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

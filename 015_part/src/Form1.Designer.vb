Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form 重写 Dispose，以清理组件列表。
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

    Friend WithEvents Pressure2 As 压力表.Pressure
    Friend WithEvents Pressure1 As 压力表.Pressure

	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Pressure1 = New 压力表.Pressure
		Me.Pressure2 = New 压力表.Pressure
		Me.SuspendLayout()
		'
		'Pressure1
		'
		Me.Pressure1.Location = New System.Drawing.Point(16, 16)
		Me.Pressure1.Name = "Pressure1"
		Me.Pressure1.Size = New System.Drawing.Size(120, 120)
		Me.Pressure1.TabIndex = 0
		'
		'Pressure2
		'
		Me.Pressure2.Location = New System.Drawing.Point(152, 16)
		Me.Pressure2.Name = "Pressure2"
		Me.Pressure2.Size = New System.Drawing.Size(120, 120)
		Me.Pressure2.TabIndex = 1
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.ClientSize = New System.Drawing.Size(288, 152)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Pressure2, Me.Pressure1})
		Me.Name = "Form1"
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub
End Class

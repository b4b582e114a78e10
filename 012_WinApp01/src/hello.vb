' Builds a window in code with a large label and an OK button, and main runs it. Clicking OK adds
' a second button, and clicking that button opens a Form1.
Imports System.Object
Public Class hello
	Private Sub btnok_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnok.Click
		' The first click makes the button; later clicks find it made, so the one button stays
		' wired to btn2_Click.
		If btn2 Is Nothing Then btn2 = New Button
		With btn2
			' The label is 40 high, so y=40 puts this 20-high button just below it, ending at 60
			' inside the 61-high client area.
			.Location = New Point(20, 40)
			.Text = "form1 show"
			.Size = New Size(100, 20)
		End With
		Me.Controls.Add(btn2)
	End Sub
	Public Sub New()
		MyBase.New()

        Me.ClientSize = New System.Drawing.Size(450, 61)
        Me.Text = "Programing Visual Basic.Net"
		'lbhello
		lbhello = New Label
		With lbhello
			.Font = New Font("Arial", 24)
			.Size = New Size(248, 40)
			.Text = "Hello VB.NET"
		End With
        Me.Controls.Add(lbhello)
        'btnok
        btnok = New Button
        With btnok
            ' The label is 248 wide, so x=320 keeps OK clear to its right.
            .Location = New Point(320, 16)
            .TabIndex = 1
            .Text = "OK"
        End With
		Me.Controls.Add(btnok)
	End Sub
	Public Shared Sub main()
		' Run shows the window and returns only once it closes.
		Application.Run(New hello)
	End Sub

	Private Sub btn2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn2.Click
		' Every click creates a new Form1, so repeated clicks open several windows.
		Dim X As New Form1
		X.Show()

	End Sub

	Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
	End Sub

End Class

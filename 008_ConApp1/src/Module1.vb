' Builds a form, sizes and colors it, adds one button, then shows it modally so Main returns only
' after the form closes.
Imports System.Windows.Forms
Module Module1
    Sub Main()
        Dim newForm As New mywindows
        newForm.Left = 100
        newForm.Height = 200
        newForm.Width = 300
        ' This overrides the earlier 200, so the form opens 150 high.
        newForm.Height = 150
        newForm.BackColor = Color.Aqua
        newForm.ForeColor = Color.FromArgb(200, 30, 100)
        newForm.Text = "form1"
        Dim mybutton As New Button
        mybutton.Width = 100
        mybutton.Height = 50
        mybutton.Text = "按钮"
        newForm.Controls.Add(mybutton)
        newForm.ShowDialog()
    End Sub
End Module

Public Class mywindows : Inherits Form
End Class

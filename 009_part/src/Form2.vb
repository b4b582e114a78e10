''' <summary>
''' Draws the same black text twice each time the form paints: once horizontally at (60, 10) and
''' once top-to-bottom at (10, 10) using the vertical direction flag, so the output is redrawn after
''' every repaint.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub Form2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim myText As String
        Dim font As Font
        Dim brush As SolidBrush

        myText = "My Text"
        font = New Font("Arial black", 16)
        brush = New SolidBrush(Color.Black)
        e.Graphics.DrawString(myText, font, brush, 60, 10)
        e.Graphics.DrawString(myText, font, brush, 10, 10, New StringFormat(StringFormatFlags.DirectionVertical))
    End Sub

End Class

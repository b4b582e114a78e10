' A Windows Forms window demonstrating GDI+ drawing. Paint redraws an arc and a line whenever the
' form repaints. The first button draws directly on the button and the form, so that drawing lasts
' only until the next repaint. The second button forces that repaint, and Load only creates,
' recolors and disposes brushes.
Option Strict On

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Button2.Click, AddressOf Button2_Click
    End Sub

    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        With e.Graphics
            ' Start angle 45 and sweep 135 trace the arc clockwise to 180 degrees on the ellipse
            ' inside the 100 by 60 box at (50, 50).
            .DrawArc(Pens.Beige, 50, 50, 100, 60, 45, 135)

            .DrawLine(Pens.Blue, 70, 70, 130, 70)
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With Me.Button1.CreateGraphics
            ' The rectangle sits 10 pixels inside each edge of the button.
            .DrawRectangle(Pens.Black, New Rectangle(10, 10, Me.Button1.Width - 20, Me.Button1.Height - 20))
            ' CreateGraphics returns a new Graphics that the caller must dispose.
            .Dispose()
        End With

        ' Stock pens and brushes are shared and are not disposed here.
        Dim hpen As Pen = SystemPens.HighlightText
        Dim hpen1 As Pen = Pens.Blue

        Dim hbrush As Brush = SystemBrushes.ActiveCaption
        Dim hbrush1 As Brush = Brushes.Black

        With CreateGraphics()
            .FillEllipse(hbrush, New Rectangle(10, 10, 100, 60))
            .FillRectangle(hbrush1, New Rectangle(70, 70, 170, 40))
            .Dispose()
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Invalidating the form repaints it, so only the arc and the line of Paint remain.
        Me.Invalidate()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim markBrush As SolidBrush = New SolidBrush(Color.FromArgb(255, 0, 0, 255))
        ' Alpha 128 makes the blue half transparent.
        markBrush.Color = Color.FromArgb(128, 0, 0, 255)
        ' Stock brushes cannot be changed, so a clone is recolored instead.
        Dim testBrush As SolidBrush = CType(Brushes.Brown.Clone(), SolidBrush)
        testBrush.Color = Color.FromArgb(88, 120, 33, 27)
        markBrush.Dispose()
        testBrush.Dispose()
    End Sub
End Class

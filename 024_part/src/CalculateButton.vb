''' <summary>
''' Counts clicks on the control, showing each new total in a message box, and paints itself as a
''' fixed-size outlined box with an ellipse and a caption.
''' </summary>
Public Class CalculateButton
    Private p_num As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property Num() As Integer
        Get
            Return p_num
        End Get
    End Property

    Private Sub CalculateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Incremented before the message is shown, so the first click reports 1.
        p_num += 1
        MsgBox("被点击次数：" & Num)
    End Sub
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        ' The size is reset on every repaint, overriding any other size.
        Me.Width = 150
        Me.Height = 50

        Dim pen1 As New Pen(Color.Black)
        pen1.Width = 4
        pe.Graphics.DrawRectangle(pen1, New Rectangle(0, 0, Me.Width, Me.Height))

        pen1.Color = Color.Red
        pe.Graphics.DrawEllipse(pen1, New Rectangle(5, 5, Me.Width - 10, Me.Height - 10))

        pe.Graphics.DrawString("计数控件", New Font("黑体", 14, FontStyle.Italic), Brushes.Blue, 20, 15)
    End Sub

End Class

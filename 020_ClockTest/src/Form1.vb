''' <summary>
''' Serves as the program's entry form and passes control input on to its custom controls: the track
''' bar, scroll bar and button each set a property on them. A handler for Pressure2's alert event
''' reports back to the user.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the thread that runs the message loop.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Pressure2.press = TrackBar2.Value
    End Sub

    Private Sub Pressure2_alert() Handles Pressure2.alert
        Beep()
        ' Reads press when the event fires, so the message shows the value current at that moment.
        MsgBox("报警，当前压力为" & Pressure2.press)
    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        ' Format pads to three digits, so 7 becomes "007" and the three controls get "0", "0" and
        ' "7".
        DataGlug1.data = Mid(Format(HScrollBar1.Value, "000"), 1, 1)
        DataGlug2.data = Mid(Format(HScrollBar1.Value, "000"), 2, 1)
        DataGlug3.data = Mid(Format(HScrollBar1.Value, "000"), 3, 1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Laba1.cando = True
        Laba2.cando = True
        Laba3.cando = True
    End Sub
End Class

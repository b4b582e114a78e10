' A user control that shows an analog clock drawn on PictureBox1 and redraws it once a second. The
' constructor stores the current time and starts a one-second timer. Each tick copies the time
' into the Hour, min and sec properties and then calls draw, which reads those properties to place
' three hands from the picture box centre.
Partial Public Class MyClock

    Private p_borderstyle As System.Windows.Forms.BorderStyle
    Private p_hour As Integer
    Private p_min As Integer
    Private p_sec As Integer

    Sub New()
        'MyClock usercontrol的初始化
        p_hour = Now.Hour
        p_min = Now.Minute
        p_sec = Now.Second

        ' The first drawing appears only on the first tick, about one second after the control is
        ' created.
        tm = New Timer
        tm.Interval = 1000
        tm.Enabled = True
        '初始化usercontrol
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shadows hides the inherited BorderStyle; the value is applied to the picture box border.
    ''' </summary>
    Public Shadows Property BorderStyle() As System.Windows.Forms.BorderStyle
        Get
            Return p_borderstyle
        End Get
        Set(ByVal Value As System.Windows.Forms.BorderStyle)
            p_borderstyle = Value
            PictureBox1.BorderStyle = p_borderstyle
        End Set
    End Property
    ''' <summary>
    ''' The setters only store the value, so nothing is redrawn until draw runs.
    ''' </summary>
    Public Property Hour() As Integer
        Get
            Return p_hour
        End Get

        Set(ByVal Value As Integer)
            p_hour = Value
        End Set
    End Property

    Public Property min() As Integer
        Get
            Return p_min
        End Get

        Set(ByVal Value As Integer)
            p_min = Value
        End Set
    End Property

    Public Property sec() As Integer
        Get
            Return p_sec
        End Get
        Set(ByVal Value As Integer)
            p_sec = Value
        End Set
    End Property

    Private Sub tm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tm.Tick
        Hour = Now.Hour
        min = Now.Minute
        sec = Now.Second
        draw()
    End Sub

    Public Sub draw()
        Dim g As Graphics
        Dim hour_i As Integer = Hour
        Dim min_i As Integer = min
        Dim sec_i As Integer = sec
        Dim x As Single
        Dim y As Single
        Dim x0 As Single = PictureBox1.Width / 2
        Dim y0 As Single = PictureBox1.Height / 2
        Const pi As Double = Math.PI
        g = PictureBox1.CreateGraphics
        g.Clear(SystemColors.Control)
        ' The angle adds pi/2 so 0 points up: at sec 0, x = x0 and y = y0 - 50; at sec 15, x = x0
        ' + 50 and y = y0.
        x = x0 - 50 * Math.Cos(2 * pi / 60 * sec_i + pi / 2)
        y = y0 - 50 * Math.Sin(2 * pi / 60 * sec_i + pi / 2)
        Dim mypen As New Pen(Color.Black)
        mypen.Width = 1
        g.DrawLine(mypen, x0, y0, x, y)
        x = x0 - 40 * Math.Cos(2 * pi / 60 * min_i + pi / 2)
        y = y0 - 40 * Math.Sin(2 * pi / 60 * min_i + pi / 2)
        Dim mypen1 As New Pen(Color.Black)
        mypen1.Width = 2
        g.DrawLine(mypen1, x0, y0, x, y)
        ' Now.Hour runs 0 to 23 and 15 lands on the same angle as 3. The minutes are ignored, so
        ' this hand jumps once an hour.
        x = x0 - 30 * Math.Cos(2 * pi / 12 * hour_i + pi / 2)
        y = y0 - 30 * Math.Sin(2 * pi / 12 * hour_i + pi / 2)
        Dim mypen2 As New Pen(Color.Black)
        mypen2.StartCap = System.Drawing.Drawing2D.LineCap.Round
        mypen2.Width = 4
        g.DrawLine(mypen2, x0, y0, x, y)
        mypen.Dispose()
        mypen1.Dispose()
        mypen2.Dispose()
        g.Dispose()
    End Sub

End Class

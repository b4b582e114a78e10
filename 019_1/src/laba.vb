Public Class laba

    Dim i As Boolean
    Dim p_cando As Boolean
    Dim p_ctime As Short

    ''' <summary>
    ''' The flash interval of Timer1, in milliseconds.
    ''' </summary>
    Public Property dtime() As Integer
        Get
            Return Timer1.Interval
        End Get
        Set(ByVal value As Integer)
            Timer1.Interval = value
        End Set
    End Property

    ''' <summary>
    ''' The ticks counted since the horn was switched on.
    ''' </summary>
    Public Property ctime() As Short
        Get
            Return p_ctime
        End Get
        Set(ByVal value As Short)
            p_ctime = value
        End Set
    End Property

    Public Property cando() As Boolean
        Get
            Return p_cando
        End Get
        Set(ByVal value As Boolean)
            p_cando = value
            ' Turning on restarts the tick count and the dtime timer; turning off stops it but
            ' leaves whichever image was last shown.
            If cando = True Then
                ctime = 0
                Timer1.Enabled = True
            Else : Timer1.Enabled = False
            End If
        End Set
    End Property

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Flip before loading so each tick shows the other picture.
        i = Not (i)
        laba_SetBmp()
        ' Once 3 seconds have passed since it was switched on, the horn switches itself off.
        ctime += 1S
        If ctime * dtime >= 3000 Then cando = False
    End Sub


    Private Sub laba_SetBmp()
        ' The picture shown until now is freed before the next one replaces it.
        If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
        If i = False Then
            Me.BackgroundImage = New Bitmap(IO.Path.Combine(Application.StartupPath, "喇叭2.jpg"))
        Else : Me.BackgroundImage = New Bitmap(IO.Path.Combine(Application.StartupPath, "喇叭1.jpg"))
        End If
    End Sub


End Class

Imports System.Reflection

Public Class ClockTestTests

    ''' <summary>
    ''' Looks up a non-public instance method by name whose single parameter type is exactly the
    ''' runtime type of e. A ScrollEventArgs therefore reaches HScrollBar's
    ''' OnScroll(ScrollEventArgs), and EventArgs.Empty reaches TrackBar's OnScroll(EventArgs). With
    ''' no such overload GetMethod returns Nothing and the call throws NullReferenceException.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>Shows 020's form and stops its clocks' timers, which outlive the form, once the test is done.</summary>
    Private Shared Sub WithClockTest(ByVal test As Action(Of Form))
        Run(Sub()
                Dim shown As New Form
                shown.Show()
                ' Mono starts a timer only on a thread whose message queue exists, as a program's does.
                Dim form As New ClockTest.Form1
                form.Show()
                Pump(500)
                Try
                    test(form)
                Finally
                    ' Both clocks are stopped in Finally so a failed assertion still stops their
                    ' timers. If Find throws here, that exception replaces the test's own failure.
                    For Each clock In {"MyClock1", "MyClock2"}.Select(Function(n) Find(Of 时钟.MyClock)(form, n))
                        StopClock(clock)
                    Next
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Clocks_show_the_time_and_move_each_second()
        WithClockTest(Sub(form)
                          Dim clocks = {"MyClock1", "MyClock2"}.Select(Function(n) Find(Of 时钟.MyClock)(form, n)).ToArray()
                          ' The seconds are copied before the wait. Pump(1300) covers more than
                          ' one second, so each clock's sec must differ from its copy.
                          Dim seconds = clocks.Select(Function(c) c.sec).ToArray()
                          Pump(1300)
                          For i = 0 To 1
                              Assert.NotEqual(seconds(i), clocks(i).sec)
                              Assert.Equal(Now.Minute, clocks(i).min)
                          Next
                      End Sub)
    End Sub

    <Fact>
    Public Sub Button1_sets_the_horns_flashing_until_three_seconds_pass()
        WithClockTest(Sub(form)
                          Using Beside("喇叭1.jpg", "喇叭2.jpg")
                              Dim horns = {"Laba1", "Laba2", "Laba3"}.Select(Function(n) Find(Of 喇叭1.laba)(form, n)).ToArray()
                              ' The three horns have different dtime values, 500, 300 and 700.
                              ' Laba2, with the shortest, is the one whose picture is watched
                              ' below.
                              Assert.Equal({500, 300, 700}, horns.Select(Function(h) h.dtime).ToArray())
                              Dim still = horns(1).BackgroundImage
                              Find(Of Button)(form, "Button1").PerformClick()
                              Assert.All(horns, Sub(h) Assert.True(h.cando))
                              ' 400 is more than Laba2's 300 dtime, so by now it has swapped its
                              ' picture at least once and its ctime has counted up.
                              Pump(400)
                              Assert.NotSame(still, horns(1).BackgroundImage)
                              Assert.True(horns(1).ctime > 0)
                              ' After 2400 in all the horns still flash, and after 3900 they have
                              ' all stopped, which brackets the three seconds named in the test.
                              Pump(2000)
                              Assert.All(horns, Sub(h) Assert.True(h.cando))
                              Pump(1500)
                              Assert.All(horns, Sub(h) Assert.False(h.cando))
                              Dim stopped = horns(1).BackgroundImage
                              ' 700 is more than twice Laba2's 300 interval, so a timer still
                              ' running would have changed the picture.
                              Pump(700)
                              Assert.Same(stopped, horns(1).BackgroundImage)
                          End Using
                      End Sub)
    End Sub

    <Fact>
    Public Sub TrackBar2_moves_the_gauge_and_alerts_past_150()
        WithClockTest(Sub(form)
                          Dim gauge = Find(Of 压力表.Pressure)(form, "Pressure2")
                          Dim bar = Find(Of TrackBar)(form, "TrackBar2")
                          ' The two scale labels come in no fixed order, so they are sorted by
                          ' text length to put "0" before "200".
                          Assert.Equal({"0", "200"}, gauge.Controls.OfType(Of Label)().Select(Function(l) l.Text).OrderBy(Function(t) t.Length).ToArray())
                          bar.Value = 100
                          ' At 100 no message is raised, so Modal collects none. At 180, past 150,
                          ' exactly one alert carrying the pressure is expected.
                          Assert.Empty(Modal(Sub() Raise(bar, "OnScroll", EventArgs.Empty)))
                          Assert.Equal(100.0F, gauge.press)
                          Using shot = Screen(gauge.Controls.OfType(Of PictureBox)().Single())
                              Assert.True(Shows(shot, New Rectangle(48, 85, 5, 5), Color.Black))
                          End Using
                          bar.Value = 180
                          Assert.Equal({"报警，当前压力为180"}, Modal(Sub() Raise(bar, "OnScroll", EventArgs.Empty)).ToArray())
                          Dim low = Find(Of 压力表.Pressure)(form, "Pressure1")
                          ' Pressure1's labels are read in reverse Controls order to give its low
                          ' and high marks, 100 and 250.
                          Assert.Equal({"100", "250"}, low.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray().Reverse().ToArray())
                          ' A value below this gauge's 100 low mark reads back as 100, not 20.
                          low.press = 20
                          Assert.Equal(100.0F, low.press)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ScrollBar_shows_its_value_as_three_digits()
        WithClockTest(Sub(form)
                          Dim bar = Find(Of HScrollBar)(form, "HScrollBar1")
                          ' Setting Value alone does not raise Scroll, so OnScroll is called with
                          ' a matching ScrollEventArgs to run the form's handler.
                          bar.Value = 407
                          Raise(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 407))
                          Dim digits = {"DataGlug1", "DataGlug2", "DataGlug3"}.Select(Function(n) Find(Of 数码管.DataGlug)(form, n)).ToArray()
                          ' 407 is split into hundreds, tens and units across DataGlug1 to
                          ' DataGlug3, giving 4, 0 and 7.
                          Assert.Equal({数码管.jishu.js4, 数码管.jishu.js0, 数码管.jishu.js7}, digits.Select(Function(d) d.data).ToArray())
                          ' Label2 is the top segment. DataGlug's setter leaves it at Control for
                          ' js4 and paints it Black for js0.
                          Assert.Equal(SystemColors.Control, Find(Of Label)(digits(0), "Label2").BackColor)
                          Assert.Equal(Color.Black, Find(Of Label)(digits(1), "Label2").BackColor)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Non_rectangular_control_shows_its_four_cornered_shape_in_blue()
        WithClockTest(Sub(form)
                          Dim shape = Find(Of 非矩形控件.NonRectangleCtl)(form, "NonRectangleCtl1")
                          Using shot = Screen(shape)
                              ' One patch inside the shape must be blue, and the two other
                              ' patches, which lie outside its four corners, must show no blue.
                              Assert.True(Shows(shot, New Rectangle(340, 50, 20, 20), Color.Blue))
                              Assert.False(Shows(shot, New Rectangle(420, 0, 40, 20), Color.Blue))
                              Assert.False(Shows(shot, New Rectangle(0, 140, 40, 30), Color.Blue))
                          End Using
                      End Sub)
    End Sub

End Class

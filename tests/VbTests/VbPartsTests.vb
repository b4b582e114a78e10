Imports System.Threading

''' <summary>
''' xUnit facts that each run one form from a separate project on the dedicated STA thread that Run
''' provides, then drive it the way a user would, by menu-item clicks, Button.PerformClick and typed
''' text. Results are read back from the form's Region, from screen captures tested with Shows, from
''' the texts that Modal collects from message boxes, and from files on disk. Every form has to be
''' shown before Screen captures it, and any click that opens a modal window has to be wrapped in
''' Modal, or the test thread would block on that window.
''' </summary>
Public Class VbPartsTests

    ''' <summary>Whether filling the region covers the point (libgdiplus's Region.IsVisible ignores holes).</summary>
    Private Shared Function Covers(ByVal region As Region, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' The region is filled onto a 400 by 400 canvas, so both coordinates must lie in 0..399 or
        ' GetPixel throws. Pixels outside the region stay transparent and never match black.
        Using canvas As New Bitmap(400, 400), g = Graphics.FromImage(canvas)
            g.FillRegion(Brushes.Black, region)
            ' ToArgb compares only the colour values. Color equality also takes account of whether
            ' a colour is named, and a colour from GetPixel never equals the named Color.Black.
            Return canvas.GetPixel(x, y).ToArgb() = Color.Black.ToArgb()
        End Using
    End Function

    <Fact>
    Public Sub Irregular_form_takes_the_shape_picked_from_its_context_menu()
        Run(Sub()
                Dim form As New 不规则窗体.Form1
                form.Show()
                Dim items = form.ContextMenu.MenuItems.Cast(Of MenuItem).ToList()
                ' The items are used by position below, so this order is also what ties each click
                ' to its shape.
                Assert.Equal({"椭圆", "扇形", "圆形", "环形", "三角", "恢复矩形", "退出"}, items.Select(Function(i) i.Text).ToArray())
                Dim side = form.ClientSize.Height
                Assert.True(side > 200)

                ' The fourth item leaves a hole at the centre of the client area while keeping
                ' points in the band, such as x = 50 on the middle row.
                items(3).PerformClick()
                Assert.False(Covers(form.Region, side \ 2, side \ 2))
                Assert.True(Covers(form.Region, 50, side \ 2))
                ' After the fifth item, the point (10, 150) falls inside the shape and (200, 50)
                ' falls outside it. The rectangle restored by the sixth item covers (200, 50)
                ' again.
                items(4).PerformClick()
                Assert.True(Covers(form.Region, 10, 150))
                Assert.False(Covers(form.Region, 200, 50))
                items(5).PerformClick()
                Assert.True(Covers(form.Region, 200, 50))
                items(6).PerformClick()
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub Clock_draws_its_hands_and_redraws_them_each_second()
        Run(Sub()
                Dim form As New Form With {.ClientSize = New Size(150, 150)}
                form.Show()
                ' Mono starts a timer only on a thread whose message queue exists, as the host's does.
                Dim clock As New 时钟.MyClock With {.Dock = DockStyle.Fill}
                form.Controls.Add(clock)
                Try
                    ' Geometry is taken from the clock's single child, because the hands are drawn
                    ' on that child and not on the clock itself.
                    Dim box = clock.Controls.Cast(Of Control).Single()
                    Dim x0 = box.Width / 2, y0 = box.Height / 2
                    ' The angle is measured clockwise from twelve o'clock, because x0 -
                    ' L·cos(a+π/2) = x0 + L·sin a and y0 - L·sin(a+π/2) = y0 - L·cos a. For
                    ' example, second 15 gives a = π/2, so the tip is at (x0+45, y0). The result
                    ' is the 5 by 5 square centred on that tip.
                    Dim hand = Function(length As Integer, angle As Double) New Rectangle(CInt(x0 - length * Math.Cos(angle + Math.PI / 2)) - 2, CInt(y0 - length * Math.Sin(angle + Math.PI / 2)) - 2, 5, 5)
                    ' The hands are drawn at each tick, outside Paint, so a repaint can wipe them until the next.
                    Dim drawn = Enumerable.Range(0, 15).Any(
                        Function(n)
                            ' The second is read both before and after the capture, since a tick
                            ' may move the hand between the two reads.
                            Dim second = clock.sec
                            Using shot = Screen(box)
                                Return Shows(shot, hand(35, 2 * Math.PI / 60 * clock.min), Color.Black) AndAlso
                                       Shows(shot, hand(25, 2 * Math.PI / 12 * clock.Hour), Color.Black) AndAlso
                                       (Shows(shot, hand(45, 2 * Math.PI / 60 * second), Color.Black) OrElse Shows(shot, hand(45, 2 * Math.PI / 60 * clock.sec), Color.Black))
                            End Using
                        End Function)
                    ' Each of up to 15 attempts pumps for 300 ms in Screen, which gives the ticks
                    ' several seconds to land a drawing that a capture can see.
                    Assert.True(drawn)
                    Dim before = clock.sec
                    ' Pumping for a little more than one second guarantees at least one tick, so
                    ' sec must have changed.
                    Pump(1100)
                    Assert.NotEqual(before, clock.sec)
                Finally
                    ' This runs in Finally so that the timer stops even when an assertion fails.
                    ' Otherwise it would keep ticking after the control is gone.
                    StopClock(clock)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Picture_shows_takes_text_and_is_saved_for_the_next_start()
        Run(Sub()
                Dim file = IO.Path.Combine(Application.StartupPath, "pic1.jpg")
                Using Beside("pic1.jpg")
                    ' The copied file's bytes are kept so that the save on close can be detected
                    ' as a change.
                    Dim original = IO.File.ReadAllBytes(file)
                    Dim form As New 图片修改.Form1
                    form.Show()
                    Using shot = Screen(form)
                        Assert.True(Shows(shot, New Rectangle(5, 5, 3, 3), Color.SkyBlue))
                        ' The yellow is absent before the click, which shows that Button1 is what
                        ' puts it there.
                        Assert.False(Shows(shot, New Rectangle(30, 50, 290, 60), Color.Yellow))
                    End Using
                    Find(Of Button)(form, "Button1").PerformClick()
                    Using shot = Screen(form)
                        Assert.True(Shows(shot, New Rectangle(30, 50, 290, 60), Color.Yellow))
                    End Using
                    ' A full repaint that keeps the yellow shows it was drawn into the image
                    ' itself, not only onto the screen.
                    form.Refresh()
                    Using shot = Screen(form)
                        Assert.True(Shows(shot, New Rectangle(30, 50, 290, 60), Color.Yellow))
                    End Using
                    ' 垂直翻转 calls Bitmap.RotateFlip, which libgdiplus ignores once a Graphics has been
                    ' made for the bitmap, so the flip is not seen here.
                    Find(Of Button)(form, "Button3").PerformClick()
                    form.Close()
                    ' Closing the form writes the edited picture back over the copied file.
                    Assert.NotEqual(original, IO.File.ReadAllBytes(file))

                    ' A fresh form that loads the saved file and shows the yellow proves the edit
                    ' survives to the next start.
                    Dim again As New 图片修改.Form1
                    again.Show()
                    Using shot = Screen(again)
                        Assert.True(Shows(shot, New Rectangle(30, 50, 290, 60), Color.Yellow))
                    End Using
                    again.Close()
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub WinApp_collection_keeps_what_add_puts_in_and_read_shows_it()
        Run(Sub()
                Dim form As New WinApp01.Form1
                form.Show()
                Dim text = Find(Of TextBox)(form, "TextBox1")
                text.Text = "alpha"
                Find(Of Button)(form, "Button2").PerformClick()
                text.Text = "beta"
                Find(Of Button)(form, "Button2").PerformClick()
                ' Modal answers each message box with OK and returns their messages in the order
                ' they appeared, one message per added item.
                Assert.Equal({"alpha", "beta"}, Modal(AddressOf Find(Of Button)(form, "Button3").PerformClick).ToArray())
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub WinApp_buttons_show_their_language_examples()
        Run(Sub()
                Dim form As New WinApp01.Form1
                form.Show()
                ' Each call wraps a single click in Modal, so the array holds exactly the messages
                ' that click produced.
                Dim said = Function(name As String) Modal(AddressOf Find(Of Button)(form, name).PerformClick).ToArray()
                Assert.Equal({"i am a button"}, said("Button4"))
                Assert.Equal({"4.5"}, said("Button5"))
                Assert.Equal({"My name is mad dog"}, said("Button6"))
                ' CStr formats the expected cosine with the current culture, which is the same
                ' culture the form's own conversion uses.
                Assert.Equal({"cos(10)等于" & CStr(Math.Cos(10))}, said("Button7"))
                Assert.Equal("8", Find(Of TextBox)(form, "TextBox1").Text)
                Assert.Equal({"my weight is :100"}, said("Button8"))
                Assert.Equal({"I am a Tiger", "my weight is :100"}, said("Button9"))
                Assert.Equal({"I am a White_Tiger", "my weight is :110"}, said("Button10"))
                Assert.Equal({"My name is :", "My name is :Dog"}, said("Button12"))
                Dim check = Find(Of CheckBox)(form, "CheckBox1")
                check.Checked = True
                Assert.Equal(CStr(TimeOfDay), check.Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub WinApp_form_hello_button_opens_hello_whose_button_opens_a_Form1()
        Run(Sub()
                Dim form As New WinApp01.Form1
                form.Show()
                Find(Of Button)(form, "Button11").PerformClick()
                ' Button11 adds this button at run time, which is why it is found by its text
                ' instead of through Find.
                Dim added = form.Controls.Cast(Of Control).Single(Function(c) c.Text = "form hello")
                Dim titles = Modal(AddressOf CType(added, Button).PerformClick,
                                   Function(hello)
                                       Dim ok = hello.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK")
                                       ok.Focus()
                                       ok.PerformClick()
                                       ok.PerformClick()
                                       hello.Controls.OfType(Of Button)().Single(Function(b) b.Text = "form1 show").PerformClick()
                                       Return DialogResult.Cancel
                                   End Function)
                ' A single title means the hello window was the only new modal window met while it
                ' was being answered.
                Assert.Equal({"Programing Visual Basic.Net"}, titles.ToArray())
                ' The Form1 opened by "form1 show" is modeless, so it has to be found among the
                ' open forms and closed by hand.
                Dim opened = Application.OpenForms.OfType(Of WinApp01.Form1).Where(Function(f) f IsNot form).ToList()
                Assert.Single(opened)
                opened.Single().Close()
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub WinApp_Button1_warns_shows_both_tax_lines_opens_a_form_and_returns()
        Run(Sub()
                Dim form As New WinApp01.Form1
                form.Show()
                Dim said = Modal(AddressOf Find(Of Button)(form, "Button1").PerformClick)
                ' The three messages must arrive in exactly this order, the warning first and then
                ' the tax line for the String price before the one for the Decimal price.
                Assert.Equal({"You must enter a name.", "Price is a String. Tax is $5.12", "Price is a Decimal. Tax is $5.12"}, said.ToArray())
                ' The exact-type match picks out the plain Form opened by Button1 and skips the
                ' Form1 instances.
                Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType() Is GetType(Form)).Close()
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Gun_fired_by_Button1_shows_the_second_picture()
        Run(Sub()
                Dim form As New 类事件.Form1
                form.Show()
                Dim second = Find(Of PictureBox)(form, "PictureBox2")
                Assert.NotNull(Find(Of PictureBox)(form, "PictureBox1").Image)
                Assert.False(second.Visible)
                Find(Of Button)(form, "Button1").PerformClick()
                Assert.True(second.Visible)
                Assert.NotNull(second.Image)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Pressure_test_form_shows_both_gauges_with_their_scales()
        Run(Sub()
                Dim form As New 压力表测试.Form1
                form.Show()
                For Each name In {"Pressure1", "Pressure2"}
                    Dim gauge = Find(Of 压力表.Pressure)(form, name)
                    Assert.True(gauge.Visible)
                    ' Ordering by length puts "0" before "100" whichever label comes first among
                    ' the child controls.
                    Assert.Equal({"0", "100"}, gauge.Controls.OfType(Of Label)().Select(Function(l) l.Text).OrderBy(Function(t) t.Length).ToArray())
                    Using shot = Screen(gauge.Controls.OfType(Of PictureBox)().Single())
                        Assert.True(Shows(shot, New Rectangle(10, 58, 5, 5), Color.Black))
                    End Using
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Gdi_form_paints_Button1_draws_over_it_and_Button2_restores_it()
        Run(Sub()
                Dim form As New GdiApp01.Form1
                form.Show()
                ' The extra pump lets the first paint settle before the baseline capture.
                Pump(500)
                Using shot = Screen(form)
                    Assert.True(Shows(shot, New Rectangle(100, 69, 1, 3), Color.Blue))
                    Assert.False(Shows(shot, New Rectangle(150, 85, 3, 3), Color.Black))
                End Using
                Find(Of Button)(form, "Button1").PerformClick()
                Using shot = Screen(form)
                    Assert.True(Shows(shot, New Rectangle(150, 85, 3, 3), Color.Black))
                    ' Button1 draws straight onto the form, which is why the black mark and the
                    ' caption-coloured mark only show up after the click.
                    Assert.True(Shows(shot, New Rectangle(20, 38, 3, 3), SystemColors.ActiveCaption))
                End Using
                Find(Of Button)(form, "Button2").PerformClick()
                Using shot = Screen(form)
                    ' Button2 removes the black mark and brings the painted blue back, so the form
                    ' is restored to its first state.
                    Assert.False(Shows(shot, New Rectangle(150, 85, 3, 3), Color.Black))
                    Assert.True(Shows(shot, New Rectangle(100, 69, 1, 3), Color.Blue))
                End Using
                form.Close()
            End Sub)
    End Sub

End Class

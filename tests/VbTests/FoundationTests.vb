''' <summary>
''' Tests run the smaller sample programs: a two-counter threading form, MDI forms, nested classes,
''' a console program that shows a form, coordinate drawing, and two forms that share custom
''' controls. Each form is driven through its buttons and menus. Results are checked by control
''' text, by screenshots sampled with Shows, or by fields read through reflection. Timing checks use
''' Pump waits longer than the periods they test, and the forms are closed or disposed by the end of
''' their tests.
''' </summary>
Public Class FoundationTests

    <Fact>
    Public Sub Threads_count_in_steps_of_one_pause_resume_and_abort()
        Run(Sub()
                Dim form As New 多线程.Form1
                form.Show()
                Dim sum1 = Find(Of Label)(form, "LblSum1")
                Dim pause1 = Find(Of Button)(form, "BtnSusp1")
                ' Clicking pause before BtnStart leaves the button reading 暂停.
                pause1.PerformClick()
                Assert.Equal("暂停", pause1.Text)
                Dim offThread = False
                ' offThread becomes true if any TextChanged on LblSum1 fires while InvokeRequired
                ' is set, so every update to the label must arrive on the UI thread.
                AddHandler sum1.TextChanged, Sub() offThread = offThread Or sum1.InvokeRequired
                Find(Of Button)(form, "BtnStart").PerformClick()
                Dim counts As New HashSet(Of Integer)
                ' The label is sampled twenty times, 60 apart. Seeing both an even and an odd
                ' count shows the counter goes up by one, not by two.
                For n = 1 To 20
                    Pump(60)
                    If sum1.Text <> "" Then counts.Add(CInt(sum1.Text))
                Next
                Assert.Contains(counts, Function(c) c Mod 2 = 0)
                Assert.Contains(counts, Function(c) c Mod 2 = 1)
                Assert.True(Find(Of ProgressBar)(form, "ProgressBar2").Value > 0)
                Assert.False(offThread)

                pause1.PerformClick()
                Assert.Equal("恢复", pause1.Text)
                ' The first wait lets any update already queued arrive before the text is held.
                ' After 400 more the text must be unchanged.
                Pump(200)
                Dim held = sum1.Text
                Pump(400)
                Assert.Equal(held, sum1.Text)
                pause1.PerformClick()
                Pump(400)
                Assert.NotEqual(held, sum1.Text)

                ' This click pauses counter 1 again before BtnAbt1 aborts it. The state label then
                ' reads Abort and the pause button is back at 暂停.
                pause1.PerformClick()
                Find(Of Button)(form, "BtnAbt1").PerformClick()
                Assert.Equal("Abort", Find(Of Label)(form, "LblState1").Text)
                Assert.Equal("暂停", pause1.Text)
                ' Pressing pause after the abort restarts nothing, and the sum stays fixed across
                ' the next 400.
                pause1.PerformClick()
                Pump(300)
                Dim stopped = sum1.Text
                Pump(400)
                Assert.Equal(stopped, sum1.Text)

                ' Counter 2 is suspended before BtnEnd. BtnEnd still disposes the form, and thr2,
                ' read by reflection, must no longer be alive.
                Find(Of Button)(form, "BtnSusp2").PerformClick()
                Find(Of Button)(form, "BtnEnd").PerformClick()
                Assert.True(form.IsDisposed)
                Pump(300)
                Dim counter2 = CType(GetType(多线程.Form1).GetField("thr2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), Threading.Thread)
                Assert.False(counter2.IsAlive)
            End Sub)
    End Sub

    <Fact>
    Public Sub Mdi_children_open_numbered_copy_paste_tile_and_close()
        Run(Sub()
                Dim form As New 多文档.Form1
                form.Show()
                Dim menus = form.Menu.MenuItems
                ' Each New names its child 子窗体 followed by a running number, 1 and then 2.
                menus(0).MenuItems(0).PerformClick()
                Dim first = form.ActiveMdiChild
                menus(0).MenuItems(0).PerformClick()
                Dim second = form.ActiveMdiChild
                Assert.Equal({"子窗体1", "子窗体2"}, form.MdiChildren.Select(Function(c) c.Text).ToArray())

                first.Activate()
                Pump(100)
                Dim source = CType(first.Controls(0), RichTextBox)
                source.Text = "copy me please"
                ' The first seven characters, "copy me", are selected. Copy and paste act through
                ' each child's ActiveControl, so it is set in both children.
                source.Select(0, 7)
                first.ActiveControl = source
                menus(1).MenuItems(0).PerformClick()
                second.Activate()
                Pump(100)
                Dim target = CType(second.Controls(0), RichTextBox)
                target.Text = ""
                second.ActiveControl = target
                menus(1).MenuItems(1).PerformClick()
                Assert.Equal("copy me", target.Text)

                ' After the second Window item the children sit side by side, with equal heights
                ' and different lefts. After the third they are stacked, with different tops.
                menus(2).MenuItems(1).PerformClick()
                Pump(100)
                Assert.Equal(first.Height, second.Height)
                Assert.NotEqual(first.Left, second.Left)
                menus(2).MenuItems(2).PerformClick()
                Pump(100)
                Assert.NotEqual(first.Top, second.Top)

                second.Activate()
                Pump(100)
                ' Closing the active second child leaves only the first. The last Close runs with
                ' no child left and must not throw.
                menus(0).MenuItems(1).PerformClick()
                Assert.Equal({first}, form.MdiChildren)
                menus(0).MenuItems(1).PerformClick()
                menus(0).MenuItems(1).PerformClick()
                Assert.Empty(form.MdiChildren)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MdiForm_holds_its_DocForm_child()
        Run(Sub()
                Dim form As New 多文档.MdiForm
                form.Show()
                Assert.True(form.IsMdiContainer)
                Assert.Equal("DocForm", form.MdiChildren.Single().Text)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Nested_classes_print_the_distance_of_two_points()
        ' Points (0,0) and (3,4) give a distance of 5. The final empty line ends the input.
        Dim output = Ui.Console("类嵌套", "0" & vbLf & "0" & vbLf & "3" & vbLf & "4" & vbLf & vbLf)
        Assert.Contains("p1、p2两点间距离为：5", output)
    End Sub

    <Fact>
    Public Sub Console_program_shows_the_aqua_form_until_closed()
        Run(Sub()
                Dim shown As Form = Nothing
                ' The handler records the form that ConApp1 shows and answers Cancel so that the
                ' console program can finish.
                Modal(Sub() Ui.Console("ConApp1", ""),
                      Function(f)
                          shown = f
                          Return DialogResult.Cancel
                      End Function)
                Assert.IsType(Of ConApp1.mywindows)(shown)
                Assert.Equal(Color.Aqua, shown.BackColor)
                Assert.Equal("按钮", shown.Controls.Cast(Of Control).Single().Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Coordinates_draw_axes_at_either_origin()
        Run(Sub()
                Dim form As New 坐标系统演练.Form1
                form.Show()
                Pump(500)
                Dim box = Find(Of PictureBox)(form, "PictureBox1")
                Find(Of Button)(form, "Button1").PerformClick()
                Using shot = Screen(box)
                    ' Before RadioButton2 one sampled patch is black and the other is not. After
                    ' it that second patch and another turn black and the first clears, so the
                    ' choice moves where the axes are drawn.
                    Assert.True(Shows(shot, New Rectangle(299, 0, 3, 3), Color.Black))
                    Assert.False(Shows(shot, New Rectangle(299, 155, 3, 3), Color.Black))
                End Using
                Find(Of RadioButton)(form, "RadioButton2").PerformClick()
                Find(Of Button)(form, "Button1").PerformClick()
                Using shot = Screen(box)
                    Assert.True(Shows(shot, New Rectangle(299, 155, 3, 3), Color.Black))
                    Assert.True(Shows(shot, New Rectangle(199, 49, 3, 3), Color.Black))
                    Assert.False(Shows(shot, New Rectangle(299, 0, 3, 3), Color.Black))
                End Using
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Coordinates_draw_lines_circle_and_sine_at_either_scale()
        Run(Sub()
                Dim form As New 坐标系统演练.Form1
                form.Show()
                Pump(500)
                Dim box = Find(Of PictureBox)(form, "PictureBox1")
                Find(Of Button)(form, "Button1").PerformClick()
                ' Each drawing button runs after Button1, so the axes are drawn before the figure
                ' is checked.
                Find(Of Button)(form, "Button2").PerformClick()
                Using shot = Screen(box)
                    Assert.True(Shows(shot, New Rectangle(79, 39, 3, 3), Color.Black))
                End Using

                Find(Of RadioButton)(form, "RadioButton2").PerformClick()
                Find(Of Button)(form, "Button1").PerformClick()
                Find(Of Button)(form, "Button3").PerformClick()
                Using shot = Screen(box)
                    Assert.True(Shows(shot, New Rectangle(268, 83, 5, 5), Color.Black))
                End Using
                Find(Of Button)(form, "Button4").PerformClick()
                Using shot = Screen(box)
                    ' Button4 must leave blue somewhere across this wide patch.
                    Assert.True(Shows(shot, New Rectangle(210, 100, 190, 112), Color.Blue))
                End Using

                ' libgdiplus draws as if PageScale were 1, so the 1:2 choice is read off the Graphics.
                Dim canvas = CType(form.GetType().GetField("g", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), Graphics)
                Find(Of RadioButton)(form, "RadioButton4").PerformClick()
                Find(Of Button)(form, "Button2").PerformClick()
                ' RadioButton4 makes Button2 set PageScale to 2, and RadioButton3 sets it back to
                ' 1 on the same Graphics held in g.
                Assert.Equal(2.0F, canvas.PageScale)
                Find(Of RadioButton)(form, "RadioButton3").PerformClick()
                Find(Of Button)(form, "Button2").PerformClick()
                Assert.Equal(1.0F, canvas.PageScale)
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Form2_draws_its_text()
        Run(Sub()
                Dim form As New 坐标系统演练.Form2
                form.Show()
                Using shot = Screen(form)
                    ' Form2 paints black text inside this area.
                    Assert.True(Shows(shot, New Rectangle(60, 10, 100, 30), Color.Black))
                End Using
                form.Close()
            End Sub)
    End Sub

    Private Shared Sub CountAndSubmit(ByVal form As Form)
        form.Show()
        Dim counter = Find(Of 自定义控件库.CalculateButton)(form, "CalculateButton1")
        ' Each click on CalculateButton raises one message with the running click count, 1 and
        ' then 2.
        Assert.Equal({"被点击次数：1", "被点击次数：2"}, Modal(Sub()
                                                                counter.PerformClick()
                                                                counter.PerformClick()
                                                            End Sub).ToArray())
        Dim fields = {"TextBox1", "TextBox2", "TextBox3", "TextBox4"}.Select(Function(n) Find(Of TextBox)(form, n)).ToArray()
        fields(0).Text = "张三" : fields(1).Text = "男" : fields(2).Text = "30" : fields(3).Text = "教师"
        Dim submit = Find(Of Button)(Find(Of 个人信息.PersonInfo)(form, "PersonInfo1"), "Button1")
        ' The first submit adds the filled line and empties all four boxes. The second submits the
        ' empty boxes, giving a line with blank values.
        submit.PerformClick()
        Assert.All(fields, Sub(f) Assert.Equal("", f.Text))
        submit.PerformClick()
        Assert.Equal({"姓名：张三,性别：男,年龄：30,职业：教师", "姓名：,性别：,年龄：,职业："},
                     Find(Of ListBox)(form, "ListBox1").Items.Cast(Of String).ToArray())
        form.Close()
    End Sub

    <Fact>
    Public Sub Custom_controls_count_clicks_and_submit_person_lines()
        ' Both forms use the same control names, so one helper checks both.
        Run(Sub() CountAndSubmit(New 自定义控件.Form1))
    End Sub

    <Fact>
    Public Sub Control_test_counts_clicks_and_submits_person_lines()
        Run(Sub() CountAndSubmit(New 控件测试.Form1))
    End Sub

    <Fact>
    Public Sub Language_practice_prints_its_greeting()
        Assert.Contains("VB.NET is OK", Ui.Console("语言练习", vbLf))
    End Sub

End Class

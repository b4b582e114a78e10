/*
 * Drives several WinForms samples through Ui.Run, each on its own STA thread, and checks them by
 * what a user would see. The checks cover control texts and list contents, pixels copied from the
 * screen by Ui.Screen and matched loosely by Ui.Shows, and the messages that Ui.Modal collects
 * from modal windows while it answers them. Clicks go through PerformClick, and mouse input goes
 * through Ui.Raise, which calls the protected On… method directly, so no real pointer or focus
 * change is involved.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

public class CsPartsTests
{
    [Fact]
    public void MyForm_shows_its_controls_and_Button1_the_stored_name() => Ui.Run(() =>
    {
        // The form type is looked up by name in the assembly that holds Project1.Employee and
        // built through its parameterless constructor.
        var form = (Form)Activator.CreateInstance(typeof(Project1.Employee).Assembly.GetType("Project1.MyMainForm"));
        form.Show();
        Assert.Equal("MyForm", form.Text);
        Assert.Equal(Color.FromArgb(20, 0, 200), form.BackColor);
        Assert.Contains(form.Controls.Cast<Control>(), c => c.Text == "hello ,World");
        var surname = Ui.Find<TextBox>(form, "TextBox1");
        var given = Ui.Find<TextBox>(form, "TextBox2");
        Assert.True(surname.Visible && given.Visible && Ui.Find<Button>(form, "Button1").Visible);
        surname.Text = "张";
        given.Text = "三";
        // Ui.Modal returns one entry per modal window met during the click, so this expects
        // exactly one message, whose text joins the surname box and then the given-name box.
        Assert.Equal(new[] { "张三" }, Ui.Modal(Ui.Find<Button>(form, "Button1").PerformClick));
    });

    [Fact]
    public void Common_controls_move_names_between_the_lists() => Ui.Run(() =>
    {
        var form = new 常用控件.Form1();
        form.Show();
        var members = Ui.Find<ListBox>(form, "ListBox1");
        var chosen = Ui.Find<ListBox>(form, "ListBox2");
        // Selecting indices 1, 3 and 5 picks Jack, Kait and Smith, and the remaining order Tom,
        // Alice, Ben shows that the six names start out interleaved.
        foreach (var index in new[] { 1, 3, 5 })
            members.SetSelected(index, true);
        Ui.Find<Button>(form, "Button1").PerformClick();
        Assert.Equal(new[] { "Jack", "Kait", "Smith" }, chosen.Items.Cast<string>());
        Assert.Equal(new[] { "Tom", "Alice", "Ben" }, members.Items.Cast<string>());
        chosen.SetSelected(0, true);
        chosen.SetSelected(2, true);
        // Button3 moves only the selected entries, Jack and Smith, back; they are appended after
        // the names already in ListBox1 rather than returned to their old places.
        Ui.Find<Button>(form, "Button3").PerformClick();
        Assert.Equal(new[] { "Kait" }, chosen.Items.Cast<string>());
        Assert.Equal(new[] { "Tom", "Alice", "Ben", "Jack", "Smith" }, members.Items.Cast<string>());
        // Button2 and Button4 move every name whatever is selected, leaving the source list empty
        // and all six names in the other list.
        Ui.Find<Button>(form, "Button2").PerformClick();
        Assert.Empty(members.Items);
        Assert.Equal(6, chosen.Items.Count);
        Ui.Find<Button>(form, "Button4").PerformClick();
        Assert.Empty(chosen.Items);
        Assert.Equal(6, members.Items.Count);
    });

    [Fact]
    public void Common_controls_animate_the_five_frames_and_stop_at_the_first() => Ui.Run(() =>
    {
        var form = new 常用控件.Form1();
        form.Show();
        var strip = Ui.Find<Label>(form, "Label3");
        Assert.Equal(5, strip.ImageList.Images.Count);
        // Sampling the centre pixel of each of the five images proves they are distinct frames and
        // not one image repeated.
        var colours = Enumerable.Range(0, 5).Select(i => ((Bitmap)strip.ImageList.Images[i]).GetPixel(64, 64).ToArgb()).ToList();
        Assert.Equal(5, colours.Distinct().Count());
        Ui.Find<Button>(form, "Button5").PerformClick();
        var seen = new System.Collections.Generic.HashSet<int>();
        // Polls up to 60 times at 50 ms, about three seconds, and stops once five frame indices
        // have been seen; -1, meaning no image, is dropped before the comparison.
        for (int n = 0; n < 60 && seen.Count(i => i >= 0) < 5; n++) { Ui.Pump(50); seen.Add(strip.ImageIndex); }
        seen.Remove(-1);
        Assert.Equal(new[] { 0, 1, 2, 3, 4 }, seen.OrderBy(i => i));
        Ui.Find<Button>(form, "Button6").PerformClick();
        // After Button6 the strip must rest on frame 0, not on whichever frame was showing when
        // the animation stopped.
        Ui.Pump(300);
        Assert.Equal(0, strip.ImageIndex);
    });

    [Fact]
    public void Common_controls_show_menus_toolbar_status_bar_and_a_file_dialog_with_every_control_in_view() => Ui.Run(() =>
    {
        var form = new 常用控件.Form1();
        form.Show();
        Assert.Equal(new[] { "文件", "编辑", "帮助" }, form.Menu.MenuItems.Cast<MenuItem>().Select(m => m.Text));
        Assert.Equal(new[] { "Open", "Save", "Print" }, form.Controls.OfType<ToolBar>().Single().Buttons.Cast<ToolBarButton>().Select(b => b.Text));
        var status = form.Controls.OfType<StatusBar>().Single();
        // Every other control must lie inside the client width and above the status bar, so none
        // is cut off or hidden behind it.
        Assert.All(form.Controls.Cast<Control>().Where(c => !(c is ToolBar || c is StatusBar)),
            c => Assert.True(c.Right <= form.ClientSize.Width && c.Bottom <= status.Top, c.Name));
        var panels = status.Panels;
        Assert.Equal("Ready...", panels[0].Text);
        // The second panel holds today's long date in the current culture, so the expected value
        // changes with the day and with machine settings.
        Assert.Equal(DateTime.Today.ToLongDateString(), panels[1].Text);
        OpenFileDialog dialog = null;
        Ui.Modal(Ui.Find<Button>(form, "Button7").PerformClick, f =>
        {
            // The window that opens is not the OpenFileDialog object itself; its non-public owner
            // field is read to reach the dialog, and Cancel then closes it.
            dialog = (OpenFileDialog)f.GetType().GetField("owner", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f);
            return DialogResult.Cancel;
        });
        Assert.Equal(2, dialog.FilterIndex);
        var context = form.ContextMenu.MenuItems.Cast<MenuItem>().ToList();
        Assert.Equal(new[] { "文件", "编辑", "帮助" }, context.Select(m => m.Text));
        // Clicking the close item under the context menu's first entry must dispose the form.
        context[0].MenuItems.Cast<MenuItem>().Single(m => m.Text == "关闭").PerformClick();
        Assert.True(form.IsDisposed);
    });

    [Fact]
    public void Gauge_needle_follows_press_within_its_scale_keeps_it_on_repaint_and_alerts_near_the_top() => Ui.Run(() =>
    {
        var form = new Form { ClientSize = new Size(120, 120) };
        form.Show();
        var gauge = new 压力表.Pressure { Size = new Size(100, 100) };
        form.Controls.Add(gauge);
        Ui.Pump(300);
        var labels = gauge.Controls.OfType<Label>().Select(l => l.Text).ToList();
        Assert.Contains("0", labels);
        Assert.Contains("100", labels);
        int alerts = 0;
        gauge.alert += () => alerts++;
        var dial = gauge.Controls.OfType<PictureBox>().Single();

        // A value of 50 puts the needle's tip near (50, 87), below the centre; the second shot,
        // taken after Refresh, checks that the needle survives a repaint of the picture box.
        gauge.press = 50;
        using (var shot = Ui.Screen(dial))
            Assert.True(Ui.Shows(shot, new Rectangle(48, 85, 5, 5), Color.Black));
        dial.Refresh();
        using (var shot = Ui.Screen(dial))
            Assert.True(Ui.Shows(shot, new Rectangle(48, 85, 5, 5), Color.Black));
        // A value above 100 is clamped to 100. This moves the tip to the right of the centre,
        // clears the old spot and raises alert once.
        gauge.press = 150;
        Assert.Equal(100, gauge.press);
        using (var shot = Ui.Screen(dial))
        {
            Assert.True(Ui.Shows(shot, new Rectangle(85, 48, 5, 5), Color.Black));
            Assert.False(Ui.Shows(shot, new Rectangle(48, 85, 5, 5), Color.Black));
        }
        Assert.Equal(1, alerts);
        // A value below 0 is clamped to 0. Neither 0 nor 80 raises alert, but 90 does, and each
        // qualifying assignment raises it exactly once.
        gauge.press = -20;
        Assert.Equal(0, gauge.press);
        gauge.press = 80;
        Assert.Equal(1, alerts);
        gauge.press = 90;
        Assert.Equal(2, alerts);
    });

    [Fact]
    public void Brushes_Form2_shows_the_picture_clipped_to_its_five_point_outline() => Ui.Run(() =>
    {
        // Ui.Beside copies ascent.jpg into Application.StartupPath so the form can load it, and
        // deletes the copy when the block ends.
        using (Ui.Beside("ascent.jpg"))
        {
            var form = new 画刷使用.Form2();
            form.Show();
            using (var shot = Ui.Screen(form))
            {
                // A point inside the outline shows a colour from the picture, while points at x
                // 350 and x 5 lie outside it and show the plain control colour.
                Assert.True(Ui.Shows(shot, new Rectangle(60, 100, 3, 3), Color.FromArgb(0x55, 0x8F, 0x8E)));
                Assert.True(Ui.Shows(shot, new Rectangle(350, 100, 3, 3), SystemColors.Control));
                Assert.True(Ui.Shows(shot, new Rectangle(5, 100, 3, 3), SystemColors.Control));
            }
        }
    });

    [Fact]
    public void Non_rectangular_control_keeps_its_four_corners_on_resize_and_paints_them_blue() => Ui.Run(() =>
    {
        var form = new Form { ClientSize = new Size(300, 150) };
        form.Show();
        var shape = new 非矩形控件.NonRectangleCtl();
        form.Controls.Add(shape);
        // At the designer size of 140 x 60, the corners reach x = round(0.857 x 140) = 120 and y =
        // 60, so the region's bounds are 120 x 60.
        Assert.Equal(new RectangleF(0, 0, 120, 60), shape.Region.GetBounds(shape.CreateGraphics()));
        using (var shot = Ui.Screen(shape))
        {
            Assert.True(Ui.Shows(shot, new Rectangle(55, 25, 10, 10), Color.Blue));
            // The point (55, 25) lies inside the quadrilateral and must be blue; (125, 45) lies
            // right of the 120-pixel bound and must not be.
            Assert.False(Ui.Shows(shot, new Rectangle(125, 45, 10, 10), Color.Blue));
        }
        // Resizing to 280 x 120 rebuilds the region through OnResize, which doubles the bounds to
        // 240 x 120.
        shape.Size = new Size(280, 120);
        Assert.Equal(new RectangleF(0, 0, 240, 120), shape.Region.GetBounds(shape.CreateGraphics()));
    });

    [Fact]
    public void ClickRect_draws_Big_Apple_in_the_triangle_and_reports_clicks_inside_it() => Ui.Run(() =>
    {
        var form = new clickRect.Form1();
        form.Show();
        using (var shot = Ui.Screen(form))
        {
            // Blue must appear somewhere between x 120 and x 240 and nowhere in the strip from x
            // 50 to x 90.
            Assert.True(Ui.Shows(shot, new Rectangle(120, 40, 120, 80), Color.Blue));
            Assert.False(Ui.Shows(shot, new Rectangle(50, 0, 40, 100), Color.Blue));
        }
        // A left press at (200, 100), inside the triangle, shows one message naming it with the
        // point; a press at (20, 30), outside it, shows none.
        Assert.Equal(new[] { "Big Apple (200, 100)" }, Ui.Modal(() => Ui.Raise(form, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 200, 100, 0))));
        Assert.Empty(Ui.Modal(() => Ui.Raise(form, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 20, 30, 0))));
    });
}

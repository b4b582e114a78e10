/*
 * Runs a set of small WinForms forms through the same helpers as the other test class. Each test
 * builds a form on the STA thread from Ui.Run, sets text boxes, clicks buttons or raises protected
 * On… handlers, and checks labels, list contents, opacity and the messages Ui.Modal collects. The
 * file-manager tests work on a fresh folder under the temp path, named with a new GUID so that
 * runs cannot collide, and delete that folder at the end.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

public class FoundationTests
{
    [Fact]
    public void Arrays_count_letters_and_sort_ten_random_numbers() => Ui.Run(() =>
    {
        var form = new 数组练习.Form1();
        form.Show();
        Ui.Find<TextBox>(form, "TextBox1").Text = "Hello";
        Ui.Find<Button>(form, "Button1").PerformClick();
        // Letters are reported in upper case, in alphabetical order and two spaces apart, with
        // lower-case input counted under its capital: "Hello" gives one E, one H, two L and one O.
        Assert.Equal("E=1  H=1  L=2  O=1", Ui.Find<Label>(form, "Label1").Text.Trim());

        Ui.Find<Button>(form, "Button2").PerformClick();
        var made = Ui.Find<TextBox>(form, "TextBox2").Text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(int.Parse).ToList();
        Assert.Equal(10, made.Count);
        // Button2 writes ten space-separated numbers, each between 50 and 100 inclusive.
        Assert.All(made, n => Assert.InRange(n, 50, 100));
        Ui.Find<Button>(form, "Button3").PerformClick();
        var sorted = Ui.Find<Label>(form, "Label2").Text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(int.Parse).ToList();
        // Button3 must list the same ten numbers in ascending order, with duplicates kept.
        Assert.Equal(made.OrderBy(n => n), sorted);
        form.Close();
    });

    [Fact]
    public void Sieve_lists_the_primes_between_two_numbers_and_reports_empty_bounds() => Ui.Run(() =>
    {
        var form = new 筛法求素数.Form1();
        form.Show();
        // With both bounds empty, the click must show exactly one message instead of computing
        // anything.
        Assert.Single(Ui.Modal(Ui.Find<Button>(form, "Button1").PerformClick));
        Ui.Find<TextBox>(form, "TextBox1").Text = "1";
        Ui.Find<TextBox>(form, "TextBox2").Text = "20";
        Ui.Find<Button>(form, "Button1").PerformClick();
        // From 1 to 20 the label lists each prime in order, two spaces apart, and leaves out 1.
        Assert.Equal("2  3  5  7  11  13  17  19", Ui.Find<Label>(form, "Label3").Text.Trim());
        form.Close();
    });

    [Fact]
    public void Letter_check_tells_vowel_semi_vowel_and_consonant() => Ui.Run(() =>
    {
        var form = new 筛法求素数.Form1();
        form.Show();
        // The same form also classifies a single letter. Upper-case E is accepted as a vowel, and
        // y is the semi-vowel case.
        foreach (var (letter, kind) in new[] { ("E", "元音"), ("y", "半元音"), ("b", "辅音") })
        {
            Ui.Find<TextBox>(form, "TextBox3").Text = letter;
            Ui.Find<Button>(form, "Button2").PerformClick();
            Assert.Equal("输入的字母是：  " + kind, Ui.Find<Label>(form, "Label6").Text);
        }
        form.Close();
    });

    [Fact]
    public void Transparent_form_fades_in_follows_the_track_bar_and_asks_before_closing() => Ui.Run(() =>
    {
        var form = new 透明窗体.Form1();
        form.Show();
        // Right after Show the form is still partly transparent; pumping three seconds of messages
        // lets its fade-in reach full opacity.
        Assert.True(form.Opacity < 1);
        Ui.Pump(3000);
        Assert.Equal(1, form.Opacity);

        var bar = Ui.Find<TrackBar>(form, "TrackBar1");
        bar.Value = 50;
        // Setting Value alone does not raise Scroll, so OnScroll is called directly; a value of 50
        // then gives opacity 0.5 and 50% in the label.
        Ui.Raise(bar, "OnScroll", EventArgs.Empty);
        Assert.Equal(0.5, form.Opacity);
        Assert.Equal("窗体透明度：50%", Ui.Find<Label>(form, "Label1").Text);

        // Closing asks for confirmation, and answering Cancel keeps the form visible and at full
        // opacity.
        Assert.Equal(new[] { "真的关闭窗体？" }, Ui.Modal(form.Close, DialogResult.Cancel));
        Assert.True(form.Visible);
        Assert.Equal(1, form.Opacity);
        // Answering OK lets the close go through, and the form is disposed.
        Ui.Modal(form.Close, DialogResult.OK);
        Assert.True(form.IsDisposed);
    });

    [Fact]
    public void File_manager_lists_counts_goes_to_root_and_deletes_only_an_empty_folder() => Ui.Run(() =>
    {
        // Two subfolders and one file give known counts for the listings and the summary message.
        var dir = Path.Combine(Path.GetTempPath(), "fileApp2-" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(Path.Combine(dir, "a"));
        Directory.CreateDirectory(Path.Combine(dir, "b"));
        File.WriteAllText(Path.Combine(dir, "f.txt"), "x");
        var form = new fileApp2.Form1();
        form.Show();
        var path = Ui.Find<TextBox>(form, "TextBox1");
        var list = Ui.Find<ListBox>(form, "ListBox1");
        path.Text = dir;
        Assert.Equal(new[] { "该目录存在" }, Ui.Modal(Ui.Find<Button>(form, "Button1").PerformClick));
        // The file system does not fix subfolder order, so the listed paths are sorted before
        // comparing.
        Assert.Equal(new[] { Path.Combine(dir, "a"), Path.Combine(dir, "b") }, list.Items.Cast<string>().OrderBy(s => s));
        // Button2 replaces the list with the folder's files; any window it opens is answered OK
        // but not checked.
        Ui.Modal(Ui.Find<Button>(form, "Button2").PerformClick);
        Assert.Equal(new[] { Path.Combine(dir, "f.txt") }, list.Items.Cast<string>());
        Assert.Equal(new[] { "该目录下总共有2个子目录，1个文件。" }, Ui.Modal(Ui.Find<Button>(form, "Button4").PerformClick));

        // On a folder that still has content, Button5 shows one message that is not the deleted
        // notice, and the file stays in place.
        var refused = Ui.Modal(Ui.Find<Button>(form, "Button5").PerformClick);
        Assert.DoesNotContain("该目录已删除", refused);
        Assert.Single(refused);
        Assert.True(File.Exists(Path.Combine(dir, "f.txt")));
        // The empty subfolder a is deleted by the same button.
        path.Text = Path.Combine(dir, "a");
        Assert.Equal(new[] { "该目录已删除" }, Ui.Modal(Ui.Find<Button>(form, "Button5").PerformClick));
        Assert.False(Directory.Exists(Path.Combine(dir, "a")));

        path.Text = dir;
        Ui.Find<Button>(form, "Button3").PerformClick();
        // Button3 replaces the path with the root "/".
        Assert.Equal("/", path.Text);
        form.Close();
        // The recursive delete removes what is left, folder b and f.txt.
        Directory.Delete(dir, true);
    });

    [Fact]
    public void File_manager_creates_a_missing_folder_only_when_asked_to_and_refuses_an_empty_path() => Ui.Run(() =>
    {
        var dir = Path.Combine(Path.GetTempPath(), "fileApp2-" + Guid.NewGuid().ToString("N"));
        var form = new fileApp2.Form1();
        form.Show();
        Ui.Find<TextBox>(form, "TextBox1").Text = dir;
        // For a missing folder, Button1 asks whether to create it, and Cancel must leave it
        // uncreated.
        Assert.Equal(new[] { "该目录不存在，是否创建？" }, Ui.Modal(Ui.Find<Button>(form, "Button1").PerformClick, DialogResult.Cancel));
        Assert.False(Directory.Exists(dir));
        // Button2 answered with OK does create the folder.
        Ui.Modal(Ui.Find<Button>(form, "Button2").PerformClick, DialogResult.OK);
        Assert.True(Directory.Exists(dir));
        Ui.Find<TextBox>(form, "TextBox1").Text = "";
        // An empty path makes Button1 show two windows in a row, both answered OK.
        Assert.Equal(2, Ui.Modal(Ui.Find<Button>(form, "Button1").PerformClick, DialogResult.OK).Count);
        form.Close();
        // A non-recursive delete is enough here because the created folder is still empty.
        Directory.Delete(dir);
    });

    [Fact]
    public void Merge_sort_merges_both_arrays_into_one_ascending_list() => Ui.Run(() =>
    {
        var form = new 合并排序.Form1();
        form.Show();
        Ui.Find<Button>(form, "Button1").PerformClick();
        // Label3 holds a heading, a CRLF and the merged values in ascending order, two spaces
        // apart; TrimEnd drops any trailing separator.
        Assert.Equal("合并后数组C：\r\n1  2  3  4  5  6  7  8  9  10  11  12  14  16", Ui.Find<Label>(form, "Label3").Text.TrimEnd());
        form.Close();
    });

    [Fact]
    public void Login_refuses_numeric_or_short_accounts() => Ui.Run(() =>
    {
        var form = new 交互对话框.Form1();
        form.Show();
        var account = Ui.Find<TextBox>(form, "TextBox1");
        account.Text = "123456";
        // Focus never moves in this test, so OnLeave is raised directly. An all-digit account is
        // rejected and cleared.
        Assert.Equal(new[] { "账号不能够为数字" }, Ui.Modal(() => Ui.Raise(account, "OnLeave", EventArgs.Empty)));
        Assert.Equal("", account.Text);
        account.Text = "ab";
        // An account that is too short is rejected but kept, while four letters pass with no
        // message.
        Assert.Equal(new[] { "账号不能少于4个字符" }, Ui.Modal(() => Ui.Raise(account, "OnLeave", EventArgs.Empty)));
        Assert.Equal("ab", account.Text);
        account.Text = "abcd";
        Assert.Empty(Ui.Modal(() => Ui.Raise(account, "OnLeave", EventArgs.Empty)));
        form.Close();
    });

    [Fact]
    public void Login_accepts_1234_and_offers_retry_or_cancel_otherwise() => Ui.Run(() =>
    {
        var form = new 交互对话框.Form1();
        form.Show();
        var password = Ui.Find<TextBox>(form, "TextBox2");
        var ok = Ui.Find<Button>(form, "Button1");
        Ui.Find<TextBox>(form, "TextBox1").Text = "user";
        password.Text = "1234";
        Assert.Equal(new[] { "密码正确" }, Ui.Modal(ok.PerformClick));
        password.Text = "4321";
        // A wrong password offers retry or cancel, and Retry clears the password box while leaving
        // the form open.
        Assert.Equal(new[] { "密码错误" }, Ui.Modal(ok.PerformClick, DialogResult.Retry));
        Assert.Equal("", password.Text);
        Assert.False(form.IsDisposed);
        password.Text = "4321";
        // Cancel after a wrong password closes and disposes the form.
        Ui.Modal(ok.PerformClick, DialogResult.Cancel);
        Assert.True(form.IsDisposed);
    });

    [Fact]
    public void Mouse_labels_drag_drop_and_clipboard_follow_the_user() => Ui.Run(() =>
    {
        var form = new WindowsApplication1.Form1();
        form.Show();
        // Moving the pointer shows its position in Label2 as "x, y", and a left press writes its
        // position to Label4.
        Ui.Raise(form, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, 40, 50, 0));
        Assert.Equal("40, 50", Ui.Find<Label>(form, "Label2").Text);
        Ui.Raise(form, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 7, 8, 0));
        Assert.Equal("7, 8", Ui.Find<Label>(form, "Label4").Text);
        // A right press shows a message instead of only updating a label.
        Assert.Equal(new[] { "你现在单击了鼠标右键" }, Ui.Modal(() => Ui.Raise(form, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 9, 9, 0))));

        var target = Ui.Find<Button>(form, "Button2");
        // The drag carries text and allows all effects; OnDragEnter must choose Copy before
        // OnDragDrop puts the text on the button.
        var drop = new DragEventArgs(new DataObject(DataFormats.Text, "dragged"), 0, 0, 0, DragDropEffects.All, DragDropEffects.None);
        Ui.Raise(target, "OnDragEnter", drop);
        Assert.Equal(DragDropEffects.Copy, drop.Effect);
        Ui.Raise(target, "OnDragDrop", drop);
        Assert.Equal("dragged", target.Text);

        Ui.Find<TextBox>(form, "TextBox1").Text = "via clipboard";
        // Button3 and then Button4 carry TextBox1's text through the clipboard into TextBox2;
        // clipboard calls need the STA thread that Ui.Run provides.
        Ui.Find<Button>(form, "Button3").PerformClick();
        Ui.Find<Button>(form, "Button4").PerformClick();
        Assert.Equal("via clipboard", Ui.Find<TextBox>(form, "TextBox2").Text);
        form.Close();
    });

    [Fact]
    public void Bullet_shows_each_of_its_three_notices() => Ui.Run(() =>
    {
        // Each alignment gets a new form, so each screenshot shows a single bullet with its own
        // fill colour.
        foreach (var (align, fill) in new[] { (标示牌.alignment.up, Color.LightGreen), (标示牌.alignment.mid, Color.Gray), (标示牌.alignment.down, Color.Yellow) })
        {
            var form = new Form { ClientSize = new Size(240, 80) };
            var notice = new 标示牌.bullet { Dock = DockStyle.Fill, Align = align };
            form.Controls.Add(notice);
            form.Show();
            using (var shot = Ui.Screen(notice))
                Assert.Equal(fill.ToArgb(), shot.GetPixel(20, 20).ToArgb());
            form.Close();
        }
    });
}

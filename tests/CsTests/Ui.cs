using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

/// <summary>Runs a test's forms on a UI thread of their own and answers the modal windows they open.</summary>
internal static class Ui
{
    public static void Run(Action body)
    {
        Exception error = null;
        var thread = new Thread(() =>
        {
            try { body(); }
            catch (Exception ex) { error = ex; }
            finally { foreach (Form left in Application.OpenForms.Cast<Form>().ToList()) left.Dispose(); }
        });
        thread.SetApartmentState(ApartmentState.STA);
        thread.Start();
        thread.Join();
        if (error != null) throw new Exception(error.Message, error);
    }

    /// <summary>Runs action; each modal window that opens meanwhile is handed to answer, whose result closes it.
    /// Returns the text of each window met: a message box's message, else its title.</summary>
    public static List<string> Modal(Action action, Func<Form, DialogResult> answer)
    {
        var seen = new List<string>();
        var handled = new HashSet<Form>();
        Exception failure = null;
        var timer = new System.Windows.Forms.Timer { Interval = 100 };
        timer.Tick += (s, e) =>
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
            {
                if (!form.Modal || !form.Visible || !handled.Add(form)) continue;
                var text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
                seen.Add(text != null ? (string)text.GetValue(form) : form.Text);
                try
                {
                    var result = answer(form);
                    if (result != DialogResult.None) form.DialogResult = result;
                }
                catch (Exception ex)
                {
                    // Thrown out of a tick, it would leave the window open and the test hanging.
                    failure = ex;
                    form.DialogResult = DialogResult.Cancel;
                }
            }
        };
        timer.Start();
        try { action(); } finally { timer.Stop(); }
        if (failure != null) throw new Exception(failure.Message, failure);
        return seen;
    }

    public static List<string> Modal(Action action, DialogResult result = DialogResult.OK) => Modal(action, f => result);

    public static void Pump(int milliseconds)
    {
        var end = DateTime.Now.AddMilliseconds(milliseconds);
        while (DateTime.Now < end) { Application.DoEvents(); Thread.Sleep(10); }
    }

    /// <summary>What the screen shows of a control now, drawing done outside Paint included.</summary>
    public static Bitmap Screen(Control control)
    {
        Pump(300);
        var bitmap = new Bitmap(control.Width, control.Height);
        using (var g = Graphics.FromImage(bitmap))
            g.CopyFromScreen(control.PointToScreen(Point.Empty), Point.Empty, control.Size);
        return bitmap;
    }

    /// <summary>Puts the named files that the build copied beside the tests beside the program that runs
    /// them, where Application.StartupPath looks, and takes them away when disposed.</summary>
    public static IDisposable Beside(params string[] names)
    {
        var placed = names.Select(n => Path.Combine(Application.StartupPath, n)).ToArray();
        for (int i = 0; i < names.Length; i++)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, names[i]), placed[i], true);
        return new Placed(placed);
    }

    sealed class Placed : IDisposable
    {
        readonly string[] files;
        public Placed(string[] files) { this.files = files; }
        public void Dispose() { foreach (var f in files) File.Delete(f); }
    }

    /// <summary>Whether any pixel of the shot within the rectangle is near the colour.</summary>
    public static bool Shows(Bitmap shot, Rectangle area, Color colour)
    {
        for (int x = area.Left; x < area.Right; x++)
            for (int y = area.Top; y < area.Bottom; y++)
            {
                var p = shot.GetPixel(x, y);
                if (Math.Abs(p.R - colour.R) + Math.Abs(p.G - colour.G) + Math.Abs(p.B - colour.B) < 90) return true;
            }
        return false;
    }

    /// <summary>Calls a control's protected On… method, as the input it stands for would.</summary>
    public static void Raise(Control control, string method, EventArgs e) =>
        control.GetType().GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });

    public static T Find<T>(Control parent, string name) where T : Control => (T)parent.Controls.Find(name, true).Single();
}

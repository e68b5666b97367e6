using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

/// <summary>
/// Answers the modal windows that a job opens, as a user would: each step acts on the next
/// window that comes up (a message box, a file dialog, a form of the program).
/// </summary>
static class Ui
{
    static readonly Queue<Action<Form>> steps = new Queue<Action<Form>>();
    static readonly HashSet<Form> seen = new HashSet<Form>();
    static readonly Timer ticker = new Timer { Interval = 50 };

    static Ui()
    {
        // A window that no step waits for is closed, so that a test fails instead of hanging.
        // Dialogs are shown again by the same form, so a hidden one counts as new next time.
        ticker.Tick += delegate
        {
            seen.RemoveWhere(f => !f.Visible);
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                if (f.Modal && f.Visible && seen.Add(f))
                {
                    if (steps.Count > 0) steps.Dequeue()(f);
                    else f.Close();
                    return;
                }
        };
    }

    public static void Answer(params Action<Form>[] handlers)
    {
        steps.Clear();
        foreach (var h in handlers) steps.Enqueue(h);
        seen.Clear();
        foreach (Form f in Application.OpenForms) if (f.Visible) seen.Add(f);
        ticker.Stop(); // a timer ticks on the thread that starts it: this test's
        ticker.Start();
    }

    public static bool Done() { return steps.Count == 0; }

    /// <summary>Types a file name (or several, quoted) into a file dialog and confirms it.</summary>
    public static Action<Form> PickFile(string names)
    {
        return f =>
        {
            All(f).OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = names;
            All(f).OfType<Button>().First(b => b.Text == "Save" || b.Text == "Open").PerformClick();
        };
    }

    public static IEnumerable<Control> All(Control c)
    {
        return c.Controls.Cast<Control>().SelectMany(k => new[] { k }.Concat(All(k)));
    }

    /// <summary>A private field of a form (a control the designer made).</summary>
    public static T Get<T>(object o, string name)
    {
        return (T)o.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
    }

    public static string TempDir()
    {
        return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "cst" + Guid.NewGuid().ToString("N"))).FullName;
    }

    /// <summary>Keeps the window's messages flowing until the condition holds (10 s at most).</summary>
    public static bool WaitFor(Func<bool> condition)
    {
        var end = DateTime.Now.AddSeconds(10);
        while (!condition() && DateTime.Now < end) { Application.DoEvents(); System.Threading.Thread.Sleep(10); }
        return condition();
    }
}

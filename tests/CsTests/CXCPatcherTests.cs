/*
 * Drives the patcher's main form as a user would. Its designer-made controls are reached by field
 * name through Ui.Get, and each file dialog or editor window is answered through Ui.Answer. Every
 * Answer is queued before the click that opens the modal window, because that click does not
 * return until the queued step closes the window. The tests cover panel switching, the patch list,
 * editing a patch, and patching a file forward and in reverse.
 */
using System.IO;
using System.Linq;
using System.Windows.Forms;
using CXC_Patcher;
using Xunit;

public class CXCPatcherTests
{
    static gForm Open()
    {
        var f = new gForm();
        f.Show();
        return f;
    }

    static void Menu(gForm f, int item)
    {
        Ui.Get<ListView>(f, "lvMenu").Items[item].Selected = true;
    }

    static void Click(gForm f, string button)
    {
        Ui.Get<Button>(f, button).PerformClick();
    }

    static ListView List(gForm f) { return Ui.Get<ListView>(f, "lvVKPList"); }

    static void Add(gForm f, params string[] files)
    {
        // Menu item 1 shows the pVKP panel, and the quoted names let one Open dialog pick several
        // files.
        Menu(f, 1);
        Ui.Answer(Ui.PickFile(string.Join(" ", files.Select(x => "\"" + x + "\""))));
        Click(f, "bVKP_Add");
    }

    [Fact]
    public void MenuShowsOnePanelAtATime()
    {
        var f = Open();
        string[] panels = { "pWelcome", "pVKP", "pPatch" };
        for (int item = 0; item < 3; item++)
        {
            Menu(f, item);
            // For each menu item, in menu order, exactly one of the three panels is visible.
            Assert.Equal(new[] { panels[item] }, panels.Where(p => Ui.Get<Panel>(f, p).Visible));
        }
        // pDalnoNo is not switched by these items and stays visible.
        Assert.True(Ui.Get<Panel>(f, "pDalnoNo").Visible);
        f.Close();
    }

    [Fact]
    public void AddRemoveAndClearPatches()
    {
        var dir = Ui.TempDir();
        var names = new[] { "a.vkp", "b.vkp", "c.vkp", "d.vkp" };
        foreach (var n in names) File.WriteAllText(Path.Combine(dir, n), "10: 00 01");
        var f = Open();
        Add(f, names.Select(n => Path.Combine(dir, n)).ToArray());
        // The names are sorted before comparing, so the list's own order is not tested.
        Assert.Equal(names, List(f).Items.Cast<ListViewItem>().Select(i => i.Text).OrderBy(n => n));
        // The second column reads 9, the byte length of "10: 00 01", and the third column shows
        // the folder.
        Assert.Equal(new[] { "9", dir }, new[] { List(f).Items[0].SubItems[1].Text, List(f).Items[0].SubItems[2].Text });
        List(f).Items[1].Selected = true;
        // The name is read from the item's text because the list order is not fixed.
        var removed = List(f).Items[1].Text;
        Click(f, "bVKP_Remove");
        Assert.Equal(3, List(f).Items.Count);
        Assert.DoesNotContain(removed, List(f).Items.Cast<ListViewItem>().Select(i => i.Text));
        Click(f, "bVKP_Clear");
        Assert.Empty(List(f).Items);
        f.Close();
    }

    [Fact]
    public void EditSavesThePatchFile()
    {
        var dir = Ui.TempDir();
        var vkp = Path.Combine(dir, "e.vkp");
        File.WriteAllText(vkp, "10: 00 01");
        var f = Open();
        Add(f, vkp);
        List(f).Items[0].Selected = true;
        string shown = null;
        Ui.Answer(ed =>
        {
            var editor = (FileEditorForm)ed;
            shown = editor.tText.Text;
            editor.tText.Text = "20: 00 02";
            editor.bSave.PerformClick();
        });
        Click(f, "bVKP_Edit");
        // The editor opened with the file's text, and Save wrote the new text back to disk.
        Assert.Equal("10: 00 01", shown);
        Assert.Equal("20: 00 02", File.ReadAllText(vkp));
        f.Close();
    }

    // Two patch files: the first moves its base (+100, then -80), has comment, blank and
    // inline-comment lines; the second starts from base 0 again, with a directive and doubled
    // spaces.
    static byte[] Patch(byte[] input, bool reverse)
    {
        var dir = Ui.TempDir();
        // Base moves are hex. +100 gives 0x100, so the entry at 10 writes 0x110. -80 leaves 0x80,
        // so the entry at 20 writes 0xA0 and 0xA1. The comment line, blank line and directive
        // change nothing.
        File.WriteAllText(Path.Combine(dir, "one.vkp"), "; 10: 00 FF\r\n+100\r\n10: 00 AB\r\n\r\n-80\r\n20: 0000 CDEF;both bytes\r\n");
        File.WriteAllText(Path.Combine(dir, "two.vkp"), "#pragma enable old_equal_ff\n30: 00 77\n40:  00  55\n");
        File.WriteAllBytes(Path.Combine(dir, "in.cxc"), input);
        var output = Path.Combine(dir, "out.cxc");
        var f = Open();
        Add(f, Path.Combine(dir, "one.vkp"), Path.Combine(dir, "two.vkp"));
        Menu(f, 2);
        Ui.Answer(Ui.PickFile(Path.Combine(dir, "in.cxc")));
        Click(f, "bCXCInput");
        Ui.Answer(Ui.PickFile(output));
        Click(f, "bCXCOutput");
        Ui.Get<CheckBox>(f, "cReverse").Checked = reverse;
        Click(f, "bPatch");
        var all = Ui.Get<ProgressBar>(f, "pProgressAll");
        // WaitFor keeps messages flowing until both files are counted and the output reaches the
        // input's full length.
        Assert.True(Ui.WaitFor(() => all.Value == 2 && File.Exists(output) && new FileInfo(output).Length == input.Length));
        Assert.Equal(2, all.Maximum);
        f.Close();
        return File.ReadAllBytes(output);
    }

    static byte[] Patched()
    {
        var b = new byte[0x200];
        b[0x110] = 0xAB; b[0xA0] = 0xCD; b[0xA1] = 0xEF; b[0x30] = 0x77; b[0x40] = 0x55;
        return b;
    }

    [Fact]
    public void PatchAppliesEveryPatchOfTheList()
    {
        Assert.Equal(Patched(), Patch(new byte[0x200], false));
    }

    [Fact]
    public void ReversePatchWritesTheOldBytesBack()
    {
        // Reverse patching the patched image restores all zeros, the old bytes that each entry
        // names.
        Assert.Equal(new byte[0x200], Patch(Patched(), true));
    }
}

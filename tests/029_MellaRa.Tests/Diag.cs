using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;
using Xunit;
using Xunit.Abstractions;

public class Diag
{
    readonly ITestOutputHelper _out;
    public Diag(ITestOutputHelper o) { _out = o; }

    void Dump(Element e, int depth)
    {
        if (depth > 14) return;
        _out.WriteLine(new string(' ', depth * 2) + e.GetType().Name + " " + e.Bounds + " vis=" + e.Visible + (e is TextElement t ? " '" + t.Text + "'" : ""));
        if (e.HasChildren) foreach (Element c in e.Children) if (c != null) Dump(c, depth + 1);
    }

    [Fact]
    public void Show()
    {
        var form = new Form { Size = new Size(800, 400) };
        var ribbon = new MellaRa();
        var tab = new RibbonTab { Text = "Home" };
        var group = new RibbonGroup { Text = "Actions" };
        var button = new RibbonButton { Text = "Save" };
        group.Items.Add(button);
        tab.Groups.Add(group);
        ribbon.Tabs.Add(tab);
        form.Controls.Add(ribbon);
        form.Show();
        Application.DoEvents();
        ribbon.Refresh();
        Application.DoEvents();
        _out.WriteLine("ribbon " + ribbon.Bounds + " selected=" + (ribbon.SelectedTab == null ? "null" : ribbon.SelectedTab.Text));
        Dump(ribbon.Element, 0);
        form.Close();
    }
}

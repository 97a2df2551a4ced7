using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;
using Xunit;

public class MellaRaTests
{
    static (Form, MellaRa, RibbonTab, RibbonButton) Open()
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
        return (form, ribbon, tab, button);
    }

    [Fact]
    public void Smoke()
    {
        var (form, ribbon, tab, button) = Open();
        using (form)
        {
            Assert.Same(tab, ribbon.SelectedTab);
        }
    }
}

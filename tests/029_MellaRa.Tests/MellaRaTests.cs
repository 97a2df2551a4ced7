using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;
using Xunit;

public class MellaRaTests
{
    static IEnumerable<Element> All(Element e)
    {
        yield return e;
        if (e.HasChildren)
            foreach (Element c in e.Children)
                if (c != null)
                    foreach (var d in All(c)) yield return d;
    }

    // The element that shows a text, as the user sees it on the control.
    static TextElement Shown(XView view, string text) =>
        All(view.Element).OfType<TextElement>().FirstOrDefault(t => t.Text == text);

    static bool VisibleOnScreen(Element e)
    {
        for (; e != null; e = e.Parent)
            if (!e.Visible) return false;
        return true;
    }

    // The mouse reaches the view the way the window does: through its mouse handlers.
    static void Mouse(Control c, string handler, MouseEventArgs e) =>
        typeof(Control).GetMethod(handler, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(c, new object[] { e });

    static Form Show(Control c)
    {
        var form = new Form { Size = new Size(800, 400) };
        form.Controls.Add(c);
        form.Show();
        Application.DoEvents();
        return form;
    }

    static (MellaRa, RibbonTab, RibbonButton) Ribbon()
    {
        var ribbon = new MellaRa();
        var tab = new RibbonTab { Text = "Home" };
        var group = new RibbonGroup { Text = "Actions" };
        var button = new RibbonButton { Text = "Save" };
        group.Items.Add(button);
        tab.Groups.Add(group);
        ribbon.Tabs.Add(tab);
        return (ribbon, tab, button);
    }

    [Fact]
    public void ClickingTheButtonRaisesClick()
    {
        var (ribbon, tab, button) = Ribbon();
        int clicks = 0;
        button.Click += (s, e) => clicks++;
        using (Show(ribbon))
        {
            var face = All(ribbon.Element).OfType<ButtonElement>().First(b => All(b).OfType<TextElement>().Any(t => t.Text == "Save"));
            var r = face.GetBoundsInHost();
            var at = new MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width / 2, r.Y + r.Height / 2, 0);
            Cursor.Position = ribbon.PointToScreen(at.Location);
            Mouse(ribbon, "OnMouseMove", at);
            Mouse(ribbon, "OnMouseDown", at);
            Mouse(ribbon, "OnMouseUp", at);
            Assert.Equal(1, clicks);
        }
    }

    [Fact]
    public void HidingAContextualTabGroupHidesItsTabs()
    {
        var (ribbon, home, _) = Ribbon();
        var group = new RibbonContextualTabGroup { Text = "Tools" };
        var tools = new RibbonTab { Text = "Format" };
        group.Tabs.Add(tools);
        ribbon.ContextualTabGroups.Add(group);
        using (Show(ribbon))
        {
            Assert.True(VisibleOnScreen(Shown(ribbon, "Format")));
            ribbon.SelectedTab = tools;
            Assert.Equal(1, ribbon.SelectedTabIndex);

            group.Visible = false;

            Assert.False(VisibleOnScreen(Shown(ribbon, "Format")));
            Assert.Same(home, ribbon.SelectedTab);
        }
    }

    [Fact]
    public void ChangingTheTabRaisesSelectedTabChanged()
    {
        var (ribbon, home, _) = Ribbon();
        var view = new RibbonTab { Text = "View" };
        ribbon.Tabs.Add(view);
        using (Show(ribbon))
        {
            Assert.Same(home, ribbon.SelectedTab);
            int changed = 0;
            ribbon.SelectedTabChanged += (s, e) => changed++;

            ribbon.SelectedTab = view;

            Assert.Equal(1, changed);
            Assert.Same(view, ribbon.SelectedTab);
        }
    }

    // As a host's designer code: the tabs are added before the pages that their Select handler turns to are set up.
    [Fact]
    public void TheFirstTabsSelectSeesTheFinishedForm()
    {
        var ribbon = new MellaRa();
        var home = new RibbonTab { Text = "Home" };
        var pages = new TabControl { Dock = DockStyle.Fill };
        home.Select += (s, e) => pages.SelectedIndex = 1;
        ((System.ComponentModel.ISupportInitialize)ribbon).BeginInit();
        ribbon.Tabs.Add(home);
        ribbon.Tabs.Add(new RibbonTab { Text = "View" });
        pages.TabPages.Add(new TabPage("Guide"));
        pages.TabPages.Add(new TabPage("Monitor"));
        pages.SelectedIndex = 0;
        ((System.ComponentModel.ISupportInitialize)ribbon).EndInit();
        using (var form = Show(ribbon))
        {
            form.Controls.Add(pages);
            Assert.Same(home, ribbon.SelectedTab);
            Assert.Equal(1, pages.SelectedIndex);
        }
    }

    [Fact]
    public void TheTopToolBarTakesASeparatorAndAButton()
    {
        var (ribbon, _, _) = Ribbon();
        ribbon.TopToolBar.Items.Add(new RibbonSeparator());
        ribbon.TopToolBar.Items.Add(new RibbonButton("Help"));
        using (Show(ribbon))
            Assert.True(VisibleOnScreen(Shown(ribbon, "Help")));
    }

    [Fact]
    public void AComboBoxKeepsTheSelectedIndex()
    {
        var (ribbon, tab, _) = Ribbon();
        var combo = new RibbonComboBox();
        combo.Items.Add(new RibbonButton("one"));
        combo.Items.Add(new RibbonButton("two"));
        tab.Groups[0].Items.Add(combo);
        using (Show(ribbon))
        {
            combo.SelectedIndex = 1;
            Assert.Equal(1, combo.SelectedIndex);
            Assert.Equal("two", combo.Text);
        }
    }

    [Fact]
    public void StatusBarShowsItsLeftAndRightPaneLabels()
    {
        var bar = new C1StatusBar();
        bar.LeftPaneItems.Add(new RibbonLabel("Ready"));
        bar.RightPaneItems.Add(new RibbonLabel("User: admin"));
        using (Show(bar))
        {
            bar.Refresh();
            var left = Shown(bar, "Ready");
            var right = Shown(bar, "User: admin");
            Assert.True(VisibleOnScreen(left));
            Assert.True(VisibleOnScreen(right));
            Assert.True(left.GetBoundsInHost().Right <= right.GetBoundsInHost().Left);
        }
    }
}

using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using Xunit;

public class C1RibbonTests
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

    static (C1Ribbon, RibbonTab, RibbonButton) Ribbon()
    {
        var ribbon = new C1Ribbon();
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
        var ribbon = new C1Ribbon();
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

    // As 011's and 015's designer code (Office 2010, quick access and top tool bars hidden): the ribbon is as high as its
    // designer lays it out, so it covers nothing that the form places below it.
    [Fact]
    public void AnOffice2010RibbonIsAsHighAsItsDesignerLaysItOut()
    {
        var (ribbon, _, _) = Ribbon();
        var qat = new RibbonQat();
        ((System.ComponentModel.ISupportInitialize)ribbon).BeginInit();
        ribbon.QatHolder = qat;
        qat.Visible = false;
        ribbon.TopToolBar.Visible = false;
        ribbon.VisualStyle = VisualStyle.Office2010Blue;
        ((System.ComponentModel.ISupportInitialize)ribbon).EndInit();
        using (Show(ribbon))
            Assert.InRange(ribbon.Height, 100, 130);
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

    // A layout saved and loaded again: the right pane still takes the width of its items.
    [Fact]
    public void AReloadedStatusBarsRightPaneStillFitsItsItems()
    {
        var bar = new C1StatusBar();
        bar.RightPaneItems.Add(new RibbonLabel("User: admin"));
        var saved = new System.IO.MemoryStream();
        using (Show(bar))
        {
            bar.Refresh();
            bar.Save(saved);
        }
        var doc = new System.Xml.XmlDocument();
        doc.Load(new System.IO.MemoryStream(saved.ToArray()));
        var reloaded = new C1StatusBar();
        using (Show(reloaded))
        {
            Assert.True(reloaded.Load(doc));
            reloaded.Refresh();
            int width = reloaded.RightPaneWidth;
            ((RibbonLabel)reloaded.RightPaneItems[0]).Text = "User: administrator of the archive";
            reloaded.Refresh();
            Assert.True(reloaded.RightPaneWidth > width);
        }
    }

    // ---- the user's mouse and keyboard on the items of a shown ribbon ----

    // A left click at the centre of an element as the X server hands it to the window: the pointer goes there, then
    // motion, press and release events (Mono keeps the mouse buttons' state from these).
    static void Click(XView view, Element e)
    {
        var r = e.GetBoundsInHost();
        var at = new Point(r.X + r.Width / 2, r.Y + r.Height / 2);
        Cursor.Position = view.PointToScreen(at);
        foreach (int type in new[] { X.MotionNotify, X.ButtonPress, X.ButtonRelease })
            X.Send(view, type, at, 1);
    }

    // Keys typed into the focused control, as the X server hands them to the window (keysyms: '0'..'9', 'a'..'z', 0xff0d Return).
    static void Type(Control c, params int[] keysyms)
    {
        foreach (int k in keysyms)
            foreach (int type in new[] { X.KeyPress, X.KeyRelease })
                X.Send(c, type, Point.Empty, X.Keycode(k));
    }

    // An element pressed, dragged to a point with the button held, and released there.
    static void Drag(XView view, Element e, Point to)
    {
        var r = e.GetBoundsInHost();
        var at = new Point(r.X + r.Width / 2, r.Y + r.Height / 2);
        Cursor.Position = view.PointToScreen(at);
        X.Send(view, X.MotionNotify, at, 1);
        X.Send(view, X.ButtonPress, at, 1);
        Cursor.Position = view.PointToScreen(to);
        X.Send(view, X.MotionNotify, to, 1);
        X.Send(view, X.ButtonRelease, to, 1);
    }

    static class X
    {
        internal const int KeyPress = 2, KeyRelease = 3, ButtonPress = 4, ButtonRelease = 5, MotionNotify = 6;

        [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Size = 192)]
        struct XInputEvent
        {
            public int type; public IntPtr serial; public int send_event; public IntPtr display;
            public IntPtr window, root, subwindow, time; public int x, y, x_root, y_root; public uint state, detail; public int same_screen;
        }
        [System.Runtime.InteropServices.DllImport("libX11.so.6")] static extern IntPtr XOpenDisplay(IntPtr name);
        [System.Runtime.InteropServices.DllImport("libX11.so.6")] static extern IntPtr XDefaultRootWindow(IntPtr display);
        [System.Runtime.InteropServices.DllImport("libX11.so.6")] static extern byte XKeysymToKeycode(IntPtr display, IntPtr keysym);
        [System.Runtime.InteropServices.DllImport("libX11.so.6")] static extern int XSendEvent(IntPtr display, IntPtr window, bool propagate, IntPtr mask, ref XInputEvent e);
        [System.Runtime.InteropServices.DllImport("libX11.so.6")] static extern int XSync(IntPtr display, bool discard);
        static readonly IntPtr display = XOpenDisplay(IntPtr.Zero);
        static bool held;

        internal static uint Keycode(int keysym) => XKeysymToKeycode(display, (IntPtr)keysym);

        // An event of the pointer (detail: the button) or of the keyboard (detail: the keycode) sent to the control's window.
        // A press goes with a motion to its point, nothing handled between: the real pointer's crossing events (another
        // test's window shown over it) would otherwise leave the element under it unhot, and the press would miss it.
        internal static void Send(Control c, int type, Point at, uint detail)
        {
            if (type == ButtonPress) Post(c, MotionNotify, at, 0);
            Post(c, type, at, detail);
            XSync(display, false);
            for (int i = 0; i < 5; i++) { Application.DoEvents(); System.Threading.Thread.Sleep(10); }
        }

        static void Post(Control c, int type, Point at, uint detail)
        {
            var screen = c.PointToScreen(at);
            var e = new XInputEvent { type = type, send_event = 1, display = display, window = c.Handle, root = XDefaultRootWindow(display),
                x = at.X, y = at.Y, x_root = screen.X, y_root = screen.Y, state = held ? 1u << 8 : 0, detail = type == MotionNotify ? 0 : detail, same_screen = 1 };
            held = type == ButtonPress || held && type != ButtonRelease;
            XSendEvent(display, c.Handle, false, (IntPtr)(1 << (type == MotionNotify ? 6 : type - 2)), ref e);
        }
    }

    static Element Part(XView view, string typeName, int index = 0) =>
        All(view.Element).Where(e => e.GetType().Name == typeName && VisibleOnScreen(e)).ElementAt(index);

    // A part that the user can aim at: at least 8 px each way (sized from the theme's art).
    static Element Seen(XView view, string typeName, int index = 0) =>
        All(view.Element).Where(e => e.GetType().Name == typeName && VisibleOnScreen(e)
            && e.GetBoundsInHost().Width >= 8 && e.GetBoundsInHost().Height >= 8).ElementAt(index);

    // As 015 and 028 show a contextual tab: its group is made visible with the card (an MDI child) open.
    [Fact]
    public void ClickingAContextualTabsButtonWithItsCardOpenRaisesClick()
    {
        var (ribbon, _, _) = Ribbon();
        var cards = new RibbonContextualTabGroup { Text = "Cards" };
        var card = new RibbonTab { Text = "Card" };
        var save = new RibbonButton { Text = "Salva" };
        card.Groups.Add(new RibbonGroup { Text = "Card" });
        card.Groups[0].Items.Add(save);
        cards.Tabs.Add(card);
        ribbon.ContextualTabGroups.Add(cards);
        cards.Visible = false;
        int clicks = 0;
        save.Click += (s, e) => clicks++;
        using (var main = new Form { IsMdiContainer = true, Size = new Size(800, 600) })
        {
            main.Controls.Add(ribbon);
            ribbon.Dock = DockStyle.Top;
            main.Show();
            new Form { MdiParent = main, WindowState = FormWindowState.Maximized }.Show();
            cards.Visible = true;
            ribbon.SelectedTab = card;
            Application.DoEvents();

            Click(ribbon, All(ribbon.Element).OfType<ButtonElement>().First(b => All(b).OfType<TextElement>().Any(t => t.Text == "Salva")));

            Assert.Equal(1, clicks);
        }
    }

    // As 028's GOTO distance: a number typed and confirmed, then the spin buttons.
    [Fact]
    public void TypingIntoANumericBoxAndItsSpinButtonsChangeTheValue()
    {
        var (ribbon, tab, _) = Ribbon();
        var box = new RibbonNumericBox { Label = "Distanza GOTO", TextAreaWidth = 30 };
        tab.Groups[0].Items.Add(box);
        box.Value = 60;
        var seen = new List<decimal>();
        box.ValueChanged += (s, e) => seen.Add(box.Value);
        using (Show(ribbon))
        {
            Assert.Equal("60", box.TextBox.Text);
            box.TextBox.Focus();
            Type(box.TextBox, '2', '5', 0xff0d);
            Assert.Equal(25m, box.Value);

            Click(ribbon, Seen(ribbon, "RepeatPressButton", 0));
            Click(ribbon, Seen(ribbon, "RepeatPressButton", 1));
            Click(ribbon, Seen(ribbon, "RepeatPressButton", 1));

            Assert.Equal(new[] { 25m, 26m, 25m, 24m }, seen);
            Assert.Equal("24", box.TextBox.Text);
        }
    }

    // A general format with a precision: a value rounded up to the next power of ten shows that power (9999 as G3).
    [Fact]
    public void ANumericBoxShowsARoundedUpValueWithItsExponent()
    {
        var (ribbon, tab, _) = Ribbon();
        var box = new RibbonNumericBox { Format = "G3", Maximum = 100000 };
        tab.Groups[0].Items.Add(box);
        box.Value = 9999;
        using (Show(ribbon))
            Assert.Equal(9999m.ToString("G3"), box.TextBox.Text);
    }

    // As 028's zoom of the editor (70 to 250): a click on the track moves the value there, the +/- buttons step it, the
    // thumb dragged to the track's start sets the minimum.
    [Fact]
    public void ClickingTheTrackBarMovesItsValue()
    {
        var (ribbon, tab, _) = Ribbon();
        var zoom = new RibbonTrackBar { Maximum = 250, Minimum = 70, StepFrequency = 10, Value = 100 };
        tab.Groups[0].Items.Add(zoom);
        var seen = new List<int>();
        zoom.ValueChanged += (s, e) => seen.Add(zoom.Value);
        using (var form = Show(ribbon))
        {
            form.Activate();
            Application.DoEvents();
            var track = Seen(ribbon, "SliderTrackPanel");
            Click(ribbon, track);
            Click(ribbon, Seen(ribbon, "RepeatPressButton", 1));
            Click(ribbon, Seen(ribbon, "RepeatPressButton", 0));
            var r = track.GetBoundsInHost();
            Drag(ribbon, Seen(ribbon, "ThumbElement"), new Point(r.X + 1, r.Y + r.Height / 2));
            Assert.Equal(new[] { 160, 170, 160, 70 }, seen);
        }
    }

    // As 028's combo boxes of the voce: an entry of the opened list picked with the mouse.
    [Fact]
    public void PickingAComboBoxEntryRaisesSelectedIndexChanged()
    {
        var (ribbon, tab, _) = Ribbon();
        var combo = new RibbonComboBox();
        combo.Items.Add(new RibbonButton("one"));
        combo.Items.Add(new RibbonButton("two"));
        tab.Groups[0].Items.Add(combo);
        int changed = 0;
        combo.SelectedIndexChanged += (s, e) => changed++;
        using (Show(ribbon))
        {
            Click(ribbon, All(Part(ribbon, "RibbonComboBoxElement")).First(e => e.GetType().Name == "PopupButton"));
            var list = Application.OpenForms.OfType<Form>().SelectMany(f => f.Controls.OfType<XView>()).First(v => v != ribbon && Shown(v, "two") != null);
            Click(list, Shown(list, "two").Parent);

            Assert.Equal(1, combo.SelectedIndex);
            Assert.Equal(1, changed);
        }
    }

    // Typing into a ribbon text box: its Text follows.
    [Fact]
    public void TypingIntoATextBoxChangesItsText()
    {
        var (ribbon, tab, _) = Ribbon();
        var box = new RibbonTextBox();
        tab.Groups[0].Items.Add(box);
        using (Show(ribbon))
        {
            box.TextBox.Focus();
            Type(box.TextBox, 'a', 'b');

            Assert.Equal("ab", box.Text);
        }
    }

    // As 028's distance boxes: a box of one tab is not left over the next tab when the user turns to it.
    [Fact]
    public void TurningToAnotherTabHidesTheBoxesOfTheFirst()
    {
        var (ribbon, tab, _) = Ribbon();
        var box = new RibbonNumericBox { Label = "Distanza GOTO" };
        tab.Groups[0].Items.Add(box);
        var other = new RibbonTab { Text = "Other" };
        ribbon.Tabs.Add(other);
        using (Show(ribbon))
        {
            Assert.True(box.TextBox.Visible);

            Click(ribbon, Shown(ribbon, "Other"));
            ribbon.Refresh();

            Assert.Same(other, ribbon.SelectedTab);
            Assert.False(box.TextBox.Visible);
        }
    }

    // An accessibility client activates the edit part of a numeric box: it takes the focus with its text selected;
    // deactivating it leaves the focus where it is.
    [Fact]
    public void AnAccessibilityClientActivatesTheBoxOfANumericBox()
    {
        var (ribbon, tab, _) = Ribbon();
        var box = new RibbonNumericBox { Label = "Distanza GOTO" };
        tab.Groups[0].Items.Add(box);
        box.Value = 60;
        var other = new TextBox();
        using (var form = Show(ribbon))
        {
            form.Controls.Add(other);
            form.Activate();
            other.Focus();
            Application.DoEvents();
            var edit = All(ribbon.Element).First(e => e.GetType().Name == "RibbonTextBox2");
            var accessible = typeof(C1Ribbon).Assembly.GetType("IAccessibleElement");

            accessible.GetMethod("Deactivate").Invoke(edit, null);
            Application.DoEvents();
            Assert.False(box.TextBox.Focused);

            accessible.GetMethod("Activate").Invoke(edit, null);
            Application.DoEvents();
            Assert.True(box.TextBox.Focused);
            Assert.Equal(box.TextBox.Text.Length, box.TextBox.SelectionLength);
        }
    }
}

/*
 * Tests the C1DateEdit date editor by sending key, clipboard and spin input to its inner TextBox
 * in a shown form, under the it-IT culture. Open builds the form and returns the form, the editor
 * and the box; Type and Press call the protected OnKeyDown/OnKeyPress, and Send calls WndProc, all
 * through reflection. Each test then checks the box text, Value and the number of ValueChanged
 * events. The last test works on the assembly's internal DropDownListPanel alone.
 */
using System;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using C1.Win.Calendar;
using Xunit;

public class C1DateEditTests
{
    // Keys reach the editor the way the window does: through its KeyDown/KeyPress handlers.
    static readonly MethodInfo KeyDown = typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic);
    static readonly MethodInfo KeyPress = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);

    /// <summary>
    /// Each character becomes a KeyDown with the Keys code of its upper-case form, followed by a
    /// KeyPress; for digits the cast gives Keys.D0 to Keys.D9.
    /// </summary>
    static void Type(Control box, string text)
    {
        foreach (char c in text)
        {
            KeyDown.Invoke(box, new object[] { new KeyEventArgs((Keys)char.ToUpperInvariant(c)) });
            KeyPress.Invoke(box, new object[] { new KeyPressEventArgs(c) });
        }
    }

    static void Press(Control box, Keys key) => KeyDown.Invoke(box, new object[] { new KeyEventArgs(key) });

    /// <summary>
    /// The it-IT culture makes ShortDate read dd/MM/yyyy. Single() requires exactly one TextBox
    /// child, and DoEvents lets the show and focus messages run before typing.
    /// </summary>
    static (Form, C1DateEdit, TextBox) Open()
    {
        Thread.CurrentThread.CurrentCulture = new CultureInfo("it-IT");
        var form = new Form();
        var edit = new C1DateEdit { FormatType = C1.Win.Input.FormatType.ShortDate };
        form.Controls.Add(edit);
        form.Show();
        var box = edit.Controls.OfType<TextBox>().Single();
        box.Focus();
        Application.DoEvents();
        return (form, edit, box);
    }

    [Fact]
    public void TypedDateBecomesTheValueAndRaisesValueChanged()
    {
        var (form, edit, box) = Open();
        using (form)
        {
            int changed = 0;
            edit.ValueChanged += (s, e) => changed++;

            // The digits carry no separators, so the day, month and year fields each fill in turn:
            // 15, 03, 2024 gives 15/03/2024. Enter commits the value and raises exactly one
            // ValueChanged.
            Type(box, "15032024");
            Press(box, Keys.Enter);

            Assert.Equal("15/03/2024", box.Text);
            Assert.Equal(new DateTime(2024, 3, 15), ((DateTime)edit.Value).Date);
            Assert.Equal(1, changed);
        }
    }

    [Fact]
    public void SeparatorAfterAFullFieldKeepsTheNextField()
    {
        var (form, edit, box) = Open();
        using (form)
        {
            // A '/' typed after a full day or month field does not skip or empty the next field,
            // so the text stays as typed.
            Type(box, "20/04/2025");
            Assert.Equal("20/04/2025", box.Text);
        }
    }

    [Fact]
    public void ValueNothingEmptiesTheEditor()
    {
        var (form, edit, box) = Open();
        using (form)
        {
            edit.Value = new DateTime(2024, 3, 15);
            Assert.Equal("15/03/2024", box.Text);
            int changed = 0;
            edit.ValueChanged += (s, e) => changed++;

            edit.Value = null;

            // Setting null leaves DBNull in Value rather than null.
            Assert.IsType<DBNull>(edit.Value);
            Assert.Equal("", box.Text);
            Assert.Equal(1, changed);
        }
    }

    /// <summary>
    /// Invoking the TextBox WndProc through reflection dispatches to the box's own override, so
    /// each message reaches the editor's handler.
    /// </summary>
    static void Send(Control box, int msg)
    {
        var m = Message.Create(box.Handle, msg, IntPtr.Zero, IntPtr.Zero);
        typeof(TextBox).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(box, new object[] { m });
    }

    [Fact]
    public void ClipboardMessagesReachTheirHandlers()
    {
        var (form, edit, box) = Open();
        using (form)
        {
            Type(box, "15032024");
            Clipboard.SetText("20/04/2025");

            Send(box, 0x0301); // WM_COPY leaves the date alone
            Assert.Equal("15/03/2024", box.Text);

            Send(box, 0x0302); // WM_PASTE types the clipboard into the fields
            Assert.Equal("20/04/2025", box.Text);

            // The clipboard is first set to "-", so the last assertion proves that WM_CUT wrote
            // the cut text.
            Clipboard.SetText("-");
            box.SelectAll();
            Send(box, 0x0300); // WM_CUT puts the text on the clipboard
            Assert.Equal("", box.Text);
            Assert.Equal("20/04/2025", Clipboard.GetText());
        }
    }

    [Fact]
    public void SpinChangesTheFieldAskedFor()
    {
        var (form, edit, box) = Open();
        using (form)
        {
            Type(box, "15032024");
            // DateTextBox is looked up by its bare type name in the editor's assembly. SpinUp on
            // Month turns 15/03 into 15/04 and leaves the day and the year alone.
            var spin = typeof(C1DateEdit).Assembly.GetType("DateTextBox").GetMethod("SpinUp");
            spin.Invoke(box, new object[] { C1.Win.Calendar.DateEdit.DateTimeField.Month });
            Assert.Equal("15/04/2024", box.Text);
        }
    }

    [Fact]
    public void FirstItemMapFillsTheListAndCaption()
    {
        var panelType = typeof(C1DateEdit).Assembly.GetType("C1.Win.Calendar.DropDownListPanel");
        // The panel is created through its non-public constructor.
        var panel = Activator.CreateInstance(panelType, true);
        var map = new System.Collections.Generic.Dictionary<int, string> { { 7, "luglio" }, { 8, "agosto" } };

        // Setting ItemMap selects its first key, 7, and puts that key's text in the toggle
        // button's caption.
        panelType.GetProperty("ItemMap", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(panel, map);

        Assert.Equal(7, panelType.GetProperty("SelectedKey").GetValue(panel));
        var toggle = panelType.GetProperty("ToggleButton", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(panel);
        Assert.Equal("luglio", toggle.GetType().GetProperty("Text").GetValue(toggle));
    }
}

/*
 * Shows a borderless, topmost popup window that hosts the owner panel's ItemsPanel element in a
 * DropDownView and keeps it tied to the form that holds the owner's host control. Show closes any
 * popup already open, sets aside a topmost host form's flag, raises the calendar's popup events
 * and makes the form visible. OnVisibleChanged then lays out the element, sizes and places the
 * form around the owner's header and cuts its region. While open, the form is registered as an
 * application message filter so it can watch clicks and focus moves, and the static activeDropDown
 * records the last instance registered. Its closing methods all funnel into HideCore with
 * deactivate handling switched off.
 */
using System;
using C1.Util.Win;
using System.Drawing;
using C1.Framework;
using System.Windows.Forms;
namespace C1.Win.Calendar;

internal class DropDownForm : Form, IMessageFilter
{
    /// <summary>
    /// Panel that opened the popup: it supplies the ItemsPanel element shown, the header whose
    /// screen bounds place the form and the HostControl used to find the host form, and it gets
    /// ReleaseToggle when the form hides.
    /// </summary>
    private DropDownListPanel owner;

    /// <summary>
    /// Host form whose TopMost flag Show cleared; HideCore sets it back to true if its handle still
    /// exists, then clears this field in either case.
    /// </summary>
    private Form savedTopMostForm;

    private XView view;

    /// <summary>
    /// When true, OnDeactivate does nothing; the hide methods set it around HideCore and restore
    /// the old value afterwards, so a deactivation caused by hiding does not start a second hide.
    /// </summary>
    private bool suppressDeactivate;

    /// <summary>
    /// Instance currently registered as an application message filter; set by AddFilter, cleared by
    /// RemoveFilter or Dispose, and closed by Show before another popup opens.
    /// </summary>
    private static DropDownForm activeDropDown;

    internal new DropDownListPanel Owner
    {
        get { return owner; }
    }

    private bool SuppressDeactivate
    {
        get { return suppressDeactivate; }
        set { suppressDeactivate = value; }
    }

    public DropDownForm(DropDownListPanel ownerPanel)
    {
        owner = ownerPanel;
        // Opaque plus double buffering leaves all drawing to OnPaint and the view; KeyPreview lets
        // OnKeyDown see F4 and Alt+Up before the view does.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
        SetStyle(ControlStyles.ResizeRedraw, true);
        SetStyle(ControlStyles.Opaque, true);
        KeyPreview = true;
        StartPosition = FormStartPosition.Manual;
        FormBorderStyle = FormBorderStyle.None;
        ShowInTaskbar = false;
        DropDownView dropDownView = new DropDownView(this);
        dropDownView.BorderStyle = BorderStyle.None;
        dropDownView.Cursor = Cursors.Default;
        dropDownView.ScrollBars = ScrollBars.None;
        dropDownView.Element = owner.ItemsPanel;
        // The view is not docked because OnVisibleChanged places it 2 pixels inside the border by
        // hand.
        dropDownView.Dock = DockStyle.None;
        dropDownView.Anchor = AnchorStyles.Top | AnchorStyles.Left;
        view = dropDownView;
        XView xView = owner.HostControl as XView;
        if (xView != null)
        {
            // Items render with the host view's text rendering and font; without an XView host the
            // view keeps its defaults.
            view.TextRenderingHint = xView.TextRenderingHint;
            view.Font = xView.Font;
        }
        Controls.Add(view);
        AccessibleName = "Drop down form";
    }

    protected override void Dispose(bool disposing)
    {
        // Closes the popup and drops the static reference, then detaches the owner's ItemsPanel so
        // it is not left attached to a view that goes away with this form.
        if (disposing)
        {
            DismissDropDown();
            if (activeDropDown == this)
            {
                activeDropDown = null;
            }
            if (view != null && view.Element != null)
            {
                view.Element = null;
            }
        }
        base.Dispose(disposing);
    }

    /// <summary>
    /// Adds 4 to each size for the 2-pixel border, widens the form to at least the header width,
    /// centers it on the header in both directions and clamps it to the screen holding the host
    /// control. Example: element 100 by 50 and header at (200, 300) sized 120 by 20 give width 120,
    /// height 54, x 200 and y = 300 - 27 + 10 = 283. The incoming x and y are overwritten.
    /// </summary>
    protected void PositionForm(ref int x, ref int y, ref int width, ref int height, Rectangle bounds)
    {
        width = width + 4;
        height = height + 4;
        Rectangle screenBounds = Screen.FromControl(owner.HostControl).Bounds;
        if (width < bounds.Width)
        {
            width = bounds.Width;
        }
        x = bounds.X - ((width - bounds.Width) >> 1);
        y = bounds.Top - (height / 2) + (bounds.Height / 2);
        if (x < screenBounds.Left)
        {
            x = screenBounds.Left;
        }
        else if (x + width > screenBounds.Right)
        {
            x = screenBounds.Right - width;
        }
        if (y < screenBounds.Top)
        {
            y = screenBounds.Top;
        }
        else if (y + height > screenBounds.Bottom)
        {
            y = screenBounds.Bottom - height;
        }
    }

    protected override void OnKeyDown(KeyEventArgs e)
    {
        base.OnKeyDown(e);
        // Only keys the base leaves unhandled count: F4, or Up with Alt as the sole modifier,
        // closes the popup and returns focus to the host form.
        if (!e.Handled && ((e.KeyData == Keys.F4) || ((e.Modifiers == Keys.Alt) && (e.KeyCode == Keys.Up))))
        {
            e.Handled = true;
            DismissDropDown();
        }
    }

    internal static bool IsWindowsXpOrLater
    {
        get
        {
            Version version = Environment.OSVersion.Version;
            // Versions above 5 pass; for major version 5 the minor version must be at least 1 and
            // MajorRevision at least 1.
            return (version.Major > 5) || ((version.Major == 5) && (version.Minor >= 1) && (version.MajorRevision >= 1));
        }
    }

    protected override CreateParams CreateParams
    {
        get
        {
            // Adds class style, window style and extended style bits to the base parameters; the
            // 131072 class bit is added only when IsWindowsXpOrLater is true.
            CreateParams createParams = base.CreateParams;
            createParams.ClassStyle |= 2048;
            if (IsWindowsXpOrLater)
            {
                createParams.ClassStyle |= 131072;
            }
            createParams.Style |= 67108864;
            createParams.ExStyle |= 128;
            return createParams;
        }
    }

    protected override void CreateHandle()
    {
        base.CreateHandle();
        // Once the handle exists it is detached from any parent window, then message 0x7 goes
        // straight to DefWndProc, bypassing this form's WndProc.
        Win32.SetParent(base.Handle, IntPtr.Zero);
        System.Windows.Forms.Message m = System.Windows.Forms.Message.Create(base.Handle, 0x7, IntPtr.Zero, IntPtr.Zero);
        DefWndProc(ref m);
    }

    protected override void OnPaint(PaintEventArgs e)
    {
        // Draws a ControlDarkDark rectangle on the client edge, a Window-colored one a pixel
        // inside it, and small ControlLight squares at the four corners.
        base.OnPaint(e);
        Rectangle clientRectangle = ClientRectangle;
        int left = clientRectangle.X;
        int top = clientRectangle.Y;
        int right = (left + clientRectangle.Width) - 1;
        int bottom = (top + clientRectangle.Height) - 1;
        Graphics graphics = e.Graphics;
        Pen pen = SystemPens.Window;
        graphics.DrawRectangle(pen, left + 1, top + 1, (right - left) - 2, (bottom - top) - 2);
        pen = SystemPens.ControlLight;
        graphics.DrawRectangle(pen, left, top, 1, 1);
        graphics.DrawRectangle(pen, right - 1, top, 1, 1);
        graphics.DrawRectangle(pen, left, bottom - 1, 1, 1);
        graphics.DrawRectangle(pen, right - 1, bottom - 1, 1, 1);
        pen = SystemPens.ControlDarkDark;
        graphics.DrawRectangle(pen, left, top, right - left, bottom - top);
    }

    protected override void OnVisibleChanged(EventArgs e)
    {
        base.OnVisibleChanged(e);
        // Hiding releases the owner's toggle. Showing lays out the element, sizes the form against
        // the header's screen bounds, fits the view inside the 2-pixel border, stretches the
        // element to the view's client width, then rebuilds the region and refreshes hover.
        if (!Visible)
        {
            owner.ReleaseToggle();
        }
        else
        {
            XView hostView = owner.HostControl as XView;
            Rectangle bounds = hostView.GetBounds(owner.HeaderElement);
            bounds = hostView.RectangleToScreen(bounds);
            int x = 0;
            int y = 0;
            int width = 0;
            int height = 0;
            Element element = view.Element;
            using (Graphics graphics = view.CreateGraphics())
            {
                // Layout must run before Width and Height are read, since those are the sizes
                // PositionForm grows by the border.
                element.Layout(graphics);
            }
            width = element.Width;
            height = element.Height;
            PositionForm(ref x, ref y, ref width, ref height, bounds);
            SetBounds(x, y, width, height);
            view.SetBounds(2, 2, width - 4, height - 4);
            view.Element.Width = view.ClientSize.Width;
            UpdateRegion();
            view.CheckHover();
        }
    }

    protected override void WndProc(ref Message m)
    {
        // Message 0x1f hides the popup and is still passed on. For 0x112, wParam 0xf060 is
        // forwarded to the host form and, like 0xf100, consumed with a zero result; 0xf030 is
        // dropped without the base. After the base runs, results for 0x21 and 0x84 are replaced
        // with 3 and 1.
        int msg = m.Msg;
        if (msg != 0x1f)
        {
            if (msg == 0x112)
            {
                int command = m.WParam.ToInt32();
                if ((command == 0xf060) || (command == 0xf100))
                {
                    if (command == 0xf060)
                    {
                        Form form = GetHostForm();
                        if (form != null)
                        {
                            Win32.SendMessage(form.Handle, m.Msg, m.WParam, IntPtr.Zero);
                        }
                    }
                    m.Result = IntPtr.Zero;
                    return;
                }
                if (command == 0xf030)
                {
                    return;
                }
            }
        }
        else
        {
            HideDropDown();
        }
        base.WndProc(ref m);
        switch (m.Msg)
        {
            case 0x21:
                m.Result = new IntPtr(3L);
                break;

            case 0x84:
                m.Result = new IntPtr(1L);
                break;
        }
    }

    protected override void OnDeactivate(EventArgs e)
    {
        base.OnDeactivate(e);
        // Hides the popup when another window takes activation, unless the newly active form is a
        // DropDownForm or the host form, or a hide is already under way.
        if (!SuppressDeactivate)
        {
            Form activeForm = Form.ActiveForm;
            Form hostForm = GetHostForm();
            if ((!(activeForm is DropDownForm) && (activeForm != hostForm)))
            {
                HideDropDown();
            }
        }
    }

    internal new void Show()
    {
        Form hostForm = GetHostForm();
        if (owner == null)
        {
            return;
        }
        if (owner.HostControl == null)
        {
            return;
        }
        // A topmost host form whose handle does not exist yet loses TopMost until HideCore gives
        // it back.
        if (hostForm != null)
        {
            if (activeDropDown != null)
            {
                activeDropDown.CloseFor(hostForm);
            }
            if (hostForm.TopMost && !hostForm.IsHandleCreated)
            {
                savedTopMostForm = hostForm;
                hostForm.TopMost = false;
            }
        }
        // Clears any DialogResult left from an earlier showing, since PreFilterMessage hides and
        // reactivates the popup whenever DialogResult is not None.
        DialogResult = DialogResult.None;
        WindowState = FormWindowState.Normal;
        C1.Win.Calendar.C1CalendarView calendarView = this.CalendarView;
        if (calendarView != null)
        {
            // The calendar's OnPopupShowing/OnPopupShown calls bracket making the list visible, and
            // OnPopupHiding/OnPopupHidden bracket hiding it in HideCore.
            calendarView.OnPopupShowing();
        }
        // Setting Visible runs OnVisibleChanged, which positions the form before ActivateDropDown
        // registers the filter and focuses the view.
        Visible = true;
        ActivateDropDown();
        TopMost = true;
        if (calendarView != null)
        {
            calendarView.OnPopupShown();
        }
    }

    /// <summary>
    /// Focuses the host form, hides, then sends the host form message 134 and focuses it again;
    /// used by F4, Alt+Up and Dispose.
    /// </summary>
    internal void DismissDropDown()
    {
        Form form = GetHostForm();
        if (form != null && form.CanFocus)
        {
            form.Focus();
        }
        bool wasSuppressed = SuppressDeactivate;
        SuppressDeactivate = true;
        HideCore();
        SuppressDeactivate = wasSuppressed;
        ActivateHostForm(true);
    }

    /// <summary>
    /// Hides without touching host focus or activation; HideDropDown performs the same steps.
    /// </summary>
    internal void HideQuietly()
    {
        bool wasSuppressed = SuppressDeactivate;
        SuppressDeactivate = true;
        HideCore();
        SuppressDeactivate = wasSuppressed;
    }

    private C1.Win.Calendar.C1CalendarView CalendarView
    {
        get
        {
            // The calendar is taken as the direct parent of the owner's host control; any other
            // parent, or a missing owner or host, gives null and the popup events are skipped.
            Control viewControl = owner?.HostControl?.Parent as Control;
            if (viewControl != null && viewControl is C1CalendarView)
                return (C1CalendarView)viewControl;
            return null;
        }
    }

    private void HideCore()
    {
        // The filter is removed only when this instance is the registered one, so hiding an older
        // popup leaves the current popup's filter in place.
        if (activeDropDown == this)
        {
            RemoveFilter();
        }
        C1.Win.Calendar.C1CalendarView calendarView = this.CalendarView;
        if (calendarView != null)
        {
            calendarView.OnPopupHiding();
        }
        Visible = false;
        if (savedTopMostForm != null && savedTopMostForm.IsHandleCreated)
        {
            savedTopMostForm.TopMost = true;
        }
        savedTopMostForm = null;
        if (calendarView != null)
        {
            calendarView.OnPopupHidden();
        }
    }

    internal void UpdateRegion()
    {
        // Clips the window to an outline with cut corners, one pixel at the top and two at the
        // bottom. For a 100 by 54 client the path runs (0,1), (1,0), (99,0), (100,1), (100,52),
        // (98,54), (2,54), (0,52). UpdateBounds first reads the size the window really has after
        // SetBounds.
        UpdateBounds();
        int width = base.ClientSize.Width;
        int height = base.ClientSize.Height;
        System.Drawing.Drawing2D.GraphicsPath graphicsPath = new System.Drawing.Drawing2D.GraphicsPath();
        graphicsPath.AddLines(new Point[]
        {
                new Point(0, 1),
                new Point(1, 0),
                new Point(width - 1, 0),
                new Point(width, 1),
                new Point(width, height - 2),
                new Point(width - 2, height),
                new Point(2, height),
                new Point(0, height - 2),
                new Point(0, 1)
        });
        base.Region = new System.Drawing.Region(graphicsPath);
        graphicsPath.Dispose();
    }

    internal void HideDropDown()
    {
        bool wasSuppressed = SuppressDeactivate;
        SuppressDeactivate = true;
        HideCore();
        SuppressDeactivate = wasSuppressed;
    }

    private void CloseFor(Form targetForm)
    {
        // Runs when focus or a click moves to the host form or another DropDownForm; hides this
        // popup and, if the target is a DropDownForm, calls ActivateDropDown on this instance,
        // registering it as the filter again.
        Form form = GetHostForm();
        if (form != null && form.CanFocus)
        {
            form.Focus();
        }
        bool wasSuppressed = SuppressDeactivate;
        SuppressDeactivate = true;
        HideCore();
        SuppressDeactivate = wasSuppressed;
        if (targetForm != null && targetForm is DropDownForm)
        {
            ActivateDropDown();
        }
    }

    private void ActivateDropDown()
    {
        // Registers the filter, raises this form, sends the host form message 134 without moving
        // focus to it, and puts focus in the view.
        AddFilter();
        BringToFront();
        ActivateHostForm(false);
        if (view.CanFocus)
        {
            view.Focus();
        }
    }

    private void ActivateHostForm(bool focus)
    {
        Form form = GetHostForm();
        if (form != null)
        {
            // Message 134 with wParam 1 goes out only when the host form is not already the active
            // form; focus moves only when focus is true, and forms with AllowTransparency are
            // repainted.
            if (Form.ActiveForm != form)
            {
                Win32.SendMessage(form.Handle, 134, (IntPtr)1, IntPtr.Zero);
            }
            if (focus && form.CanFocus)
            {
                form.Focus();
            }
            if (form.AllowTransparency)
            {
                form.Invalidate();
            }
        }
    }

    internal Form GetHostForm()
    {
        // Null when the owner has no host control; otherwise the form holding the host control,
        // which FindForm may also return as null.
        Control hostControl = owner.HostControl;
        if (hostControl == null)
        {
            return null;
        }
        return hostControl.FindForm();
    }

    private void AddFilter()
    {
        // Pairs with RemoveFilter; activeDropDown tracks the last instance added.
        System.Windows.Forms.Application.AddMessageFilter(this);
        activeDropDown = this;
    }

    private void RemoveFilter()
    {
        System.Windows.Forms.Application.RemoveMessageFilter(this);
        activeDropDown = null;
    }

    public bool PreFilterMessage(ref System.Windows.Forms.Message m)
    {
        // Returns false in every case, so messages still reach their targets. On 0xf it checks
        // whether focus has left this form; on the five mouse messages it hides the popup unless
        // the window belongs to this form, another popup or the host form, or its root window's
        // extended style has both bits 8 and 128 set.
        bool handled = false;
        if (m.Msg == 0xf)
        {
            IntPtr focus = Win32.GetFocus();
            if (!Win32.IsChild(base.Handle, focus))
            {
                CheckFocusTarget(focus);
            }
        }
        else if (m.Msg == 0x201 || m.Msg == 0x203 || m.Msg == 0x204 || m.Msg == 0xa1 || m.Msg == 0xa3)
        {
            handled = CheckFocusTarget(m.HWnd);
            if (!handled)
            {
                int exStyle = Win32.GetWindowLong(Win32.GetAncestor(m.HWnd, 2u), -20);
                if ((exStyle & 8) != 8 || (exStyle & 128) != 128)
                {
                    HideDropDown();
                    handled = true;
                }
            }
        }
        // A DialogResult other than None hides the form and then activates it again through
        // ActivateDropDown.
        if (!handled && base.DialogResult != DialogResult.None)
        {
            Form form = GetHostForm();
            if (form != null && form.CanFocus)
            {
                form.Focus();
            }
            bool wasSuppressed = SuppressDeactivate;
            SuppressDeactivate = true;
            HideCore();
            SuppressDeactivate = wasSuppressed;
            ActivateDropDown();
        }
        return false;
    }

    private bool CheckFocusTarget(IntPtr handle)
    {
        // Maps a handle to its managed control and form. Returns true for this form, another
        // DropDownForm or the host form, running CloseFor for the last two; a zero handle or a
        // window with no managed control returns false.
        bool belongs = false;
        if (handle != IntPtr.Zero)
        {
            Form form = null;
            System.Windows.Forms.Control control = System.Windows.Forms.Control.FromChildHandle(handle);
            if (control != null)
            {
                form = control.FindForm();
                if (form == this)
                {
                    belongs = true;
                }
                else if (form is DropDownForm || form == GetHostForm())
                {
                    if (form != this || control != this)
                    {
                        CloseFor(form);
                    }
                    belongs = true;
                }
            }
        }
        return belongs;
    }

    /// <summary>
    /// Picking an item in any way clears the owner's IsPopupOpen and passes the item's ChildIndex
    /// to SetSelectedIndex.
    /// </summary>
    internal class DropDownView : XView
    {
        private readonly DropDownForm dropDownForm;

        public DropDownView(DropDownForm form)
        {
            dropDownForm = form;
        }

        public void ApplyElement(ListItemElement item)
        {
            dropDownForm.Owner.IsPopupOpen = false;
            if (item != null)
            {
                dropDownForm.Owner.SetSelectedIndex(item.ChildIndex);
                CapturedElement = null;
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            // A release over a ButtonElement is left to the base; any other release clears
            // IsPopupOpen and, when a list item was captured, selects it and drops the capture
            // before the base runs.
            if (!(CapturedElement is ButtonElement))
            {
                dropDownForm.Owner.IsPopupOpen = false;
                ListItemElement item = CapturedElement as ListItemElement;
                if (item != null)
                {
                    dropDownForm.Owner.SetSelectedIndex(item.ChildIndex);
                    CapturedElement = null;
                }
            }
            base.OnMouseUp(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // Checks run after the base handler: Enter selects the hovered item, if any, while key
            // char 27 only clears IsPopupOpen; both are marked handled.
            base.OnKeyPress(e);
            if (!e.Handled)
            {
                if (e.KeyChar == '\r')
                {
                    dropDownForm.Owner.IsPopupOpen = false;
                    ListItemElement item = HoveredElement as ListItemElement;
                    if (item != null)
                    {
                        dropDownForm.Owner.SetSelectedIndex(item.ChildIndex);
                    }
                    e.Handled = true;
                }
                if (e.KeyChar == 27)
                {
                    dropDownForm.Owner.IsPopupOpen = false;
                    e.Handled = true;
                }
            }
        }

        protected override System.Windows.Forms.AccessibleObject CreateAccessibilityInstance()
        {
            return new C1.Framework.Accessibility.DropDownAccessibleObject(this);
        }
    }
}

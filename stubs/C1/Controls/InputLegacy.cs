// Stand-in for the legacy ComponentOne input controls (C1.Win.C1Input): C1Button, C1TextBox and C1ComboBox
// derive from the new-name controls in Input.cs; C1NumericEdit and C1DateEdit are C1TextBoxes with a typed
// Value (decimal / DateTime, empty = DBNull) and a drop-down (calendar for dates); C1CheckBox, C1PictureBox on
// the WinForms controls. Written from how the parts use them.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
    /// <summary>
    /// Gives the legacy C1Input names WinForms-based imitations: text-box editors with an optional
    /// drop-down hosted in a ToolStripDropDown, and a check box whose Value maps DBNull to the
    /// indeterminate state.
    /// </summary>
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Silver, Office2007Black, Office2010Blue, Office2010Silver, Office2010Black, Windows7, Control }
    [Flags]
    public enum DropDownControlButtonFlags { None = 0, UpDown = 1, DropDown = 2, Modal = 4, Custom = 8, All = 15 }
    public enum DayNameLengthEnum { Default, Short, Shortest, Full, FirstLetter }

    public class C1Button : C1.Win.Input.C1Button { }
    public class C1TextBox : C1.Win.Input.C1TextBox { }
    public class C1ComboBox : C1.Win.Input.C1ComboBox { }

    public class C1PictureBox : PictureBox { }

    public class C1CheckBox : CheckBox, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public C1CheckBox() { CheckedChanged += (s, e) => ValueChanged?.Invoke(this, e); }
        /// <summary>The check state as a Boolean value (DBNull when indeterminate).</summary>
        [Bindable(true)]
        public object Value
        {
            get => CheckState == CheckState.Indeterminate ? (object)DBNull.Value : Checked;
            set
            {
                if (value == null || value is DBNull) CheckState = ThreeState ? CheckState.Indeterminate : CheckState.Unchecked;
                else Checked = Convert.ToBoolean(value, CultureInfo.CurrentCulture);
            }
        }
        public event EventHandler ValueChanged;
        public BorderStyle BorderStyle { get; set; }
        /// <summary>
        /// VisualStyle, VisualStyleBaseStyle and BorderStyle are only stored in this stub and
        /// change nothing on screen, whereas in the ComponentOne control VisualStyle sets the drawn
        /// theme.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }
        public bool VisualStyleBaseStyle { get; set; }
    }

    /// <summary>Settings of a drop-down calculator/calendar.</summary>
    public class DropDownSettings
    {
        public string DisplayFormat { get; set; }
        public object DayNameLength { get; set; }
        public Font Font { get; set; }
        public object VisualStyle { get; set; }
        public bool VisualStyleBaseStyle { get; set; }
    }

    /// <summary>A text box with a drop-down button (shown when VisibleButtons has DropDown).</summary>
    public abstract class C1DropDownTextBox : C1TextBox
    {
        readonly Button button;
        DropDownControlButtonFlags visibleButtons = DropDownControlButtonFlags.DropDown;

        protected C1DropDownTextBox()
        {
            button = new Button { Dock = DockStyle.Right, Width = 18, Text = "▾", FlatStyle = FlatStyle.Flat, TabStop = false, Cursor = Cursors.Default };
            button.FlatAppearance.BorderSize = 0;
            button.Click += (s, e) => { if (!ReadOnly && Enabled) OpenDropDown(); };
            Controls.Add(button);
            button.Visible = HasDropDown;
        }

        protected virtual bool HasDropDown => true;
        public DropDownControlButtonFlags VisibleButtons
        {
            get => visibleButtons;
            set { visibleButtons = value; button.Visible = HasDropDown && (value & DropDownControlButtonFlags.DropDown) != 0; }
        }
        public DropDownSettings Calendar { get; } = new DropDownSettings();
        public DropDownSettings Calculator { get; } = new DropDownSettings();

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down)) { e.Handled = true; if (!ReadOnly) OpenDropDown(); return; }
            base.OnKeyDown(e);
        }

        protected abstract void OpenDropDown();

        protected void ShowDropDown(Control content)
        {
            var host = new ToolStripControlHost(content) { AutoSize = false, Size = content.Size, Margin = Padding.Empty, Padding = Padding.Empty };
            var dd = new ToolStripDropDown { Padding = Padding.Empty };
            dd.Items.Add(host);
            content.Tag = dd;
            dd.Show(this, new Point(0, Height));
        }
    }

    /// <summary>Date editor: Value is a DateTime (DBNull when empty), shown with DisplayFormat, picked from a calendar.</summary>
    public class C1DateEdit : C1DropDownTextBox
    {
        public C1DateEdit() { DataType = typeof(DateTime); EmptyAsNull = true; DisplayFormat.FormatType = FormatTypeEnum.ShortDate; EditFormat.FormatType = FormatTypeEnum.ShortDate; }
        public bool HasValue => Value is DateTime;
        public DateTime MinDate { get; set; } = DateTime.MinValue;
        public DateTime MaxDate { get; set; } = DateTime.MaxValue;
        public void Clear() { Value = DBNull.Value; }
        protected override void OpenDropDown()
        {
            var cal = new MonthCalendar { MaxSelectionCount = 1 };
            if (Calendar.Font != null) cal.Font = Calendar.Font;
            if (Value is DateTime d) { cal.SetDate(d); }
            cal.DateSelected += (s, e) => { Value = e.Start.Date; (cal.Tag as ToolStripDropDown)?.Close(); Focus(); };
            ShowDropDown(cal);
        }
        public new object Value
        {
            get => base.Value;
            set
            {
                if (value is string s && s.Length == 0) value = DBNull.Value;
                base.Value = value;
            }
        }
    }

    /// <summary>Numeric editor: Value is a decimal (or DataType), DBNull when empty and EmptyAsNull.</summary>
    public class C1NumericEdit : C1DropDownTextBox
    {
        /// <summary>
        /// This stub never shows up-down or calculator buttons (HasDropDown is false and
        /// OpenDropDown is empty), whereas the ComponentOne numeric editor can show them through
        /// VisibleButtons.
        /// </summary>
        public C1NumericEdit() { DataType = typeof(decimal); TextAlign = HorizontalAlignment.Right; VisibleButtons = DropDownControlButtonFlags.None; }
        protected override bool HasDropDown => false;
        protected override void OpenDropDown() { }
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            var nf = CultureInfo.CurrentCulture.NumberFormat;
            if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && e.KeyChar != '-' && e.KeyChar.ToString() != nf.NumberDecimalSeparator
                && e.KeyChar.ToString() != nf.NumberGroupSeparator && e.KeyChar != '.' && e.KeyChar != ',') e.Handled = true;
            base.OnKeyPress(e);
        }
        protected override void OnKeyUp(KeyEventArgs e) { base.OnKeyUp(e); }
        protected internal override object ParseValue(string text)
        {
            var v = base.ParseValue(text);
            if (v is DBNull && !EmptyAsNull && string.IsNullOrEmpty(text)) return Convert.ChangeType(0, Nullable.GetUnderlyingType(DataType) ?? DataType, CultureInfo.CurrentCulture);
            return v;
        }
    }
}

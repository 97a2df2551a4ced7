// Stand-in for the ComponentOne input controls, new names (C1.Win.Input: C1Button, C1TextBox, C1ComboBox)
// and legacy names (C1.Win.C1Input, in InputLegacy.cs, derived from these). Written from how the parts use
// them, on the WinForms Button, TextBox and ComboBox. C1.Framework.XViewLight is the base that the new
// C1Button is cast to by 024's designers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using C1.Win.C1Input;

namespace C1.Framework
{
    /// <summary>Base of the new-generation C1Button (a plain WinForms button here).</summary>
    public class XViewLight : Button { }
}

namespace C1.Win.Input
{
    public enum InitialSelection { Default, None, All, SelectAll, FirstLetter, Replace, CaretAtStart, CaretAtEnd }
    public enum DropDownStyle { Default, DropDownList }
    [Flags]
    public enum PreValidationInheritProperties
    {
        None = 0, InheritFromRule = 1, InheritToolTipText = 2, InheritOtherValidationProperties = 4, InheritCustomValidationProperties = 8,
        All = 15
    }

    public class C1Button : C1.Framework.XViewLight, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public C1Button() { UseVisualStyleBackColor = true; }
        /// <summary>
        /// VisualStyle and VisualStyleBaseStyle are only stored and change nothing on screen.
        /// ComponentOne applies the chosen visual style's colors to the control.
        /// </summary>
        public object VisualStyle { get; set; }
        public bool VisualStyleBaseStyle { get; set; }
    }

    /// <summary>Text box holding a typed Value (DataType) shown with a display format and bound through
    /// DataSource/DataMember to the Value.</summary>
    public class C1TextBox : TextBox, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        object dataSource; string dataMember = "";
        Type dataType = typeof(string);
        bool settingText;
        Color? defaultBack;

        public C1TextBox()
        {
            DisplayFormat = new FormatInfo(this);
            EditFormat = new FormatInfo(this);
            Styles = new InputStyles(this);
        }

        public object VisualStyle { get; set; }
        public bool VisualStyleBaseStyle { get; set; }
        public FormatInfo DisplayFormat { get; }
        public FormatInfo EditFormat { get; }
        public InputStyles Styles { get; }
        /// <summary>
        /// ErrorInfo and PreValidation are only stored, so no error message, beep or focus hold
        /// ever happens. Text that does not parse as DataType simply reads as DBNull through
        /// ParseValue. In ComponentOne these settings drive validation of the typed value.
        /// </summary>
        public ErrorInfoSettings ErrorInfo { get; } = new ErrorInfoSettings();
        public PreValidationSettings PreValidation { get; } = new PreValidationSettings();
        public string ToolTip { get; set; }
        public object Label { get; set; }
        public bool EmptyAsNull { get; set; }
        public string NullText { get; set; } = "";
        public bool ShowContextMenu { get; set; } = true;
        public InitialSelection InitialSelection { get; set; }
        public int GapHeight { get; set; }
        public Padding ImagePadding { get; set; }
        public bool AllowSpinLoop { get; set; }
        public bool WrapDateTimeFields { get; set; }
        public object CustomFormat { get => DisplayFormat.CustomFormat; set { DisplayFormat.CustomFormat = Convert.ToString(value); EditFormat.CustomFormat = Convert.ToString(value); } }
        public object FormatType
        {
            get => DisplayFormat.FormatType;
            set { var f = (FormatTypeEnum)Convert.ToInt32(value); DisplayFormat.FormatType = f; EditFormat.FormatType = f; }
        }

        public Type DataType
        {
            get => dataType;
            set { dataType = value ?? typeof(string); }
        }

        /// <summary>The text read as DataType; DBNull (or null when EmptyAsNull is off and the type is string) when empty.</summary>
        [Bindable(true)]
        public virtual object Value
        {
            get => ParseValue(Text);
            set
            {
                settingText = true;
                try { Text = FormatValue(value); }
                finally { settingText = false; }
                OnValueChanged(EventArgs.Empty);
            }
        }

        public bool IsValueNull => Value == null || Value is DBNull;
        public event EventHandler ValueChanged;
        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (!settingText) OnValueChanged(e);
        }

        protected internal virtual object ParseValue(string text)
        {
            var t = Nullable.GetUnderlyingType(dataType) ?? dataType;
            if (string.IsNullOrEmpty(text) || text == NullText)
                return t == typeof(string) && !EmptyAsNull ? (object)(text ?? "") : DBNull.Value;
            if (t == typeof(string)) return text;
            if (t == typeof(DateTime))
            {
                if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)) return d;
                return DBNull.Value;
            }
            try
            {
                if (t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(byte))
                {
                    var s = text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Replace("%", "").Trim();
                    var dec = decimal.Parse(s, NumberStyles.Any, CultureInfo.CurrentCulture);
                    return Convert.ChangeType(dec, t, CultureInfo.CurrentCulture);
                }
                return Convert.ChangeType(text, t, CultureInfo.CurrentCulture);
            }
            catch (Exception) { return DBNull.Value; }
        }

        protected internal virtual string FormatValue(object value)
        {
            if (value == null || value is DBNull) return NullText ?? "";
            var fmt = (Focused ? EditFormat : DisplayFormat).DotNetFormat ?? DisplayFormat.DotNetFormat;
            if (value is IFormattable f && !string.IsNullOrEmpty(fmt)) return f.ToString(fmt, CultureInfo.CurrentCulture);
            return Convert.ToString(value, CultureInfo.CurrentCulture);
        }

        /// <summary>Data source whose DataMember field is bound to Value.</summary>
        public object DataSource { get => dataSource; set { dataSource = value; Rebind(); } }
        public string DataMember { get => dataMember; set { dataMember = value ?? ""; Rebind(); } }

        void Rebind()
        {
            foreach (Binding b in new ArrayList(DataBindings)) if (b.PropertyName == "Value") DataBindings.Remove(b);
            if (dataSource == null || string.IsNullOrEmpty(dataMember)) return;
            // A member the source lacks is refused before binding, as .NET does: Mono's refused binding stays on the box and fails its validation.
            if (dataMember.IndexOf('.') < 0 && ListBindingHelper.GetListItemProperties(dataSource).Find(dataMember, true) == null)
                throw new ArgumentException("Cannot bind to the property or column " + dataMember + " on the DataSource.");
            var b2 = new Binding("Value", dataSource, dataMember, true, DataSourceUpdateMode.OnValidation);
            DataBindings.Add(b2);
            try
            {
                var p = ListBindingHelper.GetListItemProperties(dataSource).Find(dataMember.Substring(dataMember.LastIndexOf('.') + 1), true);
                if (p != null && p.PropertyType != typeof(object)) DataType = p.PropertyType;
            }
            catch { }
        }

        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            if (Styles.focusedBack.HasValue) { defaultBack = BackColor; BackColor = Styles.focusedBack.Value; }
            if (InitialSelection == InitialSelection.All || InitialSelection == InitialSelection.SelectAll) BeginInvoke((Action)SelectAll);
        }

        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            if (Styles.focusedBack.HasValue) BackColor = Styles.defaultBack ?? defaultBack ?? SystemColors.Window;
            var v = Value;
            if (!(v is string) && !(v is DBNull) && v != null) { settingText = true; try { Text = FormatValue(v); } finally { settingText = false; } }
        }

        public class InputStyles
        {
            readonly C1TextBox owner;
            internal Color? focusedBack, defaultBack;
            internal InputStyles(C1TextBox o) { owner = o; Default = new InputStyle(c => { defaultBack = c; owner.BackColor = c; }); Focused = new InputStyle(c => focusedBack = c); }
            public InputStyle Default { get; }
            public InputStyle Focused { get; }
        }

        public class InputStyle
        {
            readonly Action<Color> setBack; Color back;
            internal InputStyle(Action<Color> s) { setBack = s; }
            public Color BackColor { get => back; set { back = value; setBack(value); } }
            public Color ForeColor { get; set; }
            public Font Font { get; set; }
        }

        public class ErrorInfoSettings
        {
            public bool ShowErrorMessage { get; set; } = true;
            public string ErrorMessage { get; set; }
            public bool BeepOnError { get; set; }
            public bool CanLoseFocus { get; set; }
        }

        public class PreValidationSettings
        {
            public string ErrorMessage { get; set; }
            public PreValidationInheritProperties Inherit { get; set; }
        }
    }

    /// <summary>An item of a C1ComboBox as SelectedItem gives it: its text (which can be renamed) and value.</summary>
    public class ComboBoxItem
    {
        readonly C1ComboBox owner; readonly object item;
        internal ComboBoxItem(C1ComboBox o, object i) { owner = o; item = i; }
        public object Item => item;
        public object Value => owner.ValueOf(item);
        public string DisplayText { get => owner.GetItemText(item); set => owner.Rename(item, value); }
        public override string ToString() => DisplayText;
    }

    /// <summary>Combo box whose items come from ItemsDataSource (ItemsDisplayMember/ItemsValueMember) and whose
    /// Value can be bound through DataSource/DataMember.</summary>
    public class C1ComboBox : ComboBox, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        object dataSource; string dataMember = "";
        readonly Dictionary<object, string> renamed = new Dictionary<object, string>();

        public C1ComboBox()
        {
            Format += (s, e) => { if (e.ListItem != null && renamed.TryGetValue(e.ListItem, out var t)) e.Value = t; };
        }

        public object ItemsDataSource { get => base.DataSource; set => base.DataSource = value; }
        public string ItemsDisplayMember { get => base.DisplayMember; set => base.DisplayMember = value; }
        public string ItemsValueMember { get => base.ValueMember; set => base.ValueMember = value; }

        public new C1.Win.Input.DropDownStyle DropDownStyle
        {
            get => base.DropDownStyle == ComboBoxStyle.DropDownList ? C1.Win.Input.DropDownStyle.DropDownList : C1.Win.Input.DropDownStyle.Default;
            set => base.DropDownStyle = value == C1.Win.Input.DropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
        }

        public InitialSelection InitialSelection { get; set; }
        public bool ReadOnly { get; set; }
        public bool AllowSpinLoop { get; set; }
        public int GapHeight { get; set; }
        public Padding ImagePadding { get; set; }
        public BorderStyle BorderStyle { get; set; }
        public object VisualStyle { get; set; }
        public bool VisualStyleBaseStyle { get; set; }
        public int DataSourceIndex { get => SelectedIndex; set => SelectedIndex = value; }

        /// <summary>The selected item's value (ItemsValueMember), or the text when there is no value member.</summary>
        [Bindable(true)]
        public object Value
        {
            get => string.IsNullOrEmpty(ValueMember) ? (object)Text : SelectedValue;
            set { if (string.IsNullOrEmpty(ValueMember)) Text = Convert.ToString(value); else SelectedValue = value; }
        }
        public event EventHandler ValueChanged;

        /// <summary>Selects the item whose value equals the one given (compared as text when the types differ).</summary>
        public new object SelectedValue
        {
            get => base.SelectedValue;
            set
            {
                if (value == null || value is DBNull) { SelectedIndex = -1; return; }
                if (string.IsNullOrEmpty(ValueMember)) { base.SelectedValue = value; return; }
                for (int i = 0; i < Items.Count; i++)
                {
                    var v = ValueOf(Items[i]);
                    if (Equals(v, value) || string.Equals(Convert.ToString(v, CultureInfo.InvariantCulture), Convert.ToString(value, CultureInfo.InvariantCulture), StringComparison.Ordinal))
                    { SelectedIndex = i; return; }
                }
                SelectedIndex = -1;
            }
        }

        public new ComboBoxItem SelectedItem
        {
            get => SelectedIndex < 0 ? null : new ComboBoxItem(this, Items[SelectedIndex]);
            set => base.SelectedItem = value?.Item;
        }

        internal object ValueOf(object item) => FilterItemOnProperty(item, ValueMember);
        internal void Rename(object item, string text) { renamed[item] = text; RefreshItems(); }

        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); ValueChanged?.Invoke(this, e); }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); if (string.IsNullOrEmpty(ValueMember)) ValueChanged?.Invoke(this, e); }

        public new object DataSource { get => dataSource; set { dataSource = value; Rebind(); } }
        public string DataMember { get => dataMember; set { dataMember = value ?? ""; Rebind(); } }
        void Rebind()
        {
            foreach (Binding b in new ArrayList(DataBindings)) if (b.PropertyName == "Value") DataBindings.Remove(b);
            if (dataSource != null && !string.IsNullOrEmpty(dataMember)) DataBindings.Add(new Binding("Value", dataSource, dataMember, true));
        }

        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            if (base.DropDownStyle != ComboBoxStyle.DropDownList && (InitialSelection == InitialSelection.All || InitialSelection == InitialSelection.SelectAll)) BeginInvoke((Action)SelectAll);
        }
        // ReadOnly locks the text; a DropDownList (the lookup combos, all ReadOnly) keeps its list to choose from. F4 opens it as on Windows (Mono's ComboBox ignores F4).
        bool Locked => ReadOnly && base.DropDownStyle != ComboBoxStyle.DropDownList;
        protected override void OnKeyDown(KeyEventArgs e) { if (Locked && e.KeyCode != Keys.Tab) { e.Handled = true; e.SuppressKeyPress = true; return; } if (e.KeyCode == Keys.F4 && !e.Alt) { DroppedDown = !DroppedDown; e.Handled = true; return; } base.OnKeyDown(e); }
        protected override void OnKeyPress(KeyPressEventArgs e) { if (Locked) { e.Handled = true; return; } base.OnKeyPress(e); }
        protected override void WndProc(ref Message m)
        {
            if (Locked && (m.Msg == 0x201 || m.Msg == 0x203)) { Focus(); return; } // mouse down/double click: no drop-down
            base.WndProc(ref m);
        }
    }
}

namespace C1.Win.C1Input
{
    public enum FormatTypeEnum
    {
        DefaultFormat, UseEvent, CustomFormat, GeneralNumber, Currency, FixedPoint, StandardNumber, Percent, Scientific, Integer,
        Hexadecimal, YesNo, TrueFalse, OnOff, GeneralDate, LongDate, MediumDate, ShortDate = 18, LongTime, MediumTime, ShortTime,
        DateShortTime, DateLongPattern
    }

    [Flags]
    public enum FormatInfoInheritFlags
    {
        None = 0, FormatType = 1, CustomFormat = 2, NullText = 4, EmptyAsNull = 8, TrimStart = 16, TrimEnd = 32, CalendarType = 64, All = 127
    }

    /// <summary>How a value is turned into text: a format type or a custom .NET format string.</summary>
    public class FormatInfo
    {
        readonly Control owner;
        FormatTypeEnum formatType; string customFormat;
        internal FormatInfo(Control o) { owner = o; }
        public FormatTypeEnum FormatType { get => formatType; set { formatType = value; owner?.Invalidate(); } }
        public string CustomFormat { get => customFormat; set { customFormat = value; if (!string.IsNullOrEmpty(value) && formatType == FormatTypeEnum.DefaultFormat) formatType = FormatTypeEnum.CustomFormat; } }
        /// <summary>
        /// Inherit, NullText, EmptyAsNull, TrimStart and TrimEnd are only stored on the format.
        /// Formatting and parsing always use the owning box's NullText and EmptyAsNull, with no
        /// trimming, whatever Inherit holds. In ComponentOne, a format whose Inherit flag is
        /// cleared uses its own value.
        /// </summary>
        public FormatInfoInheritFlags Inherit { get; set; } = FormatInfoInheritFlags.All;
        public string NullText { get; set; }
        public bool EmptyAsNull { get; set; }
        public bool TrimStart { get; set; }
        public bool TrimEnd { get; set; }
        internal string DotNetFormat
        {
            get
            {
                switch (formatType)
                {
                    case FormatTypeEnum.CustomFormat: return customFormat;
                    case FormatTypeEnum.Currency: return "C";
                    case FormatTypeEnum.FixedPoint: return "F2";
                    case FormatTypeEnum.StandardNumber: return "N2";
                    case FormatTypeEnum.Percent: return "P";
                    case FormatTypeEnum.Scientific: return "E";
                    case FormatTypeEnum.Integer: return "0";
                    case FormatTypeEnum.Hexadecimal: return "X";
                    case FormatTypeEnum.GeneralDate: return "G";
                    case FormatTypeEnum.LongDate: case FormatTypeEnum.DateLongPattern: return "D";
                    case FormatTypeEnum.MediumDate: return "dd-MMM-yy";
                    case FormatTypeEnum.ShortDate: return "d";
                    case FormatTypeEnum.LongTime: return "T";
                    case FormatTypeEnum.MediumTime: return "hh:mm tt";
                    case FormatTypeEnum.ShortTime: return "t";
                    case FormatTypeEnum.DateShortTime: return "g";
                    // YesNo, TrueFalse, OnOff, GeneralNumber and UseEvent land here. They use the
                    // custom format if one is set, else null, so FormatValue falls back to a plain
                    // culture ToString: a true boolean shows as True, not Yes or On as
                    // ComponentOne's format types give.
                    default: return string.IsNullOrEmpty(customFormat) ? null : customFormat;
                }
            }
        }
    }

}

// Stand-in for the ComponentOne C1.Win.Input base editor layer that C1.Win.Calendar.C1DateEdit
// builds on: a drop-down editor control made of a text editor (a TextBox that keeps a typed
// Value and parses the text into it), up/down and drop-down buttons, and a drop-down form.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.Input.Base;
using C1.Win.Input.Base.Editors;
using C1.Win.Input.Base.Views;
using C1.Win.Themes;

namespace C1.Win.Input
{
    /// <summary>How a value is formatted for display. Names of both families are kept; equal values are the same format.</summary>
    public enum FormatType
    {
        General = 0,
        GeneralL,
        Custom,
        CustomFormat = Custom,
        UseEvent,
        DateShortA,
        DateShortB,
        ShortDate = DateShortB,
        DateLong,
        LongDate = DateLong,
        TimeShortA,
        TimeShortB,
        ShortTime = TimeShortB,
        TimeLong,
        LongTime = TimeLong,
        DateTimeLongA,
        DateTimeLongB,
        DayMonth,
        YearMonth,
        DayTimeRFC1123,
        DayTimeRFC = DayTimeRFC1123,
        SortableDateTime,
        UniversalSortable,
        UniversalTime,
        GeneralNumber,
        Currency,
        FixedPoint,
        StandardNumber,
        Percent,
        Scientific,
    }

    /// <summary>Date parsing options.</summary>
    [Flags]
    public enum DateTimeStyles
    {
        None = 0,
        AllowLeadingWhite = 1,
        AllowTrailingWhite = 2,
        AllowInnerWhite = 4,
        AllowWhiteSpaces = 7,
        NoCurrentDateDefault = 8,
        /// <summary>An invalid date becomes DateTime.MinValue instead of today.</summary>
        AllowNotNullValue = 16,
    }

    /// <summary>Why a text could not become a value.</summary>
    public enum ErrorReason { None, Parsing, PreValidation, PostValidation, DataType }

    public class UpDownButtonClickEventArgs : EventArgs
    {
        public UpDownButtonClickEventArgs(int delta) { Delta = delta; }
        public int Delta { get; }
        public bool Handled { get; set; }
    }
    public delegate void UpDownButtonClickEventHandler(object sender, UpDownButtonClickEventArgs e);

    /// <summary>An editor that exposes its style set.</summary>
    public interface IInputEditor
    {
        BaseStyle GetStyles();
    }

    /// <summary>An editor that can be embedded in a grid cell.</summary>
    public interface IEmbeddedEditor
    {
        void Initialize(object value, IDictionary attrs);
    }

    /// <summary>Parse settings.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ParseInfo
    {
        public DateTimeStyles DateTimeStyle { get; set; } = DateTimeStyles.None;
    }

    /// <summary>A check of the typed text before it is parsed.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class PreValidation
    {
        public string ErrorMessage { get; set; } = "";
        /// <summary>Regular expression the text must match (none by default).</summary>
        public string Pattern { get; set; }

        public bool Validate(string text, Validation.ErrorInfo info)
        {
            if (string.IsNullOrEmpty(Pattern)) return true;
            bool ok = System.Text.RegularExpressions.Regex.IsMatch(text ?? "", Pattern);
            if (!ok && info != null) info.ErrorMessage = ErrorMessage;
            return ok;
        }
    }

    /// <summary>The base drop-down editor: a view with a text editor and buttons, a typed Value and a drop-down.</summary>
    public class C1DropDownEditorBase : C1DropDownControlBase, ISupportInitialize
    {
        private DropDownEditorViewBase _view;
        private InputTextEditor _editor;
        private FormatType _formatType = FormatType.General;
        private string _customFormat = "";
        private CultureInfo _culture = CultureInfo.CurrentCulture;
        private Type _dataType = typeof(string);

        public C1DropDownEditorBase(BaseThemeProvider themeProvider)
        {
            ThemeProvider = themeProvider;
            if (themeProvider != null && themeProvider.Control == null) themeProvider.Control = this;
        }

        [Browsable(false)]
        public BaseThemeProvider ThemeProvider { get; }

        public ParseInfo ParseInfo { get; } = new ParseInfo();
        public PreValidation PreValidation { get; } = new PreValidation();

        /// <summary>Builds the editor from its view: the text editor and the buttons.</summary>
        protected void InitilizeView(DropDownEditorViewBase view)
        {
            _view = view;
            view.Attach(this);
            _editor = view.GetTextBox() as InputTextEditor;
            if (_editor != null)
            {
                _editor.Owner = this;
                _editor.DataType = _dataType;
                _editor.ValueChanged += (s, e) => OnValueChanged(e);
                _editor.TextChanged += (s, e) => base.OnTextChanged(e);
            }
        }

        internal InputTextEditor Editor => _editor;

        public event EventHandler ValueChanged;
        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        /// <summary>Between BeginInit and EndInit (designer code) the text is not reformatted.</summary>
        public void BeginInit() { if (_editor != null) _editor.SetInitialization(true); }
        public void EndInit()
        {
            if (_editor == null) return;
            _editor.SetInitialization(false);
            _editor.UpdateText();
        }

        /// <summary>The value: a value of DataType, or DBNull when empty.</summary>
        [Bindable(true)]
        [DefaultValue(null)]
        public object Value
        {
            get => _editor != null ? _editor.Value : DBNull.Value;
            set { if (_editor != null) _editor.Value = value ?? DBNull.Value; }
        }

        public override string Text
        {
            get => _editor != null ? _editor.Text : base.Text;
            set { if (_editor != null) _editor.Text = value; else base.Text = value; }
        }

        public virtual Type DataType
        {
            get => _dataType;
            set
            {
                if (_dataType == value) return;
                _dataType = value;
                if (_editor != null) _editor.DataType = value;
                OnDataTypeChanged(EventArgs.Empty);
            }
        }
        protected virtual void OnDataTypeChanged(EventArgs e) { }

        public virtual FormatType FormatType
        {
            get => _formatType;
            set { _formatType = value; _editor?.UpdateText(); }
        }

        [DefaultValue("")]
        public string CustomFormat
        {
            get => _customFormat;
            set { _customFormat = value ?? ""; _editor?.UpdateText(); }
        }

        public virtual CultureInfo CultureInfo
        {
            get => _culture;
            set { _culture = value ?? CultureInfo.CurrentCulture; if (_editor != null) _editor.CultureInfo = _culture; }
        }

        /// <summary>True when the current text parses into a value.</summary>
        public bool IsValueValid() => _editor == null || _editor.IsTextValid();

        public override bool Focused => base.Focused || (_editor != null && _editor.Focused);

        protected virtual void OnUpDownButtonClick(UpDownButtonClickEventArgs e) => UpDownButtonClick?.Invoke(this, e);
        public event UpDownButtonClickEventHandler UpDownButtonClick;
        internal void RaiseUpDown(int delta) => OnUpDownButtonClick(new UpDownButtonClickEventArgs(delta));

        /// <summary>Applies the current styles to the view.</summary>
        protected virtual void ApplyStyle()
        {
            if (_view != null && ThemeProvider != null) _view.ApplyStyle(ThemeProvider.CurrentTheme);
        }

        /// <summary>Sets up the control as a grid cell editor.</summary>
        public virtual void Initialize(object value, IDictionary attrs)
        {
            ApplyStyle();
            Value = value;
        }

        public virtual void ThemeChanged(object newTheme)
        {
            ThemeProvider?.ApplyTheme(newTheme);
            ApplyStyle();
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            _editor?.Focus();
        }
    }
}

namespace C1.Win.Input.Validation
{
    /// <summary>What went wrong when a text was checked or parsed.</summary>
    public class ErrorInfo
    {
        public string ErrorMessage { get; set; } = "";
        public bool ShowErrorMessage { get; set; } = true;
    }
}

namespace C1.Win.Input.Base
{
    /// <summary>A form shown under a drop-down control.</summary>
    public interface IDropDownForm
    {
        /// <summary>The content shown (a Control).</summary>
        object Control { get; set; }
        void ShowDropDown(Rectangle ownerScreenBounds);
        void CloseDropDown();
        bool Visible { get; }
        void ApplyStyle(BaseStyle style, int state);
        void OwnerDropDownClosed();
    }

    /// <summary>The base drop-down control: owns DroppedDown and the drop-down form.</summary>
    public class C1DropDownControlBase : UserControl
    {
        private IDropDownForm _form;
        private bool _droppedDown;
        private int _dropDownWidth = -1;

        public C1DropDownControlBase()
        {
            SetStyle(ControlStyles.Selectable, true);
        }

        public DropDownStyle DropDownStyle { get; set; } = DropDownStyle.Default;

        public int DropDownWidth
        {
            get => _dropDownWidth;
            set => _dropDownWidth = value;
        }
        protected virtual bool ShouldSerializeDropDownWidth() => _dropDownWidth != -1;
        protected virtual void ResetDropDownWidth() => _dropDownWidth = -1;

        public event CancelEventHandler DropDownOpening;
        public event EventHandler DropDownOpened;
        public event EventHandler DropDownClosed;

        protected virtual void OnDropDownOpening(CancelEventArgs e) => DropDownOpening?.Invoke(this, e);
        protected virtual void OnDropDownOpened(EventArgs e) => DropDownOpened?.Invoke(this, e);
        protected virtual void OnDropDownClosed(EventArgs e) => DropDownClosed?.Invoke(this, e);

        /// <summary>Creates the form shown when the control drops down (none by default).</summary>
        protected virtual IDropDownForm CreateDropDownForm() => null;

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool DroppedDown
        {
            get => _droppedDown;
            set
            {
                if (value == _droppedDown) return;
                if (value)
                {
                    var e = new CancelEventArgs();
                    OnDropDownOpening(e);
                    if (e.Cancel) return;
                    if (_form == null) _form = CreateDropDownForm();
                    if (_form == null) return;
                    _droppedDown = true;
                    _form.ShowDropDown(RectangleToScreen(ClientRectangle));
                    OnDropDownOpened(EventArgs.Empty);
                }
                else
                {
                    _droppedDown = false;
                    _form?.CloseDropDown();
                    _form?.OwnerDropDownClosed();
                    OnDropDownClosed(EventArgs.Empty);
                }
            }
        }

        internal void NotifyFormClosed()
        {
            if (!_droppedDown) return;
            _droppedDown = false;
            _form?.OwnerDropDownClosed();
            OnDropDownClosed(EventArgs.Empty);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && _form is IDisposable d) { d.Dispose(); _form = null; }
            base.Dispose(disposing);
        }
    }

    /// <summary>The borderless form that shows the drop-down content under its owner.</summary>
    public class DropDownForm : Form, IDropDownForm
    {
        private Control _control;

        public DropDownForm(C1DropDownControlBase owner)
        {
            OwnerControl = owner;
            FormBorderStyle = FormBorderStyle.None;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.Manual;
            KeyPreview = true;
        }

        public C1DropDownControlBase OwnerControl { get; }

        /// <summary>The content shown in the form: a Control (typed object so callers may pass it through an interface).</summary>
        public object Control
        {
            get => _control;
            set
            {
                if (_control != null) Controls.Remove(_control);
                _control = (Control)value;
                if (_control != null) { _control.Location = Point.Empty; Controls.Add(_control); }
            }
        }

        public void ShowDropDown(Rectangle ownerScreenBounds)
        {
            var size = _control?.Size ?? new Size(ownerScreenBounds.Width, 100);
            if (OwnerControl.DropDownWidth > 0) size.Width = OwnerControl.DropDownWidth;
            ClientSize = size;
            Location = new Point(ownerScreenBounds.Left, ownerScreenBounds.Bottom);
            Show(OwnerControl.FindForm());
        }

        public void CloseDropDown() { if (Visible) Hide(); }

        void IDropDownForm.OwnerDropDownClosed() => OnOwnerDropDownClosed();

        /// <summary>Called after the owner closed its drop-down.</summary>
        protected virtual void OnOwnerDropDownClosed() { }

        public virtual void ApplyStyle(BaseStyle style, int state) { }

        protected override void OnDeactivate(EventArgs e)
        {
            base.OnDeactivate(e);
            if (Visible) { Hide(); OwnerControl.NotifyFormClosed(); }
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.KeyCode == Keys.Escape) { Hide(); OwnerControl.NotifyFormClosed(); e.Handled = true; }
        }
    }
}

namespace C1.Win.Input.Base.Views
{
    /// <summary>Which buttons a drop-down editor shows: up/down, drop-down, and two more kinds.</summary>
    public class ButtonsSettings
    {
        public ButtonsSettings(bool dropDown, bool upDown, bool modal, bool custom)
        {
            DropDown = dropDown; UpDown = upDown; Modal = modal; Custom = custom;
        }
        public bool DropDown { get; set; }
        public bool UpDown { get; set; }
        public bool Modal { get; set; }
        public bool Custom { get; set; }
    }

    /// <summary>A small button that draws a scroll arrow (up/down and drop-down buttons of an editor).</summary>
    internal class ArrowButton : Control
    {
        private readonly ScrollButton _kind;
        private bool _pressed;

        public ArrowButton(ScrollButton kind)
        {
            _kind = kind;
            TabStop = false;
            SetStyle(ControlStyles.Selectable, false);
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            ControlPaint.DrawScrollButton(e.Graphics, ClientRectangle, _kind, _pressed ? ButtonState.Pushed : ButtonState.Flat);
        }

        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); _pressed = true; Invalidate(); }
        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); _pressed = false; Invalidate(); }
    }

    /// <summary>The part of a view that edits the text.</summary>
    public interface IInputEditorElement
    {
        Control Control { get; }
    }

    /// <summary>A view that holds a text box.</summary>
    public interface ITextBoxBaseView
    {
        C1DropDownEditorBase Owner { get; }
    }

    /// <summary>The element that creates and holds the text box of a view.</summary>
    public class InputTextBoxElement : IInputEditorElement
    {
        private TextBox _box;

        public InputTextBoxElement(ITextBoxBaseView view) { View = view; }

        public ITextBoxBaseView View { get; }
        public Control Control => _box ?? (_box = CreateTextBoxControl());

        protected virtual TextBox CreateTextBoxControl() => new InputTextEditor();
    }

    /// <summary>The layout of a drop-down editor: its text box with the up/down and drop-down buttons beside it.</summary>
    public class DropDownEditorViewBase : ITextBoxBaseView
    {
        private IInputEditorElement _editorElement;
        private C1DropDownEditorBase _owner;
        private readonly Panel _buttons = new Panel { Dock = DockStyle.Right, Width = 0 };

        public DropDownEditorViewBase(ButtonsSettings buttons) { Buttons = buttons; }

        public ButtonsSettings Buttons { get; }
        public C1DropDownEditorBase Owner => _owner;

        protected virtual IInputEditorElement GetEditorElement() => new InputTextBoxElement(this);

        private IInputEditorElement EditorElement => _editorElement ?? (_editorElement = GetEditorElement());

        /// <summary>The text box of the view.</summary>
        public TextBox GetTextBox() => EditorElement.Control as TextBox;

        internal void Attach(C1DropDownEditorBase owner)
        {
            _owner = owner;
            var box = GetTextBox();
            box.BorderStyle = BorderStyle.None;
            box.Dock = DockStyle.Fill;
            int x = 0;
            if (Buttons.UpDown)
            {
                var up = new ArrowButton(ScrollButton.Up) { Dock = DockStyle.Top, Height = 10 };
                var down = new ArrowButton(ScrollButton.Down) { Dock = DockStyle.Fill };
                up.Click += (s, e) => owner.RaiseUpDown(1);
                down.Click += (s, e) => owner.RaiseUpDown(-1);
                var pair = new Panel { Width = 16, Dock = DockStyle.Right };
                pair.Controls.Add(down); pair.Controls.Add(up);
                pair.Resize += (s, e) => up.Height = pair.Height / 2;
                _buttons.Controls.Add(pair);
                x += 16;
            }
            if (Buttons.DropDown)
            {
                var drop = new ArrowButton(ScrollButton.Down) { Width = 16, Dock = DockStyle.Right };
                drop.Click += (s, e) => owner.DroppedDown = !owner.DroppedDown;
                _buttons.Controls.Add(drop);
                x += 16;
            }
            _buttons.Width = x;
            owner.Controls.Add(box);
            owner.Controls.Add(_buttons);
            owner.Height = box.PreferredHeight + 6;
        }

        /// <summary>Applies an editor style set to the text box (colours and font).</summary>
        public virtual void ApplyStyle(BaseStyle styles)
        {
            if (styles is Styles.EditorStyle es && _owner != null)
            {
                var box = GetTextBox();
                var st = es.Default;
                if (!st.BackColor.IsEmpty) { box.BackColor = st.BackColor; _owner.BackColor = st.BackColor; }
                if (!st.ForeColor.IsEmpty) box.ForeColor = st.ForeColor;
                if (es.Font != null) box.Font = es.Font;
                var p = es.Padding;
                _owner.Padding = new Padding(p.Left + es.Border.Left, p.Top + es.Border.Top, p.Right + es.Border.Right, p.Bottom + es.Border.Bottom);
            }
        }
    }
}

namespace C1.Win.Input.Styles
{
    /// <summary>Colours of one state of an editor or button.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class StateStyle
    {
        public Color BackColor { get; set; } = Color.Empty;
        public Color ForeColor { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
    }

    /// <summary>The underline of an editor in one state.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class UnderlineStateStyle
    {
        public int Width { get; set; }
        public int Indent { get; set; }
        public Color Color { get; set; } = Color.Empty;
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class UnderlineStyle
    {
        public UnderlineStateStyle Default { get; } = new UnderlineStateStyle();
        public UnderlineStateStyle Focused { get; } = new UnderlineStateStyle();
    }

    /// <summary>Styles of the buttons of an editor, by state.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ButtonStyle
    {
        public StateStyle Default { get; } = new StateStyle();
        public StateStyle Hot { get; } = new StateStyle();
        public StateStyle Pressed { get; } = new StateStyle();
        public StateStyle HotPressed { get; } = new StateStyle();
        public StateStyle Disabled { get; } = new StateStyle();
    }

    /// <summary>The styles of the text part of an editor.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class EditorStyle : BaseStyle
    {
        public EditorStyle() { }
        public EditorStyle(BaseThemeProvider owner) : base(owner) { }

        public Thickness Padding { get; set; }
        public Thickness Margins { get; set; }
        public Thickness Border { get; set; }
        public Corners Corners { get; set; }
        public Font Font { get; set; }
        public Color MarkEmptyColor { get; set; } = Color.Empty;
        public StateStyle Default { get; } = new StateStyle();
        public StateStyle Hot { get; } = new StateStyle();
        public StateStyle Focused { get; } = new StateStyle();
        public StateStyle Readonly { get; } = new StateStyle();
        public StateStyle Disabled { get; } = new StateStyle();
        public ButtonStyle Button { get; } = new ButtonStyle();
        public UnderlineStyle Underline { get; } = new UnderlineStyle();
    }
}

// Stand-in for the ComponentOne C1.Win.Input text editor: a TextBox that keeps a typed Value,
// shows it formatted, and parses the typed text back into it when editing ends.
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;
using C1.Win.Input.Validation;

namespace C1.Win.Input.Base.Editors
{
    /// <summary>Lets a field editor switch the text box in and out of edit mode and select text.</summary>
    public interface IEditModeHost
    {
        void SetEditMode(bool edit);
        void Select(int start, int length);
    }

    public class InputTextEditor : TextBox
    {
        private object _value = DBNull.Value;
        private object _proposed;
        private bool _hasProposed;
        private Type _dataType = typeof(string);
        private CultureInfo _culture = CultureInfo.CurrentCulture;
        private bool _editMode;

        public InputTextEditor()
        {
            BorderStyle = BorderStyle.None;
        }

        /// <summary>The drop-down editor that owns this text box (for format settings).</summary>
        public C1DropDownEditorBase Owner { get; set; }

        public event EventHandler ValueChanged;
        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        /// <summary>True while the text is being changed by the editor itself rather than by typing.</summary>
        protected bool InternalTextChanging { get; set; }

        private bool _initializing;

        /// <summary>True between BeginInit and EndInit of the owning control.</summary>
        protected bool Initialization => _initializing;

        internal void SetInitialization(bool value) => _initializing = value;

        /// <summary>True between StartEditing and StopEditing.</summary>
        public bool EditMode => _editMode;

        public virtual CultureInfo CultureInfo
        {
            get => Owner?.CultureInfo ?? _culture;
            set => _culture = value ?? CultureInfo.CurrentCulture;
        }

        public virtual Type DataType
        {
            get => _dataType;
            set => _dataType = value ?? typeof(string);
        }

        /// <summary>The value; DBNull when empty.</summary>
        public virtual object Value
        {
            get => _value;
            set
            {
                var v = value ?? DBNull.Value;
                _hasProposed = false;
                bool changed = !Equals(_value, v);
                _value = v;
                // while editing, the editor's own state is reloaded from the new value first
                if (_editMode) UpdateValue();
                UpdateText();
                if (changed) OnValueChanged(EventArgs.Empty);
            }
        }

        /// <summary>The stored value, whatever the text shows.</summary>
        protected object GetInnerValue() => _value;

        /// <summary>A value that stands for the text until editing ends (as if typed).</summary>
        protected void SetProposedValue(object value)
        {
            _proposed = value;
            _hasProposed = true;
        }

        /// <summary>Sets the text, marking the change as internal when <paramref name="internalChange"/>.</summary>
        protected void SetBaseText(string text, bool internalChange)
        {
            bool was = InternalTextChanging;
            InternalTextChanging = internalChange;
            base.Text = text;
            InternalTextChanging = was;
        }

        /// <summary>Shows the value formatted (an empty text for no value).</summary>
        public virtual void UpdateText()
        {
            bool was = InternalTextChanging;
            InternalTextChanging = true;
            base.Text = FormatValue(_value);
            InternalTextChanging = was;
        }

        protected virtual string FormatValue(object value)
        {
            if (value == null || value is DBNull) return "";
            if (value is IFormattable f)
            {
                string fmt = null;
                if (Owner != null && Owner.FormatType == FormatType.Custom) fmt = Owner.CustomFormat;
                else if (value is DateTime) fmt = "d";
                return f.ToString(string.IsNullOrEmpty(fmt) ? null : fmt, CultureInfo);
            }
            return Convert.ToString(value, CultureInfo);
        }

        /// <summary>Refreshes the editor's own state from the value; true when done.</summary>
        protected virtual bool UpdateValue() => true;

        /// <summary>True when an empty text means no value (DBNull).</summary>
        protected virtual bool IsDefaultPasing() => true;

        /// <summary>Converts <paramref name="value"/> to DataType; true in the result when it fails.</summary>
        protected virtual (bool isError, ErrorReason errorReason) TypedParsing(ref object value, ErrorInfo info, bool validate)
        {
            if (value == null || value is DBNull || DataType.IsInstanceOfType(value)) return (false, ErrorReason.None);
            try
            {
                value = Convert.ChangeType(value, DataType, CultureInfo);
                return (false, ErrorReason.None);
            }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is OverflowException)
            {
                info.ErrorMessage = ex.Message;
                return (true, ErrorReason.Parsing);
            }
        }

        private bool TryParseText(out object value)
        {
            if (_hasProposed) { value = _proposed; return true; }
            value = Text;
            if (string.IsNullOrEmpty(Text) && IsDefaultPasing()) { value = DBNull.Value; return true; }
            var result = TypedParsing(ref value, new ErrorInfo(), true);
            return !result.isError;
        }

        /// <summary>True when the current text parses into a value.</summary>
        public bool IsTextValid() => TryParseText(out _);

        /// <summary>Parses the current text into Value; false (and the text restored) when it does not parse.</summary>
        public bool UpdateValueWithCurrentText()
        {
            if (!TryParseText(out object v))
            {
                _hasProposed = false;
                UpdateText();
                return false;
            }
            _hasProposed = false;
            bool changed = !Equals(_value, v ?? DBNull.Value);
            _value = v ?? DBNull.Value;
            if (changed) OnValueChanged(EventArgs.Empty);
            return true;
        }

        protected virtual void StartEditing(bool shiftKey, bool ctrlKey)
        {
            if (_editMode) return;
            _editMode = true;
            UpdateValue();
        }

        protected virtual void StopEditing()
        {
            _editMode = false;
        }

        /// <summary>Places the selection when the editor gets the focus (all text by default).</summary>
        public virtual void UpdateSelection() => SelectAll();

        protected virtual void ProcessKeyDown(KeyEventArgs e)
        {
            if (!_editMode && !ReadOnly) StartEditing(e.Shift, e.Control);
            if (e.KeyCode == Keys.Enter)
            {
                UpdateValueWithCurrentText();
                UpdateText();
            }
            else if (e.KeyCode == Keys.Escape)
            {
                _hasProposed = false;
                UpdateText();
                e.Handled = true;
            }
        }

        protected virtual void ProcessKeyPress(KeyPressEventArgs e)
        {
            if (!_editMode && !ReadOnly) StartEditing(false, false);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled) ProcessKeyDown(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            if (!e.Handled) ProcessKeyPress(e);
        }

        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            if (!ReadOnly) StartEditing(false, false);
            UpdateSelection();
        }

        protected override void OnValidating(CancelEventArgs e)
        {
            base.OnValidating(e);
            UpdateValueWithCurrentText();
        }

        protected override void OnLeave(EventArgs e)
        {
            UpdateValueWithCurrentText();
            StopEditing();
            UpdateText();
            base.OnLeave(e);
        }
    }
}

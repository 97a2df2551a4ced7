// Missing half of 013_Calendar's DateTimeEditor (DateEdit.Input.cs): the members its text box
// calls that the other half does not hold, each doing its work through that half.
using System;
using System.Windows.Forms;
using C1.Win.Input;

internal partial class DateTimeEditor
{
    private bool _isMoveRight;

    /// <summary>Index of the current field.</summary>
    public int InnerCurPos
    {
        get { return _partIndex; }
        set
        {
            if (_parts != null && value >= 0 && value < _parts.Count && SelectPart(value))
            {
                UpdateText();
            }
        }
    }

    /// <summary>Kept for the text box (set and read by it only).</summary>
    public bool IsMoveRight
    {
        get { return _isMoveRight; }
        set { _isMoveRight = value; }
    }

    /// <summary>Selects the field at a caret position.</summary>
    public void InitializeCurrentPosition(int pos)
    {
        ((DateFieldController)this).SelectFieldAt(pos);
    }

    /// <summary>Sets the format the fields are built from.</summary>
    public void InitializeField(FormatType dtfType, string customFormat)
    {
        ((DateFieldController)this).SetFormat(dtfType, customFormat);
    }

    /// <summary>Cut: the whole text goes to the clipboard and is cleared; a field alone is reset.</summary>
    public bool ProcessCut()
    {
        if (!IsActive) { return false; }
        if (!string.IsNullOrEmpty(_de.Text) && _de.SelectionLength == _de.Text.Length)
        {
            Clipboard.SetText(_de.Text);
            return ProcessClear();
        }
        if (_selectedPart == null) { return false; }
        var s = new System.Text.StringBuilder();
        _selectedPart.AppendTo(s);
        if (s.Length > 0) { Clipboard.SetText(s.ToString()); }
        _selectedPart.Reset();
        UpdateText();
        return true;
    }

    /// <summary>Clear: an all-selected text empties the box; otherwise the current field is reset.</summary>
    public bool ProcessClear()
    {
        if (!IsActive) { return false; }
        if (string.IsNullOrEmpty(_de.Text) || _de.SelectionLength == _de.Text.Length)
        {
            _selectedPart?.Exit();
            _selectedPart = null;
            SetText(string.Empty);
            return true;
        }
        if (_selectedPart == null) { return false; }
        _selectedPart.Reset();
        UpdateText();
        return true;
    }

    /// <summary>Paste: the clipboard text is typed into the fields, character by character.</summary>
    public bool ProcessPaste()
    {
        if (!IsActive || !Clipboard.ContainsText()) { return false; }
        string text = Clipboard.GetText();
        SelectFirstSegment(false);
        foreach (char c in text)
        {
            ((DateFieldController)this).ProcessKeyPress(new KeyPressEventArgs(c));
        }
        UpdateText();
        return true;
    }

    internal partial class CalendarState
    {
        /// <summary>True once the state holds a date.</summary>
        internal bool DateTimeChanged
        {
            get { return _date.HasValue; }
        }
    }
}

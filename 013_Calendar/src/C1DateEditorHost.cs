using System;
using System.Windows.Forms;
using C1.Win.Calendar.DateEdit;
using C1.Win.Input;
using C1.Win.Input.Base.Editors;

/// <summary>
/// Represents editor-specific controls in support of the date/time editing.
/// </summary>
internal partial class C1DateEditorHost : InputTextEditor,
	DateTextBox, ICalendarCultureProvider, IEditModeHost
{
	private DateEditOwner _dateEditor;
	private DateFieldController _calendarEditor;
	private DateTime? _realValue = null;
	private bool _activeM = false;
	private bool _selectAllOnMouseUp = false;
	private long firstClick;
	private long secondClick;

	private const long DoubleClickTime = 3000000;
	public C1DateEditorHost()
	{
		this._calendarEditor = new DateTimeEditor(this);
	}

	#region DateTextBox Members

	public void AttachOwner(DateEditOwner editor)
	{
		_dateEditor = editor;
	}

	public void SetTextInternal(string text)
	{
		base.SetBaseText(text, true);
	}

	/// <summary>
	/// Converts the given value to a date.
	/// </summary>
	/// <param name="value"></param>
	/// <returns>
	/// Item2 is true if the given value could not be converted; Item1 is then
	/// DateTime.MinValue or DateTime.Now depending on the parse settings.
	/// </returns>
	private (DateTime, bool) GetDateTimeValue(object value)
	{
		if (value is DateTime)
		{
			DateTime dt = (DateTime)value;
			return (dt, false);
		}
		else if (value is IConvertible)
		{
			try
			{
				return (Convert.ToDateTime(value, base.CultureInfo), false);
			}
			catch (Exception)
			{

			}
		}
		// if we here the value is invalid
		if ((_dateEditor.ParseInfo.DateTimeStyle &
			DateTimeStyles.AllowNotNullValue) ==
			DateTimeStyles.AllowNotNullValue)
		{
			return (DateTime.MinValue, true);
		}
		// default value
		return (DateTime.Now, true);
	}

	private void UpdateEditorValue(object value)
	{
		var result = GetDateTimeValue(value);
		DateTime dt = result.Item1;
		bool syncValue = result.Item2;
		_calendarEditor.UpdateValue(dt, syncValue);
	}

	private bool CanMoveOnKeyDown(DateTimeField field)
	{
		if (field == DateTimeField.None)
		{
			if (_calendarEditor.HasActiveSegment || _calendarEditor.SelectField(_dateEditor.InitialField, false))
				return true;
		}
		return _calendarEditor.SelectField(field == DateTimeField.None ? DateTimeField.DayOfMonth : field, false);
	}

	#endregion

	#region ValueHandler class and handling
	public override object Value
	{
		get
		{
			return _realValue ?? base.Value;
		}
		set
		{
			_calendarEditor.IsBusy = _calendarEditor.IsActive && EditMode;
			_realValue = value is DateTime ? (DateTime?)value : null;
			base.Value = value;
			_calendarEditor.IsBusy = false;
		}
	}

	/// <summary>
	/// Handles the setting of a data type.
	/// </summary>
	public override Type DataType
	{
		get
		{
			return base.DataType;
		}
		set
		{
			if (value == typeof(DateTime))
				base.DataType = value;
		}
	}

	/// <summary>
	/// Handles the notification that the associated text has changed.
	/// </summary>
	/// <param name="e"></param>
	protected override void OnTextChanged(EventArgs e)
	{
		if (_calendarEditor.CanPostponeChangeNotification())
		{
			base.OnTextChanged(e);
		}
	}
	/// <summary>
	/// Returns if default parsing should be performed
	/// </summary>
	/// <returns>true if control should use default empty
	/// string to <see cref="DBNull"/> conversion.</returns>
	protected override bool IsDefaultPasing()
	{
		return !_calendarEditor.IsActive;
	}

	/// <summary>
	/// Parses text to value according to the DataType
	/// </summary>
	/// <param name="value"></param>
	/// <param name="info"></param>
	/// <param name="validate"></param>
	/// <returns>true if parsing failed</returns>
	protected override (bool isError, C1.Win.Input.ErrorReason errorReason) TypedParsing(ref object value,
		C1.Win.Input.Validation.ErrorInfo info, bool validate)
	{
		try
		{
			value = _calendarEditor.GetDateTime();
			info.ErrorMessage = _dateEditor.PreValidation.ErrorMessage;
			if (validate && !_dateEditor.PreValidation.Validate(
				Convert.ToString(value), info))
			{
				return (true, C1.Win.Input.ErrorReason.PreValidation);
			}
		}
		catch (FormatException exc)
		{
			info.ErrorMessage = exc.Message;
			return (true, C1.Win.Input.ErrorReason.Parsing);
		}
		catch (InvalidCastException exc)
		{
			info.ErrorMessage += " (" + exc.Message + ")";
			return (true, C1.Win.Input.ErrorReason.Parsing);
		}
		return base.TypedParsing(ref value, info, validate);
	}


	/// <summary>
	/// Updates the value to the displayed text.
	/// </summary>
	/// <returns></returns>
	protected override bool UpdateValue()
	{
		_calendarEditor.InitializeField(_dateEditor.FormatType, _dateEditor.CustomFormat); // need to re-initialize fields
		this.UpdateEditorValue(base.GetInnerValue());
		return true;
	}



	/// <summary>
	/// Updates the editor text according to the specified masking or formatting.
	/// </summary>
	public override void UpdateText()
	{
		if (Value == null || Value is DBNull)
		{
			base.UpdateText();
			return;
		}

		if (Initialization)
		{
			return;
		}
		bool iTc = base.InternalTextChanging;
		base.InternalTextChanging = true;

		if (_calendarEditor.IsActive)
		{
			_calendarEditor.UpdateText();
		}
		else
		{
			_calendarEditor.InitializeField(_dateEditor.FormatType,
				_dateEditor.CustomFormat); // need to re-initialize fields
			this.UpdateEditorValue(base.GetInnerValue());
			_calendarEditor.IsActive = false;
			
		}
		base.InternalTextChanging = iTc;
	}



	/// <summary>
	/// Stops editing
	/// </summary>
	protected override void StopEditing()
	{
		_calendarEditor.IsActive = false;
		base.StopEditing();
	}

	#endregion



	/// <summary>
	/// Processes Windows messages. Overrides <see cref="TextBoxBase.WndProc"/>
	/// </summary>
	/// <param name="m">The Windows
	/// <see cref="Message"/> to process.</param>
#if DEBUG
	[System.Diagnostics.DebuggerStepThrough]
#endif //  DEBUG
	protected override void WndProc(ref System.Windows.Forms.Message m)
	{
		switch (m.Msg)
		{
			case 0x0300:
				if (!ReadOnly && _calendarEditor.ProcessCut())
					return;
				break;
			case 0x0303:

				if (!ReadOnly && _calendarEditor.ProcessClear())
					return;
				break;
			case 0x0302:
				if (!ReadOnly && _calendarEditor.ProcessPaste())
					return;
				break;
			case 0x00B1:
				if (!_rejectSelect)
				{
					var start = C1.Util.Win.Win32.LOWORDU(m.WParam);
					var length = C1.Util.Win.Win32.LOWORDU(m.LParam) - start;
					if (start != this.SelectionStart && (start != 0 || length != Text.Length))
					{
						_calendarEditor.InitializeCurrentPosition(start);
					}
				}
				break;
			case 0x0301:
			default:
				break;
		}
		base.WndProc(ref m);
	}

	/// <summary>
	/// Handles key events. Overrides <see cref="TextBoxBase.ProcessKeyDown"/>.
	/// </summary>
	/// <param name="e"></param>
	protected override void ProcessKeyDown(KeyEventArgs e)
	{
		base.ProcessKeyDown(e);
		if (!e.Handled && !base.IsDisposed && !((Control)_dateEditor).IsDisposed)
		{
			if (_calendarEditor.IsActive == false)
			{
				// Ensure inner value is used even if Value has been set
				UpdateEditorValue(Value);
			}
			_calendarEditor.ProcessKeyDown(e);
		}
	}


	/// <summary>
	/// Processes the <see cref="Control.KeyPress"/> event.
	/// </summary>
	/// <param name="e"></param>
	protected override void ProcessKeyPress(KeyPressEventArgs e)
	{
		base.ProcessKeyPress(e);
		if (!e.Handled && !base.IsDisposed && !((Control)_dateEditor).IsDisposed)
		{
			switch (e.KeyChar)
			{
				case '\u0003':
				case '\u0016':
				case '\u0018':
					return;
			}
			if (_calendarEditor.IsActive == false)
			{
				// Ensure inner value is used even if Value has been set
				UpdateEditorValue(Value);
			}
			_calendarEditor.ProcessKeyPress(e);
		}
	}

	protected override void OnEnter(EventArgs e)
	{
		base.OnEnter(e);
		firstClick = DateTime.Now.Ticks;
	}

	protected override void OnMouseDown(MouseEventArgs e)
	{
		_activeM = true;
		base.OnMouseDown(e);
		_selectAllOnMouseUp = false;
		secondClick = DateTime.Now.Ticks;
		if ((!base.IsDisposed && _calendarEditor.IsActive) && (e.Button == MouseButtons.Left))
		{
			if (e.Clicks > 1)
			{
				base.SelectAll();
				_selectAllOnMouseUp = true;
			}
			else
			{
				if (_calendarEditor.IsActive)
				{
					if (!(Value is DBNull) || secondClick >= (firstClick + DoubleClickTime))
					{
						_calendarEditor.InitializeCurrentPosition(base.SelectionStart);
					}
				}
			}
		}
	}

	protected override void OnMouseUp(MouseEventArgs e)
	{
		if (!this._activeM)
		{
			return;
		}
		this._activeM = false;
		base.OnMouseUp(e);
		if ((!base.IsDisposed && _calendarEditor.IsActive) && (e.Button == MouseButtons.Left))
		{
			if (_selectAllOnMouseUp)
			{
				base.SelectAll();
				_selectAllOnMouseUp = false;
			}
		}
	}

	public override void UpdateSelection()
	{
		if (Text != string.Empty && Text != null)
		if (_calendarEditor.SelectField(_dateEditor.InitialField, true) == false)
			{
				base.UpdateSelection();
			}
	}

	#region ICalendarCultureProvider Members

	#region Public instance properties

	CalendarSettings ICalendarCultureProvider.Calendar
	{
		get
		{
			return _dateEditor.Calendar;
		}
	}

	DateTimeField ICalendarCultureProvider.InitialField
	{
		get
		{
			return _dateEditor.InitialField;
		}
	}

	#endregion

	#region Public instance methods

	System.Globalization.CultureInfo ICalendarCultureProvider.GetCultureInfo()
	{
		return _dateEditor.GetCultureInfo();
	}

	System.Globalization.Calendar ICalendarCultureProvider.GetCalendar()
	{
		return _dateEditor.GetCalendar();
	}

	#endregion	

	#endregion

	#region DateTextBox Members

	#region Public instance properties

	int DateTextBox.CurrentFieldIndex
	{
		get
		{
			return _calendarEditor.InnerCurPos;
		}
		set
		{
			_calendarEditor.InnerCurPos = value;
		}
	}

	bool DateTextBox.IsMoveRight
	{
		get
		{
			return _calendarEditor.IsMoveRight;
		}
		set
		{
			_calendarEditor.IsMoveRight = value;
		}
	}

	bool DateTextBox.AutoChangePosition
	{
		get
		{
			return _calendarEditor.AutoAdvance;
		}
		set
		{
			_calendarEditor.AutoAdvance = value;
		}
	}

	bool DateTextBox.LoopPosition
	{
		get
		{
			return _calendarEditor.WrapFields;
		}
		set
		{
			_calendarEditor.WrapFields = value;
		}
	}

	#endregion

	#region Public instance methods

	void DateTextBox.SpinUp(DateTimeField field)
	{
		if (_calendarEditor.IsActive == false)
		{
			// update value
			UpdateEditorValue(Value);
		}
		if (CanMoveOnKeyDown(field))
		{
			_calendarEditor.IncrementSegment();
		}
	}

	void DateTextBox.SpinDown(DateTimeField field)
	{
		if (_calendarEditor.IsActive == false)
		{
			// update value
			UpdateEditorValue(Value);
		}
		if (CanMoveOnKeyDown(field))
		{
			_calendarEditor.DecrementSegment();
		}
	}
	#endregion
	#endregion

	#region IEditModeHost Members

	void IEditModeHost.SetEditMode(bool edit)
	{
		if (edit == this.EditMode)
		{
			this.UpdateValueWithCurrentText();
		}
		else
		{
			bool originalState = EditMode;
			SetEdit(edit);
			this.UpdateValueWithCurrentText();
			SetEdit(originalState);
		}
	}

	private void SetEdit(bool edit)
	{
		if (edit)
			base.StartEditing(false, false);
		else
			base.StopEditing();
	}

	private bool _rejectSelect = false;

	void IEditModeHost.Select(int start, int length)
	{
		_rejectSelect = true;
		base.Select(start, length);
		_rejectSelect = false;
	}

	/// <summary>
	/// Set proposed value to tell editor to treate set operations like user typing value - 
	/// in this case value will not be parsed on edit text change
	/// </summary>
	/// <param name="value">Value</param>
	public void ApplyValue(object value)
	{
		if (this.EditMode == false)
			this.Value = value;
		else
			this.SetProposedValue(value);
	}


	internal DateFieldController Controller
	{
		get
		{
			return this._calendarEditor;
		}
	}

	internal void BeginEditing(bool shiftKey, bool ctrlKey)
	{
		base.StartEditing(shiftKey, ctrlKey);
	}

	internal void EndEditing()
	{
		StopEditing();
	}

	bool DateTextBox.ReadOnly
	{
		get
		{
			return base.ReadOnly;
		}
		set
		{
			base.ReadOnly = value;
		}
	}
	#endregion
}

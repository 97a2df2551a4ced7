#pragma warning disable 1591

using System;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using C1.Win.C1Ribbon;

#region RibbonDatePicker2

/// <summary>
/// Represents a combination of a text box and a drop-down calendar, 
/// in which the user can select a date.
/// </summary>
internal class RibbonDatePicker2 : RibbonDropDownBase2
{
	#region Events

	internal event EventHandler MouseEntered;
	internal event EventHandler MouseLeft;
	internal event KeyEventHandler Alignment;
	internal event KeyPressEventHandler KeyPressedChar;
	internal event KeyEventHandler KeyTip4;
	internal event EventHandler TextModified;
	internal event EventHandler ChangeAccepted;
	internal event EventHandler ChangeCancelled;
	internal event EventHandler LargeImage;
	internal event PrepareDateTimeFormatEventHandler SmallImage;
	internal event EventHandler LargeImageIndex;

	#endregion

	#region Private fields

	private string _label = string.Empty;
	private int _controlMinimumWidth = -1;
	private int _gapBeforeTextArea;
	private int _textAreaWidth = 80;
	private string _formatString = string.Empty;
	private DateTime _value = DpiHelper.GetMinCalendarDate();
	private bool _isNull = true;
	private HorizontalAlignment _horizontalAlignment = HorizontalAlignment.Left;
	private ContextMenuStrip _contextMenu = null;
	private bool _showUpDownButtons;
	private string _currentDateText = string.Empty;
	private bool _formatUpdated = true;

	#endregion

	#region Constructor

	/// <summary>
	/// Constructs the <see cref="RibbonDatePicker2"/>.
	/// </summary>
	internal RibbonDatePicker2(DatePickerItem a) : base(a)
	{
		// The stored value starts as today's date but stays marked empty, so the first item shows
		// no date until a value is set.
		_value = DateTime.Now.Date;
		// The set is wrapped in ScriptUserValue true/false so the item treats it as a programmatic
		// change; the flag must be reset afterwards.
		a.ScriptUserValue = true;
		a.SetDate(_value, _isNull);
		a.ScriptUserValue = false;
	}

	#endregion

	#region Protected methods

	/// <summary>
	/// Pushes every stored setting onto a newly attached on-screen copy so it matches the existing
	/// copies before the base class adds its own settings.
	/// </summary>
	internal override void ApplySettings(RibbonElement a)
	{
		DatePickerItem impl = (DatePickerItem)a;
		impl.Label = _label;
		// Zero or negative widths pass through unscaled as "no width"; positive widths are
		// converted to device pixels, e.g. 100 may become 150 at 144 DPI.
		impl.LabelWidth = _controlMinimumWidth <= 0 ? _controlMinimumWidth : DpiHelper.ToDevice(_controlMinimumWidth);
		impl.Indent = _gapBeforeTextArea;
		impl.MaxLength = _textAreaWidth;
		impl._formatString = _formatString;
		impl.TextAlignment = _horizontalAlignment;
		impl.EditBox.ContextMenuStrip = _contextMenu;
		impl.IsEditLocked = _showUpDownButtons;
		impl.ScriptUserValue = true;
		// The date is set after the format string and alignment, and the date format text is
		// applied only after it.
		impl.SetDate(_value, _isNull);
		impl.ScriptUserValue = false;
		impl.DateFormat = _currentDateText;
		impl.AutoAdvance = _formatUpdated;
		base.ApplySettings(impl);
	}

	#endregion

	#region Properties

	internal string Label
	{
		get { return _label; }
		set
		{
			// Null is stored as an empty string, so the getter never returns null.
			if (value == null)
				value = string.Empty;
			if (_label != value)
			{
				_label = value;
				foreach(DatePickerItem impl in items)
				{
					impl.Label = value;
				}
			}
		}
	}

	internal int ItemWidth
	{
		get { return _controlMinimumWidth; }
		set
		{
			// Any negative width collapses to -1, so -5 and -1 compare equal and cause no update.
			if (value < 0) 
				value = -1;
			if (_controlMinimumWidth != value)
			{
				// The logical width is stored; only the copies receive the DPI-scaled value.
				_controlMinimumWidth = value;
				if (value > 0)
					value = DpiHelper.ToDevice(value);
				foreach(DatePickerItem impl in items)
				{
					impl.LabelWidth = value ;
				}
			}
		}

	}

	/// <summary>
	/// Gets or sets the amount of space rendered before the text box.
	/// </summary>
	internal int GapBeforeTextArea
	{
		get { return _gapBeforeTextArea; }
		set
		{
			if (_gapBeforeTextArea != value)
			{
				// Range checks run only when the value differs, so an out-of-range value equal to
				// the current one is accepted silently.
				if (value < 0)
					DpiHelper.ThrowMustBeGreaterOrEqual("RibbonDatePicker.GapBeforeTextArea", value, 0);
				if (value > 80)
					DpiHelper.ThrowMustBeLessOrEqual("RibbonDatePicker.GapBeforeTextArea", value, 80);

				_gapBeforeTextArea = value;
				foreach(DatePickerItem impl in items)
				{
					impl.Indent = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the width of the text box.
	/// </summary>
	internal int SmallImageKey
	{
		get { return _textAreaWidth; }
		set
		{
			if (_textAreaWidth != value)
			{
				// Valid range is 1 to 2000 inclusive.
				if (value < 1)
					DpiHelper.ThrowMustBeGreaterOrEqual("RibbonDatePicker.TextAreaWidth", value, 1);
				if (value > 2000)
					DpiHelper.ThrowMustBeLessOrEqual("RibbonDatePicker.TextAreaWidth", value, 2000);
				_textAreaWidth = value;
				foreach(DatePickerItem impl in items)
				{
					impl.MaxLength = value;
				}

			}
		}
	}

	internal string ImageRelation
	{
		get { return _formatString; }
		set
		{
			if (value == null)
				value = string.Empty;
			if (_formatString != value)
			{
				_formatString = value;
				foreach(DatePickerItem impl in items)
				{
					impl._formatString = value;
				}
			}
		}
	}
	/// <summary>
	///  Gets or sets <see cref="HorizontalAlignment"/> value for the displayed value in the text box.
	/// </summary>
	internal HorizontalAlignment GroupSizing
	{
		get { return _horizontalAlignment; }
		set
		{
			if (_horizontalAlignment != value)
			{
				_horizontalAlignment = value;
				foreach(DatePickerItem impl in items)
				{
					impl.TextAlignment = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the <see cref="ContextMenuStrip"/> associated with the text box.
	/// </summary>
	internal ContextMenuStrip Tag
	{
		get { return _contextMenu; }
		set
		{
			if (_contextMenu != value)
			{
				_contextMenu = value;
				foreach(DatePickerItem impl in items)
				{
					impl.EditBox.ContextMenuStrip = value;
				}
			}
		}
	}

	internal bool Order
	{
		get { return _showUpDownButtons; }
		set
		{
			if (_showUpDownButtons != value)
			{
				_showUpDownButtons = value;
				foreach(DatePickerItem impl in items)
				{
					impl.IsEditLocked = value;
				}
			}
		}
	}
	#endregion

	#region Internal methods

	/// <summary>
	/// Copies the text typed into one copy to all the others without echoing back to the source.
	/// </summary>
	internal void SyncText(DatePickerItem on)
	{
		string text = on.EditBox.Text;
		foreach (DatePickerItem item in items)
		{
			if (item != on)
			{
				// Monitoring is forced on while the text is assigned and the previous state
				// restored, so nested syncs are avoided even if monitoring was already on.
				bool suspend = item._monitor;
				item._monitor = true;
				item.EditBox.Text = text;
				item._monitor = suspend;
			}
		}
	}

	internal DateTime Resizable
	{
		get { return _value; }
		// Assigning any date, even the current one, clears the empty state and updates every copy.
		set
		{
			_isNull = false;
			_value = value;
			foreach(DatePickerItem impl in items)
			{
				impl.Date = value;
			}
		}
	}

	/// <summary>
	/// Returns true if at least one copy committed a pending date; every copy is asked, none is
	/// skipped.
	/// </summary>
	internal bool GetDropDownClosedHandler()
	{
		bool result = false;
		foreach(DatePickerItem impl in items)
		{
			result |= impl.CommitPendingDate();
		}
		return result;
	}
	internal bool Enabled
	{
		get { return _isNull; }
		set
		{
			// True marks the picker empty but keeps the stored date.
			if (value)
			{
				_isNull = true;
				foreach (DatePickerItem impl in items)
				{
					impl.HasNoDate = true;
				}
			}
			else
			{
				// Leaving the empty state with no date yet picks today's date; otherwise the last
				// stored date is shown again.
				if (_isNull)
				{
					_isNull = false;
					_value = DateTime.Now.Date;
				}
				foreach (DatePickerItem impl in items)
				{
					impl.Date = _value;
				}
			}
		}
	}

	internal string IsActive
	{
		get { return _currentDateText; }
		set
		{
			_currentDateText = value;
			foreach (DatePickerItem impl in items)
			{
				impl.DateFormat = value;
			}
		}
	}

	internal bool IsInQat
	{
		get { return _formatUpdated; }
		set
		{
			_formatUpdated = value;
			foreach (DatePickerItem impl in items)
			{
				impl.AutoAdvance = value;
			}
		}
	}

	/// <summary>
	/// These getters expose the delegate lists so the items can raise these events; each returns
	/// null when no handler is attached.
	/// </summary>
	internal EventHandler GetFocusGainedHandler()
	{
		return MouseEntered;
	}

	internal EventHandler GetEnterHandler()
	{
		return MouseLeft;
	}

	internal KeyEventHandler GetLeaveHandler()
	{
		return Alignment;
	}

	internal KeyPressEventHandler GetKeyCharacterPressedHandler()
	{
		return KeyPressedChar;
	}

	internal KeyEventHandler GetKeyboardUpHandler()
	{
		return KeyTip4;
	}

	internal EventHandler GetTextChangedHandler()
	{
		return TextModified;
	}

	internal EventHandler GetChangeAcceptedHandler()
	{
		return ChangeAccepted;
	}

	internal EventHandler GetChangeCancelledHandler()
	{
		return ChangeCancelled;
	}

	internal EventHandler GetValueChangedHandler()
	{
		return LargeImage;
	}

	internal PrepareDateTimeFormatEventHandler GetDateFormatPreparingHandler()
	{
		return SmallImage;
	}

	internal EventHandler GetFormatChangedHandler()
	{
		return LargeImageIndex;
	}
	#endregion
}

#endregion RibbonDatePicker2

/*
 * Keeps one set of time-picker settings (label, widths, text, alignment, context menu, lock state,
 * date value, format and repeat timing) and pushes it to every TimePickerElement in the group's
 * items. Each property setter stores the value in a field and then writes it to each element,
 * while ApplySettings copies the whole stored set onto one element at once. SyncText copies the
 * text of one element's box into the others, and CommitAll asks every element to commit its edit.
 * The events are only stored here, and matching getters hand their delegates out.
 */
#pragma warning disable 1591
#pragma warning disable 1587

using System;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Holds the settings of a time picker and passes them on to all of its elements.
	/// </summary>
	internal class RibbonTimePicker2 : RibbonItemGroup
	{
		#region fields

		private int _gap;
		private HorizontalAlignment _alignment;
		private ContextMenuStrip _contextMenu;
		private bool _readOnly;
		private DateTime _dateTimeValue;
		private string _label = string.Empty;
		private string _imageKey = string.Empty;
		/// <summary>
		/// -1 is the value stored for "none"; Increment turns any negative input into -1 and leaves
		/// zero as it is.
		/// </summary>
		private int _image = -1;
		private int _holderWidth = 70;
		private string _holderText = string.Empty;
		/// <summary>
		/// Default for RepeatDelay, set through TextColor.
		/// </summary>
		private int _minimum = 500;
		/// <summary>
		/// Default for RepeatInterval, set through DropDownHeight.
		/// </summary>
		private int _maximum = 150;
		/// <summary>
		/// True while the elements show a default value rather than _dateTimeValue; setting
		/// IsActive clears it, and IsInQat sets or clears it.
		/// </summary>
		private bool _useDefaultValue = true;
		private string _format = string.Empty;

		#endregion fields
		#region ctors
		/// <summary>
		/// Seeds the stored value from DpiHelper.CurrentTimeStamp and writes it to the initial
		/// element, with MaskValueModified turned on around the SetValue call.
		/// </summary>
		internal RibbonTimePicker2(TimePickerElement element) : base(element)
		{
			_dateTimeValue = DpiHelper.CurrentTimeStamp;
			element.MaskValueModified = true;
			element.SetValue(_dateTimeValue, _useDefaultValue);
			element.MaskValueModified = false;
		}
		#endregion ctors

		#region misc
		/// <summary>
		/// Copies every stored setting onto the given element, which must be a TimePickerElement or
		/// the cast fails. The base class then applies its own settings.
		/// </summary>
		internal override void ApplySettings(RibbonElement cockie)
		{
			TimePickerElement holder = (TimePickerElement)cockie;
			holder.Label = _label;
			// Only positive values are scaled to device units. For example, 20 goes through
			// DpiHelper.ToDevice, while 0 and -1 pass unchanged, matching the Increment setter.
			holder.LabelWidth = _image <= 0 ? _image : DpiHelper.ToDevice(_image);
			holder.ValueText = _imageKey;
			holder.Indent = _gap;
			holder.TextElementWidth = _holderWidth;
			holder.TextFormat = _holderText;
			holder.Alignment = _alignment;
			holder.TextBox.ContextMenuStrip = _contextMenu;
			holder.IsInputLocked = _readOnly;
			// Uses the same MaskValueModified bracket around SetValue as the constructor.
			holder.MaskValueModified = true;
			holder.SetValue(_dateTimeValue, _useDefaultValue);
			holder.MaskValueModified = false;
			holder.FormatPattern = _format;
			holder.RepeatDelay = _minimum;
			holder.RepeatInterval = _maximum;
			base.ApplySettings(holder);
		}

		#endregion misc
		#region RibbonDateTimePicker base properties

		/// <summary>
		/// Gets or sets the text to be shown in a label.
		/// </summary>
		internal string Label { get { return _label; } set { if (value == null) value = string.Empty; if (_label != value) { _label = value; foreach (RibbonElement cockie in items) { ((TimePickerElement)cockie).Label = value; } } } }

		/// <summary>
		/// Sets LabelWidth on each element. Any negative input is stored as -1, and only a positive
		/// value is converted with DpiHelper.ToDevice before being pushed.
		/// </summary>
		internal int Increment { get { return _image; } 
			set { 
				if (value < 0)
					value = -1;
				if (_image != value)
				{
					_image = value;
					// The field keeps the unscaled value; only the copy sent to the elements is in
					// device units.
					if (value > 0)
						value = DpiHelper.ToDevice(value);
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).LabelWidth = value;
					}
				}
			} 
		}

		internal string UpperCaseText
		{
			get { return _imageKey; }
			set
			{
				if (value != null)
				{
					// Upper-cases with the current culture, so the stored text can differ from
					// what was passed. Null becomes an empty string.
					value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
				}
				else
				{
					value = string.Empty;
				}
				if (_imageKey != value)
				{
					_imageKey = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).ValueText = value;
					}
				}
			}
		}

		internal int ImageRelation
		{
			get { return _gap; }
			set
			{
				// The range is checked only when the value changes, which is safe because the
				// stored value is always within range. An input of 81, for example, fails the
				// upper check of 80.
				if (_gap != value)
				{
					if (value < 0)
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonTimePicker.GapBeforeTextArea", value, 0);

					if (value > 80)
						DpiHelper.ThrowMustBeLessOrEqual("RibbonTimePicker.GapBeforeTextArea", value, 80);

					_gap = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).Indent = value;
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets the width of the text area.
		/// </summary>
		internal int GroupSizing
		{
			get { return _holderWidth; }
			set
			{
				if (_holderWidth != value)
				{
					// Allowed widths run from 1 to 2000. Zero or a negative value fails the first
					// check.
					if (value < 1)
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonTimePicker.TextAreaWidth", value, 1);

					if (value > 2000)
						DpiHelper.ThrowMustBeLessOrEqual("RibbonTimePicker.TextAreaWidth", value, 2000);

					_holderWidth = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).TextElementWidth = value;
					}
				}
			}
		}

		internal string Tag
		{
			get { return _holderText; }
			set
			{
				if (value == null)
					value = string.Empty;
				if (_holderText != value)
				{
					_holderText = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).TextFormat = value;
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets a value that controls the alignment of text in the text area.
		/// </summary>
		internal HorizontalAlignment Order
		{
			get { return _alignment; }
			set
			{
				if (_alignment != value)
				{
					_alignment = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).Alignment = value;
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets the context menu that is associated with the text area.
		/// </summary>
		internal ContextMenuStrip Resizable
		{
			get { return _contextMenu; }
			set
			{
				if (_contextMenu != value)
				{
					_contextMenu = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).TextBox.ContextMenuStrip = value;
					}
				}
			}
		}

		internal bool Enabled
		{
			get { return _readOnly; }
			set 
			{ 
				if (_readOnly != value)
				{
					_readOnly = value;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).IsInputLocked = value;
					}
				}
			}
		}
		/// <summary>
		/// Copies srv's text into every other element, skipping srv itself.
		/// </summary>
		internal void SyncText(TimePickerElement srv)
		{
			string text = srv.TextBox.Text;
			foreach (TimePickerElement holder in items)
			{
				if (holder == srv)
					continue;
				// Saves each element's Modified flag, sets it true while the text is assigned,
				// then restores it, so the copy does not change the element's own modified state.
				bool resetModified = holder.Modified;
				holder.Modified = true;
				holder.TextBox.Text = text;
				holder.Modified = resetModified;
			}
		}
		#endregion RibbonDateTimePicker base properties
		#region RibbonTimePicker properties
		internal DateTime IsActive
		{
			get { return _dateTimeValue; }
			set 
			{
				// Giving an explicit value switches off the default-value mode, and the new date
				// is pushed even when it equals the old one.
				_useDefaultValue = false;
				_dateTimeValue = value;
				foreach (RibbonElement cockie in items)
				{
					((TimePickerElement)cockie).DateValue = value;
				}
			}
		}

		/// <summary>
		/// Returns true if any element reports a committed edit.
		/// </summary>
		internal bool CommitAll()
		{
			bool modified = false;
			foreach (TimePickerElement holder in items)
			{
				// The non-short-circuit |= makes TryCommitEdit run on every element, even after
				// one has returned true.
				modified |= holder.TryCommitEdit();
			}
			return modified;
		}

		internal bool IsInQat
		{
			get { return _useDefaultValue; }
			set
			{
				// True marks each element with HasTimeValue and leaves the stored date as it is.
				if (value)
				{
					_useDefaultValue = true;
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).HasTimeValue = true;
					}
				}
				else
				{
					// When leaving default mode, the stored date is reset to
					// DpiHelper.CurrentTimeStamp. If the mode was already off, the existing date
					// is pushed again unchanged.
					if (_useDefaultValue)
					{
						_useDefaultValue = false;
						_dateTimeValue = DpiHelper.CurrentTimeStamp;
					}
					foreach (RibbonElement cockie in items)
					{
						((TimePickerElement)cockie).DateValue = _dateTimeValue;
					}
				}
			}
		}

		internal string Font
		{
			get { return _format; }
			set
			{
				// Unlike the text properties, there is no null-to-empty step and no change check,
				// so every assignment is pushed to all elements.
				_format = value;
				foreach (RibbonElement cockie in items)
				{
					((TimePickerElement)cockie).FormatPattern = value;
				}
			}
		}

		internal int TextColor
		{
			get { return _minimum; }
			set
			{
				_minimum = value;
				foreach (RibbonElement cockie in items)
				{
					((TimePickerElement)cockie).RepeatDelay = value;
				}
			}
		}

		internal int DropDownHeight
		{
			get { return _maximum; }
			set
			{
				_maximum = value;
				foreach (RibbonElement cockie in items)
				{
					((TimePickerElement)cockie).RepeatInterval = value;
				}
			}
		}
		#endregion RibbonTimePicker properties
		#region RibbonTimePicker events
		/// <summary>
		/// These events are never raised here. Their delegates are read through the Get…Handler
		/// methods below.
		/// </summary>
		internal event EventHandler MouseEntered;
		internal event EventHandler MouseLeft;
		internal event KeyEventHandler KeyDown;
		internal event KeyPressEventHandler KeyPress;
		internal event KeyEventHandler KeyUp;
		internal event EventHandler TextEdited;
		internal event EventHandler ChangeConfirmed;
		internal event EventHandler ChangeAborted;
		internal event EventHandler LargeImage;
		internal event PrepareDateTimeFormatEventHandler SmallImage;
		internal event EventHandler LargeImageIndex;
		internal event SpinButtonClickEventHandler SmallImageIndex;

		/// <summary>
		/// Each getter returns the current delegate of one event, or null when nothing is
		/// subscribed.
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
			return KeyDown;
		}
		internal KeyPressEventHandler GetKeyPressHandler()
		{
			return KeyPress;
		}
		internal KeyEventHandler GetKeyUpHandler()
		{
			return KeyUp;
		}
		internal EventHandler GetTextChangedHandler()
		{
			return TextEdited;
		}
		internal EventHandler GetChangeConfirmedHandler()
		{
			return ChangeConfirmed;
		}
		internal EventHandler GetChangeAbortedHandler()
		{
			return ChangeAborted;
		}
		internal EventHandler GetValueChangedHandler()
		{
			return LargeImage;
		}
		internal PrepareDateTimeFormatEventHandler GetTimeFormatHandler()
		{
			return SmallImage;
		}
		internal EventHandler GetFormatChangedHandler()
		{
			return LargeImageIndex;
		}
		internal SpinButtonClickEventHandler GetSpinClickHandler()
		{
			return SmallImageIndex;
		}

		#endregion RibbonTimePicker events
	}
}

/*
 * Keeps one set of combo box settings and mirrors it onto every RibbonComboBoxElement in the
 * inherited items list. Property setters normalize or validate a value and store it. They push it
 * to the existing elements only when it differs from the stored value. ApplySettings replays the
 * whole stored set onto one element, so an element created later starts in the same state.
 * ApplyPrimaryToOthers and ApplySecondaryToOthers pass a value reported by one element on to the
 * rest. The Get...Handler methods hand out the delegates behind the events.
 */
using System;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
	internal partial class RibbonComboBox2 : RibbonDropDownBase2
	{
		#region Private fields
		/// <summary>
		/// Upper bound for ImageRelation, which feeds LabelIndent; the accepted range is 0 to 80.
		/// </summary>
		private const int MaxGap = 80;
		/// <summary>
		/// Upper bound for GroupSizing, which feeds TextWidth; the accepted range is 1 to 2000.
		/// </summary>
		private const int MaxTextAreaWidth = 2000;

		private String _label = String.Empty;
		private String _text = String.Empty;
		private HorizontalAlignment _textalign;
		private RibbonComboBoxStyle _comboBoxStyle;
		private int _widthValue = 80;
		/// <summary>
		/// Logical label width. -1 is passed to the elements unscaled, while positive values go
		/// through DpiHelper.ToDevice each time they are pushed.
		/// </summary>
		private int _textWidthValue = -1;
		private int _textMaxLength = 250;
		private int _gap;
		private string _cuetext = string.Empty;
		private ContextMenuStrip _contextMenu;
		private bool _isInQuickAccessToolBar;
		private ComboBoxAutoCompleteMode autocompleteMode = ComboBoxAutoCompleteMode.Append;
		/// <summary>
		/// Index last stored through SetSelectedIndex or IsInQat; it stays -1 until one of them is
		/// called.
		/// </summary>
		private int currCombobox = -1;

		private bool _isInRibbonHeader;
		private int _headerMargin = 8;
		#endregion
		#region Events
		internal event EventHandler MouseEntered;
		internal event EventHandler MouseLeft;
		internal event EventHandler Alignment;
		internal event EventHandler LostFocusEvent;
		internal event KeyEventHandler KeyTip4;
		internal event KeyPressEventHandler KeyPressEvent;
		internal event KeyEventHandler KeyUpEvent;
		internal event EventHandler TextChangedEvent;
		internal event EventHandler LargeImage;
		internal event EventHandler SmallImage;
		#endregion

		internal RibbonComboBox2(RibbonComboBoxElement parent) : base(parent) { }

		#region overrides
		/// <summary>
		/// The cast throws InvalidCastException for any other element type. The base settings are
		/// applied after all combo-specific ones.
		/// </summary>
		internal override void ApplySettings(RibbonElement element)
		{
			var electCombobox = (RibbonComboBoxElement)element;
			electCombobox.Label = _label;
			electCombobox.SetText(_text);
			electCombobox.TextAlignment =_textalign;
			electCombobox.ComboStyle = _comboBoxStyle;
			electCombobox.AutoCompleteMode = autocompleteMode;
			// Example: a stored 100 becomes DpiHelper.ToDevice(100), while 0 or -1 reaches
			// LabelWidth unchanged, matching what SmallImageKey pushes.
			electCombobox.LabelWidth = (_textWidthValue <= 0) ? _textWidthValue : DpiHelper.ToDevice(_textWidthValue);
			electCombobox.LabelIndent = _gap;
			electCombobox.TextWidth = _widthValue;
			electCombobox.TextBoxTag = _cuetext;
			electCombobox.TextBox.MaxLength = _textMaxLength;
			electCombobox.TextBox.ContextMenuStrip = _contextMenu;
			electCombobox.IsReadOnly = _isInQuickAccessToolBar;
			electCombobox.PageStep = _headerMargin;
			((RibbonElement)electCombobox).IsInRibbonHeader = _isInRibbonHeader;
			base.ApplySettings(element);
		}
		#endregion

		#region properties
		/// <summary>
		/// Setting a value equal to the stored one touches no element.
		/// </summary>
		internal String Label
		{
			get { return _label; }
			set
			{
				// Null is stored as an empty string, so the field and the elements never hold null
				// for the label.
				if (value == null)
				{
					value = String.Empty;
				}
				
				if (_label != value)
				{
					_label = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).Label = value;
				}
			}
		}
		internal string Text
		{
			get { return _text; }
			set
			{
				if (_text != value)
				{
					_text = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).SetText(value);
				}
			}
		}
		
		internal HorizontalAlignment TextAlignment
		{
			get { return _textalign; }
			set
			{
				if (_textalign != value)
				{
					_textalign = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).TextAlignment = value;
				}
			}
		}
		internal RibbonComboBoxStyle ComboBoxStyle
		{
			get { return _comboBoxStyle; }
			set
			{
				if (_comboBoxStyle != value)
				{
					_comboBoxStyle = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).ComboStyle = value;
				}
			}
		}
		internal ComboBoxAutoCompleteMode LargeImageKey
		{
			get { return autocompleteMode; }
			set
			{
				if (autocompleteMode != value)
				{
					autocompleteMode = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).AutoCompleteMode = value;
				}
			}
		}
		internal int SmallImageKey
		{
			get { return _textWidthValue; }
			set
			{
				// Any negative value collapses to -1. For example, setting -5 stores -1, and if
				// the stored value was already -1 nothing is pushed.
				if (value < 0)
				{
					value = -1;
				}
				if (_textWidthValue != value)
				{
					_textWidthValue = value;

					// Only the pushed copy is scaled. The field keeps the logical value, so
					// ApplySettings converts from it again.
					if (value > 0)
					{
						value = DpiHelper.ToDevice(value);
					}

					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).LabelWidth = value;
				}
			}
		}
		internal int ImageRelation
		{
			get { return _gap; }
			set
			{
				// The range check runs only for a new value. Values below 0 or above MaxGap are
				// reported through DpiHelper before the field is assigned.
				if (_gap != value)
				{
					if (value < 0)
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonComboBox.GapBeforeTextArea", value, 0);
					if (value > MaxGap)
						DpiHelper.ThrowMustBeLessOrEqual("RibbonComboBox.GapBeforeTextArea", value, MaxGap);

					_gap = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).LabelIndent = value;
				}
			}
		}
		internal int GroupSizing
		{
			get { return _widthValue; }
			set
			{
				if (_widthValue != value)
				{
					// For example, 0 or 2500 is reported before assignment, while reassigning the
					// current width skips the check.
					if (value < 1)
					{
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonComboBox.TextAreaWidth", value, 1);
					}
					if (value > MaxTextAreaWidth)
					{
						DpiHelper.ThrowMustBeLessOrEqual("RibbonComboBox.TextAreaWidth", value, MaxTextAreaWidth);
					}
					_widthValue = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).TextWidth = value;
				}
			}
		}
		internal string Tag
		{
			get { return _cuetext; }
			set
			{
				if (value == null)
				{
					value = string.Empty;
				}

				if (_cuetext != value)
				{
					_cuetext = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).TextBoxTag = value;
				}
			}
		}
		internal int Order
		{
			get { return _textMaxLength; }
			set
			{
				if (_textMaxLength != value)
				{
					_textMaxLength = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).TextBox.MaxLength = value;
				}
			}
		}
		internal ContextMenuStrip Resizable
		{
			get { return _contextMenu; }
			set
			{
				if (_contextMenu != value)
				{
					_contextMenu = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).TextBox.ContextMenuStrip = value;
				}
			}
		}

		internal bool Enabled
		{
			get { return _isInQuickAccessToolBar; }
			set
			{
				if (_isInQuickAccessToolBar != value)
				{
					_isInQuickAccessToolBar = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).IsReadOnly = value;
				}
			}
		}
		/// <summary>
		/// Skipping cbSender avoids re-applying the gap to the element that reported it. Nothing is
		/// cached here, so ApplySettings does not replay this value onto later elements.
		/// </summary>
		internal void ApplyPrimaryToOthers(int gap, RibbonComboBoxElement cbSender)
		{
			foreach (RibbonComboBoxElement cb in items)
			{
				if (cb != cbSender)
				{
					cb.SetGapFromPreviousCombobox(gap);
				}
			}
		}

		internal int IsInQat
		{
			get { return currCombobox; }
			set { currCombobox = value; }
		}

		/// <summary>
		/// Same forwarding for a text length; it is also not cached, so later elements do not
		/// receive it.
		/// </summary>
		internal void ApplySecondaryToOthers(int length, RibbonComboBoxElement cbSender)
		{
			foreach (RibbonComboBoxElement cb in items)
			{
				if (cb != cbSender)
				{
					cb.SetTextAreaMaxLength(length);
				}
			}
		}
		internal bool Exclusive
		{
			get { return _isInRibbonHeader; }
			set
			{
				if (_isInRibbonHeader != value)
				{
					_isInRibbonHeader = value;
					foreach (RibbonComboBoxElement elect in items)
						((RibbonElement)elect).IsInRibbonHeader = value;
				}
			}
		}
		internal int IsActive
		{
			get { return _headerMargin; }
			set
			{
				// Negative margins clamp to 0. For example, -3 stores 0, which is then pushed to
				// each element's PageStep.
				if (value < 0)
					value = 0;
				if (_headerMargin != value)
				{
					_headerMargin = value;
					foreach (RibbonElement e in items)
						((RibbonComboBoxElement)e).PageStep = value;
				}
			}
		}

		#endregion properties
		#region CrossFunctionality
		/// <summary>
		/// Each Get...Handler method returns the event's current delegate, or null when nothing is
		/// subscribed, so callers must check for null before invoking it.
		/// </summary>
		internal EventHandler GetSelectedIndexChangedHandler()
		{
			return MouseEntered;
		}
		internal EventHandler GetEnterHandler()
		{
			return MouseLeft;
		}
		internal EventHandler GetLeaveHandler()
		{
			return Alignment;
		}
		internal EventHandler GetLostFocusHandler()
		{
			return LostFocusEvent;
		}
		internal KeyEventHandler GetKeyDownHandler()
		{
			return KeyTip4;
		}
		internal KeyPressEventHandler GetKeyPressHandler()
		{
			return KeyPressEvent;
		}
		internal KeyEventHandler GetKeyUpHandler()
		{
			return KeyUpEvent;
		}
		internal EventHandler GetTextChangedHandler()
		{
			return TextChangedEvent;
		}
		internal EventHandler GetChangeCommittedHandler()
		{
			return LargeImage;
		}
		internal EventHandler GetChangeCanceledHandler()
		{
			return SmallImage;
		}
		#endregion CrossFunctionality
	}
}

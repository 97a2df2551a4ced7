/*
 * Holds one set of text-box settings (label, upper-cased custom text, text, alignment, widths,
 * name, max length, password options, context menu and lock state) and mirrors them onto every
 * RibbonTextBoxItem in the inherited items list. Setters normalize or range-check the value, store
 * it, and push it to all items only when it changed. ApplySettings copies the stored state onto an
 * element before the base class runs. PropagateText spreads text from one item to the others, and
 * the Get…Handler methods hand out the current delegates of the declared events.
 */
using System;
using System.Globalization;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal partial class RibbonTextBox3 : RibbonItemGroup
{
	private HorizontalAlignment labelAlignment;
	private char passwordChar;
	private bool useSystemPasswordChar;
	private ContextMenuStrip contextMenu;
	private bool textBoxLocked;
	private int indentWidth;
	private string label = string.Empty;
	private string upperText = string.Empty;
	private string text = string.Empty;
	private int labelWidth = -1;
	private int textAreaWidth = 80;
	private string textBoxName = string.Empty;
	private int maxLength = 250;

	internal RibbonTextBox3(RibbonTextBoxItem a) : base(a)
	{
	}

	internal override void ApplySettings(RibbonElement element)
	{
		RibbonTextBoxItem obj = (RibbonTextBoxItem)element;
		obj.Label = label;
		obj.CustomText = upperText;
		obj.SetTextSilently(text);
		obj.LabelAlignment = labelAlignment;
		// Only positive widths are converted with DpiHelper.ToDevice; -1 and 0 are passed
		// unchanged, the same as in LargeImageIndex.
		obj.LabelWidth = labelWidth <= 0 ? labelWidth : DpiHelper.ToDevice(labelWidth);
		obj.IndentWidth = indentWidth;
		obj.TextBoxSpacing = textAreaWidth;
		obj.TextBoxName = textBoxName;
		obj.TextBox.MaxLength = maxLength;
		obj.TextBox.PasswordChar = passwordChar;
		obj.TextBox.UseSystemPasswordChar = useSystemPasswordChar;
		obj.TextBox.ContextMenuStrip = contextMenu;
		obj.IsTextBoxLocked = textBoxLocked;
		base.ApplySettings(element);
	}

	internal string Label
	{
		get
		{
			return label;
		}
		set
		{
			// null is stored as an empty string, so the getter never returns null.
			if (value == null)
			{
				value = string.Empty;
			}
			if (label != value)
			{
				label = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).Label = value;
				}
			}
		}
	}

	internal string UpperText
	{
		get
		{
			return upperText;
		}
		set
		{
			if (value != null)
			{
				// Upper-casing happens before the change check, so setting "abc" after "ABC" does
				// nothing.
				value = value.ToUpper(CultureInfo.CurrentCulture);
			}
			else
			{
				value = string.Empty;
			}
			if (upperText != value)
			{
				upperText = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).CustomText = value;
				}
			}
		}
	}

	internal string Text
	{
		get
		{
			return text;
		}
		set
		{
			// null is not normalized here; it is stored as given and passed to each item through
			// SetTextSilently.
			if (text != value)
			{
				text = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).SetTextSilently(value);
				}
			}
		}
	}

	/// <summary>
	/// There is no change check: the text is always stored and pushed to every item except source,
	/// which is compared by reference and skipped. Every entry in items must be a RibbonTextBoxItem
	/// for the foreach cast to succeed.
	/// </summary>
	internal void PropagateText(string newText, RibbonTextBoxItem source)
	{
		text = newText;
		foreach (RibbonTextBoxItem item in base.items)
		{
			if (item != source)
			{
				item.SetTextSilently(newText);
			}
		}
	}

	internal HorizontalAlignment SmallImage
	{
		get
		{
			return labelAlignment;
		}
		set
		{
			if (labelAlignment != value)
			{
				labelAlignment = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).LabelAlignment = value;
				}
			}
		}
	}

	internal int LargeImageIndex
	{
		get
		{
			return labelWidth;
		}
		set
		{
			// Any negative becomes -1, e.g. -7 stores -1. The field keeps the logical width, while
			// the items receive the DpiHelper.ToDevice result when it is positive.
			if (value < 0)
			{
				value = -1;
			}
			if (labelWidth != value)
			{
				labelWidth = value;
				if (value > 0)
				{
					value = DpiHelper.ToDevice(value);
				}
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).LabelWidth = value;
				}
			}
		}
	}

	internal int SmallImageIndex
	{
		get
		{
			return indentWidth;
		}
		set
		{
			if (indentWidth != value)
			{
				// The 0–80 range check runs only when the value differs from the stored one. Both
				// bounds are reported through DpiHelper helpers under the name
				// RibbonTextBox.GapBeforeTextArea.
				if (value < 0)
				{
					DpiHelper.ThrowMustBeGreaterOrEqual("RibbonTextBox.GapBeforeTextArea", value, 0);
				}
				if (value > 80)
				{
					DpiHelper.ThrowMustBeLessOrEqual("RibbonTextBox.GapBeforeTextArea", value, 80);
				}
				indentWidth = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).IndentWidth = value;
				}
			}
		}
	}

	internal int LargeImageKey
	{
		get
		{
			return textAreaWidth;
		}
		set
		{
			if (textAreaWidth != value)
			{
				// Same pattern as above, with the range 1–2000 for the width forwarded to
				// TextBoxSpacing.
				if (value < 1)
				{
					DpiHelper.ThrowMustBeGreaterOrEqual("RibbonTextBox.TextAreaWidth", value, 1);
				}
				if (value > 2000)
				{
					DpiHelper.ThrowMustBeLessOrEqual("RibbonTextBox.TextAreaWidth", value, 2000);
				}
				textAreaWidth = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBoxSpacing = value;
				}
			}
		}
	}

	internal string SmallImageKey
	{
		get
		{
			return textBoxName;
		}
		set
		{
			if (value == null)
			{
				value = string.Empty;
			}
			if (textBoxName != value)
			{
				textBoxName = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBoxName = value;
				}
			}
		}
	}

	internal int ImageRelation
	{
		get
		{
			return maxLength;
		}
		set
		{
			// No range check here; the value goes straight to each TextBox.MaxLength.
			if (maxLength != value)
			{
				maxLength = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBox.MaxLength = value;
				}
			}
		}
	}

	internal char GroupSizing
	{
		get
		{
			return passwordChar;
		}
		set
		{
			if (passwordChar != value)
			{
				passwordChar = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBox.PasswordChar = value;
				}
			}
		}
	}

	internal bool Tag
	{
		get
		{
			return useSystemPasswordChar;
		}
		set
		{
			if (useSystemPasswordChar != value)
			{
				useSystemPasswordChar = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBox.UseSystemPasswordChar = value;
				}
			}
		}
	}

	internal ContextMenuStrip Order
	{
		get
		{
			return contextMenu;
		}
		set
		{
			if (contextMenu != value)
			{
				contextMenu = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).TextBox.ContextMenuStrip = value;
				}
			}
		}
	}

	internal bool Resizable
	{
		get
		{
			return textBoxLocked;
		}
		set
		{
			if (textBoxLocked != value)
			{
				textBoxLocked = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonTextBoxItem)item).IsTextBoxLocked = value;
				}
			}
		}
	}

	/// <summary>
	/// Returns the current MouseEntered invocation list, or null when nothing is subscribed; the
	/// other Get…Handler methods work the same way for their events.
	/// </summary>
	internal EventHandler GetGotFocusHandler()
	{
		return MouseEntered;
	}

	internal EventHandler GetLostFocusHandler()
	{
		return MouseLeft;
	}

	internal KeyEventHandler GetEnterHandler()
	{
		return KeyDown3;
	}

	internal KeyPressEventHandler GetLeaveHandler()
	{
		return KeyPress3;
	}

	internal KeyEventHandler GetKeyUpHandler()
	{
		return KeyUp3;
	}

	internal EventHandler GetTextChangedHandler()
	{
		return TextChanged3;
	}

	internal EventHandler GetChangeCommittedHandler()
	{
		return ChangeCommitted3;
	}

	internal EventHandler GetChangeCanceledHandler()
	{
		return ChangeCanceled3;
	}

	internal event EventHandler MouseEntered;

	internal event EventHandler MouseLeft;

	internal event KeyEventHandler KeyDown3;

	internal event KeyPressEventHandler KeyPress3;

	internal event KeyEventHandler KeyUp3;

	internal event EventHandler TextChanged3;

	internal event EventHandler ChangeCommitted3;

	internal event EventHandler ChangeCanceled3;
}

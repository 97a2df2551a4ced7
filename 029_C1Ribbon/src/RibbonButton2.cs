/*
 * Keeps one set of split-button settings (text, indent, spacing, check, enabled, border, toggle
 * and small/large image sources) and mirrors them onto every SplitButtonElement in the inherited
 * items list. Each setter stores the value and pushes it to all items only when it differs from
 * the stored one, so repeated assignments do no work. ApplySettings copies the stored state onto a
 * given element and then lets the base class finish. The image-related setters call the inherited
 * RefreshItemImages instead of touching the items directly.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal class RibbonButton2 : RibbonDropDownBase2
{
	private Keys shortcutKeys;
	private int indent;
	private int spacing;
	private bool isChecked;
	private bool drawnWithBorder;
	private bool toggled;
	private Image smallImage;
	private Image largeImage;
	private string text = string.Empty;
	private bool enabled = true;
	private int smallImageIndex = -1;
	private int largeImageIndex = -1;
	private string smallImageKey = string.Empty;
	private string largeImageKey = string.Empty;

	internal RibbonButton2(SplitButtonElement button) : base(button)
	{
	}

	/// <summary>
	/// The element must be a SplitButtonElement or the cast throws.
	/// </summary>
	internal override void ApplySettings(RibbonElement element)
	{
		SplitButtonElement value = (SplitButtonElement)element;
		value.Text = Text;
		// Indent comes from KeyTip4 and spacing from Padding2, which hold the already clamped
		// values.
		value.Indent = KeyTip4;
		value.Spacing = Padding2;
		((RibbonElement)value).Checked = isChecked;
		((Element)value.SplitButton).Enabled = enabled;
		value.IsDrawnWithBorder = drawnWithBorder;
		value.IsToggled = toggled;
		base.ApplySettings(element);
	}

	internal string Text
	{
		get
		{
			return text;
		}
		set
		{
			if (text != value)
			{
				text = value;
				foreach (RibbonElement item in base.items)
				{
					((SplitButtonElement)item).Text = value;
				}
			}
		}
	}

	internal Keys ShortcutKeys
	{
		get
		{
			return shortcutKeys;
		}
		set
		{
			shortcutKeys = value;
		}
	}

	internal int KeyTip4
	{
		get
		{
			return indent;
		}
		set
		{
			// Clamped only from above: 2500 becomes 2000, while negative values pass through
			// unchanged.
			if (value > 2000)
			{
				value = 2000;
			}
			if (indent != value)
			{
				indent = value;
				foreach (RibbonElement item in base.items)
				{
					((SplitButtonElement)item).Indent = value;
				}
			}
		}
	}

	internal int Padding2
	{
		get
		{
			return spacing;
		}
		set
		{
			// Negative spacing becomes 0, e.g. -5 stores and pushes 0.
			if (value < 0)
			{
				value = 0;
			}
			if (spacing != value)
			{
				spacing = value;
				foreach (RibbonElement item in base.items)
				{
					((SplitButtonElement)item).Spacing = value;
				}
			}
		}
	}

	internal bool Checked
	{
		get
		{
			return isChecked;
		}
		set
		{
			if (isChecked != value)
			{
				isChecked = value;
				foreach (RibbonElement item in base.items)
				{
					((RibbonElement)(SplitButtonElement)item).Checked = value;
				}
			}
		}
	}

	internal bool IsEnabled
	{
		get
		{
			return enabled;
		}
		set
		{
			if (enabled != value)
			{
				enabled = value;
				foreach (RibbonElement item in base.items)
				{
					((Element)((SplitButtonElement)item).SplitButton).Enabled = value;
				}
			}
		}
	}

	internal bool LargeImage
	{
		get
		{
			return drawnWithBorder;
		}
		set
		{
			if (drawnWithBorder != value)
			{
				drawnWithBorder = value;
				foreach (RibbonElement item in base.items)
				{
					((SplitButtonElement)item).IsDrawnWithBorder = value;
				}
			}
		}
	}

	internal bool SmallImage
	{
		get
		{
			return toggled;
		}
		set
		{
			if (toggled != value)
			{
				toggled = value;
				foreach (RibbonElement item in base.items)
				{
					((SplitButtonElement)item).IsToggled = value;
				}
				// Toggling refreshes both image sets. The first argument pairs with large (true)
				// or small (false) images, as in the image setters below, and the second argument
				// is true only here.
				RefreshItemImages(true, true);
				RefreshItemImages(false, true);
			}
		}
	}

	internal Image SmallImageIndex
	{
		get
		{
			return smallImage;
		}
		set
		{
			if (smallImage != value)
			{
				smallImage = value;
				RefreshItemImages(false, false);
			}
		}
	}

	internal Image LargeImageKey
	{
		get
		{
			return largeImage;
		}
		set
		{
			if (largeImage != value)
			{
				largeImage = value;
				RefreshItemImages(true, false);
			}
		}
	}

	internal int SmallImageKey
	{
		get
		{
			return smallImageIndex;
		}
		set
		{
			if (smallImageIndex != value)
			{
				// An index of 0 or more clears the small image key, so at most one of index and
				// key is in use; -1 keeps the key.
				if (value >= 0)
				{
					smallImageKey = string.Empty;
				}
				smallImageIndex = value;
				RefreshItemImages(false, false);
			}
		}
	}

	internal int ImageRelation
	{
		get
		{
			return largeImageIndex;
		}
		set
		{
			if (largeImageIndex != value)
			{
				if (value >= 0)
				{
					largeImageKey = string.Empty;
				}
				largeImageIndex = value;
				RefreshItemImages(true, false);
			}
		}
	}

	internal string GroupSizing
	{
		get
		{
			return smallImageKey;
		}
		set
		{
			if (smallImageKey != value)
			{
				// A non-empty key resets the index to -1, and an empty key leaves the index as it
				// is. value.Length is read, so the value must not be null.
				if (value.Length > 0)
				{
					smallImageIndex = -1;
				}
				smallImageKey = value;
				RefreshItemImages(false, false);
			}
		}
	}

	internal string Tag
	{
		get
		{
			return largeImageKey;
		}
		set
		{
			if (largeImageKey != value)
			{
				if (value.Length > 0)
				{
					largeImageIndex = -1;
				}
				largeImageKey = value;
				RefreshItemImages(true, false);
			}
		}
	}

	/// <summary>
	/// Returns the current MouseEntered invocation list, which is null while nothing is subscribed.
	/// </summary>
	internal EventHandler GetDropDownHandler()
	{
		return MouseEntered;
	}

	internal EventHandler GetDropDownClosedHandler()
	{
		return MouseLeft;
	}

	internal event EventHandler MouseEntered;

	internal event EventHandler MouseLeft;
}

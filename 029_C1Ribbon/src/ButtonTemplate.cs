using System;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

/// <summary>Holds the settings shared by button elements.</summary>
internal class ButtonTemplate : RibbonItemGroup
{
	#region Events
	/// <summary>
	/// Occurs when user clicks the button.
	/// </summary>
	internal event EventHandler/*!*/ MouseEntered;
	/// <summary>
	/// Occurs when user clicks the button with mouse with 2 or more clicks.
	/// </summary>
	internal event EventHandler/*!*/ MouseLeft;
	/// <summary>
	/// Occurs when the button is painted. Draw portion should be used for owner drawing.
	/// </summary>
	internal event C1.Win.C1Ribbon.DrawItemEventHandler/*!*/ ItemDrawn;
	/// <summary>
	/// Occurs when the button is measured.
	/// </summary>
	internal event C1.Win.C1Ribbon.MeasureItemEventHandler/*!*/ ItemMeasured;
	#endregion Events

	#region Private Members
	/// <summary>
	/// The private field for <see cref="Text"/> property.
	/// </summary>
	private string/*!*/ text = string.Empty;
	/// <summary>
	/// The private field for <see cref="KeyTip3"/> property.
	/// </summary>
	private string/*!*/ keyTip = string.Empty;
	/// <summary>
	/// The private field for <see cref="ImageIndex"/> property.
	/// </summary>
	private int iconWidth;
	/// <summary>
	/// The private field for <see cref="Width"/> property.
	/// </summary>
	private int iconHeight = 150;
	/// <summary>
	/// The private field for <see cref="SmallImageIndex"/> property.
	/// </summary>
	string/*!*/ shortcutOverride = string.Empty;
	/// <summary>
	/// The private field for <see cref="LargeImageKey"/> property.
	/// </summary>
	private Keys shortcutKeys;
	#endregion Private Members

	#region Constructors
	/// <summary>
	/// Intializes new instance of the <see cref="ButtonTemplate"/> class.
	/// </summary>
	internal ButtonTemplate(RibbonButtonElement element) : base(element)
	{
	}
	#endregion Constructors

	#region Operations
	/// <summary>
	/// Applies the settings to specified element.
	/// </summary>
	/// <param name="element">The element to apply the settings to.</param>
	internal override void ApplySettings(RibbonElement/*!*/ element)
	{
		// The cast throws InvalidCastException if an element of another type is attached; only
		// button elements may be linked to this template.
		RibbonButtonElement button = (RibbonButtonElement)element;
		button.Text = text;
		button.KeyTip = keyTip;
		button.IconWidth = iconWidth;
		button.IconHeight = iconHeight;
		button.ShortcutOverride = shortcutOverride;
		button.ShortcutKeys = shortcutKeys;

		// The base call runs after the button fields are set, so whatever it does with the element
		// sees the template's values already in place.
		base.ApplySettings(element);
	}
	#endregion Operations

	#region Properties
	/// <summary>
	/// Gets or sets the text.
	/// </summary>
	internal string/*!*/ Text
	{
		get
		{
			return text;
		}
		set
		{
			// Setting the same text again is a no-op, so linked buttons are not touched
			// needlessly.
			if (text != value)
			{
				text = value;

				// Every linked element must be a RibbonButtonElement, or the foreach cast throws
				// partway through and leaves the earlier buttons updated.
				foreach (RibbonButtonElement button in items)
				{
					button.Text = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the key tip of the button.
	/// </summary>
	internal string/*!*/ KeyTip3
	{
		get
		{
			return keyTip;
		}
		set
		{
			// Key tips are stored upper-cased in the current culture and null becomes an empty
			// string, so "f" and "F" compare equal and nothing is pushed for them.
			if (value != null)
				value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
			else
				value = string.Empty;

			// The comparison runs on the normalized value, so assigning "x" when "X" is stored
			// changes nothing.
			if (keyTip != value)
			{
				keyTip = value;

				foreach (RibbonButtonElement button in items)
				{
					button.KeyTip = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the icon width.
	/// </summary>
	internal int ImageIndex
	{
		get
		{
			return iconWidth;
		}
		set
		{
			if (iconWidth != value)
			{
				iconWidth = value;

				foreach (RibbonButtonElement button in items)
				{
					button.IconWidth = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the icon height.
	/// </summary>
	internal int Width
	{
		get
		{
			return iconHeight;
		}
		set
		{
			if (iconHeight != value)
			{
				iconHeight = value;

				foreach (RibbonButtonElement button in items)
				{
					button.IconHeight = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the text shown instead of the shortcut keys.
	/// </summary>
	internal string/*!*/ SmallImageIndex
	{
		get
		{
			return shortcutOverride;
		}
		set
		{
			// Null is stored as an empty string, so the field is never null.
			if (value == null)
				value = string.Empty;

			if (shortcutOverride != value)
			{
				shortcutOverride = value;

				foreach (RibbonButtonElement button in items)
				{
					button.ShortcutOverride = value;
				}
			}
		}
	}
	internal Keys LargeImageKey
	{
		get
		{
			return shortcutKeys;
		}
		set
		{
			// Unlike the other setters there is no equality check, so every assignment is pushed
			// to all linked buttons even if the value is unchanged.
			shortcutKeys = value;
			foreach (RibbonButtonElement button in items)
			{
				button.ShortcutKeys = value;
			}
		}
	}
	#endregion Properties

	#region UDE
	/// <summary>
	/// Gets Click associated with owner.
	/// </summary>
	/// <returns>Click.</returns>
	internal EventHandler/*!*/ GetClickHandlers()
	{
		// Returns the combined delegate, or null when no handler is attached.
		return MouseEntered;
	}
	/// <summary>
	/// Gets DoubleClick associated with owner.
	/// </summary>
	/// <returns>DoubleClick.</returns>
	internal EventHandler/*!*/ GetDoubleClickHandlers()
	{
		return MouseLeft;
	}
	/// <summary>
	/// Gets MeasureItem associated with owner.
	/// </summary>
	/// <returns>MeasureItem.</returns>
	internal C1.Win.C1Ribbon.MeasureItemEventHandler/*!*/ GetMeasureItemHandlers()
	{
		return ItemMeasured;
	}

	/// <summary>
	/// Gets Draw associated with owner.
	/// </summary>
	/// <returns>DrawItem.</returns>
	internal C1.Win.C1Ribbon.DrawItemEventHandler/*!*/ GetEnterHandler()
	{
		return ItemDrawn;
	}
	#endregion UDE
}

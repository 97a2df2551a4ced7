using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

/// <summary>Holds the settings shared by <see cref="RibbonColorPicker"/> objects.</summary>
internal class ColorPickerTemplate : RibbonButton2
{
	#region Events
	/// <summary>
	/// Occurs whenever selected color is changed.
	/// </summary>
	internal event EventHandler/*!*/ MouseEntered;
	#endregion Events

	#region Private Members
	/// <summary>
	/// The private field for <see cref="MouseLeft"/> property.
	/// </summary>
	private bool showAutomatic = false;
	/// <summary>
	/// The private field for <see cref="ShortcutKeys"/> property.
	/// </summary>
	private Color selectedColor = Color.Empty;
	/// <summary>
	/// The private field for <see cref="Alignment"/> property.
	/// </summary>
	private OfficeColorPalette colorPalette = OfficeColorPalette.Office;
	/// <summary>
	/// The private field for <see cref="KeyTip4"/> property.
	/// </summary>
	private Color firstColor = RibbonSizes.DefaultFirstColor;
	/// <summary>
	/// The private field for <see cref="Padding2"/> property.
	/// </summary>
	private Color secondColor = RibbonSizes.DefaultSecondColor;
	#endregion Private Members

	#region Constructors
	/// <summary>
	/// Intializes new instance of the <see cref="ColorPickerTemplate"/> class.
	/// </summary>
	internal ColorPickerTemplate(SplitButtonElement element) : base(element)
	{
		((RibbonColorPicker)element.Element2).ThemeColorItem.OfficeColorPalette = this.colorPalette;
	}
	#endregion Constructors

	#region Operations
	/// <summary>
	/// Applies the settings to specified element.
	/// </summary>
	/// <param name="element">The element to apply the settings to.</param>
	internal override void ApplySettings(RibbonElement/*!*/ element)
	{
		// The color picker is reached through Element2; the cast throws if that is not a
		// RibbonColorPicker.
		RibbonColorPicker picker = (RibbonColorPicker)element.Element2;
		
		picker.AutomaticButton.Visible = showAutomatic;
		picker.ThemeColorItem.OfficeColorPalette = colorPalette;
		// An empty selected color means "automatic", so the automatic button shows pressed exactly
		// when no color is chosen.
		picker.AutomaticButton.Pressed = selectedColor.IsEmpty;
		picker.ThemeColorItem.Color = selectedColor;
		picker.StandardColorItem.Color = selectedColor;

		base.ApplySettings(element);

		// RaiseMouseEnter runs after the base settings are applied and only while the automatic
		// button is shown.
		if (showAutomatic)
			picker.RaiseMouseEnter();
	}
	#endregion Operations

	#region Properties
	/// <summary>
	/// Gets or sets a value indicating whether the automatic color button is shown.
	/// </summary>
	internal bool MouseLeft
	{
		get
		{
			return showAutomatic;
		}
		set
		{
			if (showAutomatic != value)
			{
				showAutomatic = value;

				foreach (RibbonElement item in items)
				{
					RibbonColorPicker picker = (RibbonColorPicker)item.Element2;
					picker.AutomaticButton.Visible = value;

					// Turning the automatic button off does not call RaiseMouseEnter; only turning
					// it on does.
					if (value)
						picker.RaiseMouseEnter();
				}
			}
		}
	}
	/// <summary>
	/// Gets or sets the color palette.
	/// </summary>
	internal OfficeColorPalette Alignment
	{
		get
		{
			return colorPalette;
		}
		set
		{
			if (colorPalette != value)
			{
				colorPalette = value;

				foreach (RibbonElement item in items)
				{
					((RibbonColorPicker)item.Element2).ThemeColorItem.OfficeColorPalette = colorPalette;
				}
			}
		}
	}
	/// <summary>
	/// Gets or sets the selected color.
	/// </summary>
	internal Color ShortcutKeys
	{
		get
		{
			return selectedColor;
		}
		set
		{
			// No equality check: each assignment resets the pressed state, both color items and
			// marks every linked item dirty so it is redrawn.
			selectedColor = value;

			foreach (RibbonElement item in items)
			{
				RibbonColorPicker picker = (RibbonColorPicker)item.Element2;
				picker.AutomaticButton.Pressed = selectedColor.IsEmpty;
				picker.ThemeColorItem.Color = selectedColor;
				picker.StandardColorItem.Color = selectedColor;
				item.SetDirty();
			}
		}
	}
	/// <summary>
	/// Gets or sets the first color.
	/// </summary>
	internal Color KeyTip4
	{
		get
		{
			return firstColor;
		}
		set
		{
			if (firstColor != value)
			{
				firstColor = value;

				// The new first color is only pushed out by RaiseMouseEnter while the automatic
				// button is shown; otherwise it is just stored.
				if (showAutomatic)
				{
					foreach (RibbonElement item in items)
					{
						((RibbonColorPicker)item.Element2).RaiseMouseEnter();
					}
				}
			}
		}
	}
	/// <summary>
	/// Gets or sets the second color.
	/// </summary>
	internal Color Padding2 
	{
		get 
		{
			return secondColor;
		}
		set 
		{
			// Only stored; linked pickers are not updated when this changes.
			secondColor = value;
		}
	}
	#endregion Properties

	#region UDE
	/// <summary>
	/// Gets SelectedColorChanged associated with the owner.
	/// </summary>
	/// <returns>SelectedColorChanged property.</returns>
	internal EventHandler/*!*/ GetDropDownHandler()
	{
		return MouseEntered;
	}
	#endregion UDE
}

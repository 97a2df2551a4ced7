using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

/// <summary>Holds the settings shared by color palette elements.</summary>
internal class ColorPaletteTemplate : RibbonItemGroup
{
	#region Events
	/// <summary>
	/// Occurs when user clicks a button or presses [Enter] key.
	/// </summary>
	internal event EventHandler/*!*/ MouseEntered;
	/// <summary>
	/// Occurs when user has selected a color.
	/// </summary>
	internal event EventHandler/*!*/ MouseLeft;
	#endregion Events

	#region Private Members
	/// <summary>
	/// The private field for <see cref="OfficeColorPalette"/> property.
	/// </summary>
	private C1.Win.C1Ribbon.OfficeColorPalette colorPalette = C1.Win.C1Ribbon.OfficeColorPalette.Highlight;

	/// <summary>
	/// The private field for <see cref="Columns"/> property.
	/// </summary>
	int numberOfColumns = 5;
	
	/// <summary>
	/// The private field for <see cref="LargeImage"/> property.
	/// </summary>
	private Color selectedColor = Color.Empty;
	
	/// <summary>
	/// The private field for <see cref="ShowRecentColors"/> property.
	/// </summary>
	private bool recentColors = true;
	
	/// <summary>
	/// The private field for <see cref="ShowNoColorOption"/> property.
	/// </summary>
	private bool noColorOption = false;
	
	/// <summary>
	/// The private field for <see cref="ShowMoreColors"/> property.
	/// </summary>
	private bool moreColors = true;

	/// <summary>
	/// Flag indicating whether selected color is being applied.
	/// </summary>
	private bool isSelectedColorChanged;
	#endregion Private Members

	#region Constructors
	/// <summary>
	/// Intializes new instance of the <see cref="ColorPaletteTemplate"/> class.
	/// </summary>
	internal ColorPaletteTemplate(RibbonColorPickerElement element) : base(element)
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
		RibbonColorPickerElement picker = (RibbonColorPickerElement)element;
		// The flag stays true while the palette fields are written, so anything reacting to the
		// selected color change through SmallImage can tell it comes from the template and not
		// from the user.
		isSelectedColorChanged = true;
		// The palette comes from the ColorPalette property, which reads the first linked element
		// when one exists, so a new element takes the palette already shown by the others.
		picker.Palette.ColorPalette = ColorPalette;
		picker.Palette.NumberOfColumns = numberOfColumns;
		picker.Palette.RecentColors = recentColors;
		picker.Palette.NoColorOption = noColorOption;
		picker.Palette.MoreColors = moreColors;
		// The selected color is written last, after the palette and layout options it depends on.
		picker.Palette.q = selectedColor;
		// If one of the writes above throws, the flag is left true.
		isSelectedColorChanged = false;
		
		base.ApplySettings(element);
	}
	#endregion Operations

	#region Properties
	/// <summary>
	/// Gets or sets the color palette.
	/// </summary>
	internal C1.Win.C1Ribbon.OfficeColorPalette OfficeColorPalette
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
				
				// Changing the palette kind replaces the actual palette on every linked element.
				ColorPalette = RibbonColorPalette.GetColorPalette(value);
			}
		}
	}
	
	/// <summary>
	/// Gets or sets the color palette.
	/// </summary>
	internal RibbonColorPalette ColorPalette
	{
		get
		{
			// With no linked elements, the palette is built from the stored palette kind;
			// otherwise the first element is taken as the source, which assumes all elements share
			// one palette.
			if (items.Count == 0)
				return RibbonColorPalette.GetColorPalette(colorPalette);
			else
				return ((RibbonColorPickerElement)items[0]).Palette.ColorPalette;
		}
		set
		{
			// The value is not stored in the template, so with no linked elements a set has no
			// effect and a later get rebuilds the palette from the stored kind.
			foreach (RibbonColorPickerElement element in items)
			{
				element.Palette.ColorPalette = value;
			}
		}
	}
	/// <summary>
	/// Gets or sets the count of items in each row.
	/// </summary>
	internal int Columns
	{
		get
		{
			return numberOfColumns;
		}
		set
		{
			if (numberOfColumns != value)
			{
				numberOfColumns = value;

				foreach (RibbonColorPickerElement element in items)
				{
					element.Palette.NumberOfColumns = value;
				}
			}
		}
	}
	/// <summary>
	/// Gets or sets a value indicating whether the recent colors are shown.
	/// </summary>
	internal bool ShowRecentColors
	{
		get
		{
			return recentColors;
		}
		set
		{
			if (recentColors != value)
			{
				recentColors = value;
				
				foreach (RibbonColorPickerElement element in items)
				{
					element.Palette.RecentColors = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Gets or sets a value indicating whether the No Color item is shown.
	/// </summary>
	internal bool ShowNoColorOption
	{
		get
		{
			return noColorOption;
		}
		set
		{
			if (noColorOption != value)
			{
				noColorOption = value;
										
				foreach (RibbonColorPickerElement element in items)
				{
					element.Palette.NoColorOption = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Gets or sets a value indicating whether the More Colors item is shown.
	/// </summary>
	internal bool ShowMoreColors
	{
		get
		{
			return moreColors;
		}
		set
		{
			if (moreColors != value)
			{
				moreColors = value;
				
				foreach (RibbonColorPickerElement element in items)
				{
					element.Palette.MoreColors = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Gets or sets the selected color.
	/// </summary>
	internal Color LargeImage
	{
		get
		{
			return this.selectedColor;
		}
		set
		{
			if (this.selectedColor != value)
			{
				this.selectedColor = value;

				// The flag is raised around the loop for the same reason as in ApplySettings and
				// is cleared only when the loop finishes without an exception.
				this.isSelectedColorChanged = true;

				foreach (RibbonColorPickerElement element in items)
				{
					element.Palette.q = value;
				}

				this.isSelectedColorChanged = false;
			}
		}
	}
	
	/// <summary>
	/// Gets a value indicating whether selected color is being applied.
	/// </summary>
	internal bool SmallImage
	{
		// True only while a selected color is being pushed to the linked elements.
		get { return isSelectedColorChanged; }
	}
	#endregion Properties

	#region UDE
	/// <summary>
	/// Gets Click associated with the owner.
	/// </summary>
	/// <returns>Click property.</returns>
	internal EventHandler/*!*/ GetClickHandlers()
	{
		return MouseEntered;
	}

	/// <summary>
	/// Gets SelectedColorChanged associated with the owner.
	/// </summary>
	/// <returns>SelectedColorChanged property.</returns>
	internal EventHandler/*!*/ GetColorPickedHandlers()
	{
		return MouseLeft;
	}
	#endregion UDE
}

#pragma warning disable 1591

using System.Windows.Forms;
using C1.Win.C1Ribbon;

#region FontComboBox

/// <summary>
/// The ComboBox that displays the list of available font families.
/// </summary>
internal class RibbonFontComboBase : RibbonComboBox2
{
	#region Events

	internal event ShouldDrawFontEventHandler MouseEntered;

	#endregion

	#region Private fields

	bool _showIntalic = true;
	#endregion

	#region Constructor

	/// <summary>
	/// Constructs the <see cref="RibbonFontComboBase"/>.
	/// </summary>
	internal RibbonFontComboBase(RibbonComboBoxElement a) : base(a)
	{
	}

	#endregion

	#region Overriden Protected Methods

	internal override void ApplySettings(RibbonElement impl)
	{
		// Owner-draw flags are set on the list buttons before the base settings are applied.
		CopyOwnerDrawImplTo(impl);
		base.ApplySettings(impl);
	}

	#endregion

	#region Private methods

	/// <summary>
	/// Every list entry is cast to RibbonButton; an entry of another type throws an
	/// InvalidCastException.
	/// </summary>
	void CopyOwnerDrawImplTo(RibbonElement item)
	{
		RibbonItemCollection items = ((RibbonComboBox)item.Element2).Items;
		for (int i = 0; i < items.Count; i++)
		{
			((RibbonButton)items[i]).OwnerDraw = _showIntalic;
		}
	}

	#endregion

	#region Properties

	/// <summary>
	/// Gets or sets a value determining whether the font names in the list are owner drawn.
	/// </summary>
	internal bool OwnerDrawEnabled
	{
		get { return _showIntalic; }
		set
		{
			if (_showIntalic != value)
			{
				_showIntalic = value;
				// Only lists already present get the new flag; entries added later receive it when
				// settings are applied again.
				foreach(RibbonElement impl in items)
				{
					CopyOwnerDrawImplTo(impl);
				}
			}
		}
	}

	#endregion

	#region Internal methods
	internal ShouldDrawFontEventHandler GetDropDownClosedHandler()
	{
		return MouseEntered;
	}
	#endregion
}
#endregion FontComboBox

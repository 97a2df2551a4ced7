/*
 * Styles the row area behind one contextual tab group from that group's tab colour. ApplyStyle and
 * ApplyCompactStyle are two alternative styling paths; each assigns this panel's style and then
 * restyles every child tab. Under ApplyStyle, UpdateStyle fills in the dynamic style named
 * "ContextTabPlace" with a brush chosen from the group's colour.
 */
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class ContextualTabRowPanel : RowPanel
{
	private ContextualTabGroupElement	_qatTab;

	internal ContextualTabRowPanel( ContextualTabGroupElement tab )
	{
		_qatTab = tab;
	}

	internal ContextualTabGroupElement ContextualTab
	{
		get
		{
			return _qatTab;
		}
	}

	protected override bool UpdateStyle( DynamicStyle style, Element elmt )
	{
		RibbonStyle ribs = ( (RibbonStyler)style.Owner ).AppliedStyle;
		// Only the "ContextTabPlace" style is handled here; any other style name returns false and
		// is left unchanged.
		if ( style.Name == "ContextTabPlace" )
		{
			style.Border = DpiHelper.ToDeviceThicknessSides( 0, 0, 0, 1 );
			StyleBrush	sbrush = StyleBrush.None;
			// Colours without a case here, such as Default, keep StyleBrush.None.
			switch ( _qatTab.TabColor )
			{
				case RibbonTabColor.Blue :
					sbrush = StyleBrush.TabGroup_Blue;
					break;
				case RibbonTabColor.Cyan :
					sbrush = StyleBrush.TabGroup_Cyan;
					break;
				case RibbonTabColor.Green :
					sbrush = StyleBrush.TabGroup_Green;
					break;
				case RibbonTabColor.Orange :
					sbrush = StyleBrush.TabGroup_Orange;
					break;
				case RibbonTabColor.Red :
					sbrush = StyleBrush.TabGroup_Red;
					break;
				case RibbonTabColor.Violet :
					sbrush = StyleBrush.TabGroup_Violet;
					break;
				case RibbonTabColor.Yellow :
					sbrush = StyleBrush.TabGroup_Yellow;
					break;
			}
			// The brush is requested for the tab group's bounds rather than for this panel's own.
			style.BackBrushProvider = ribs.BrushSet.GetBrushInMixture( sbrush, _qatTab.GetTabGroupBounds( ribs ) );

			return true;
		}

		return false;
	}

	internal void ApplyStyle( RibbonStyler officeStyle )
	{
		this.Style = officeStyle[XRibbonStyles.ContextTabPlace];
		foreach ( RibbonTabElement item in this.Children )
			item.ApplyRibbonStyle( officeStyle, null );
	}

	internal void ApplyCompactStyle( RibbonThemeSet defStyle )
	{
		RibbonTabColor tabColor = _qatTab.TabColor;
		ThemeImages ti = ThemeImages.Instance( defStyle.VisualStyle );
		// The theme style is cloned before its padding and image are changed, so the edits stay on
		// this panel's copy.
		Style ctabPlace = defStyle[RibbonStyles.ContextualTabPlace].Clone();
		if ( defStyle.IsClassicLayout )
			ctabPlace.Padding = new Thickness( 0, DpiHelper.ToDevice( 1 ), 0, 0 );
		// Only the alternative layout shows the group's own colour image; other layouts use the
		// Default image, while child tabs still receive the real colour.
		ctabPlace.BackImage = ti.GetTabGroupImage( defStyle.IsAltLayout ? tabColor : RibbonTabColor.Default );
		this.Style = ctabPlace;

		foreach ( RibbonTabElement item in this.Children )
			item.ApplyTabStyleWithColor( defStyle, null, tabColor );
	}
}

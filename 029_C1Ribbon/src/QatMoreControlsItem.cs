/*
 * Acts as the Quick Access Toolbar chevron that opens a RibbonPanelPopup holding a
 * HorizontalScrollStack of controls. The stack is created in CreateElementGroup and read by
 * CollectEntries, so entries can be gathered only after the group exists, and then only for items
 * visible in the scroll viewport. The item reports itself as not addable to the toolbar, not
 * collapsible and without drop-down content, and exposes CheckButton as its element. The chevron's
 * background and arrow glyph color follow its popup, hot and enabled states.
 */
using System.Collections.Generic;
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class QatMoreControlsItem : DropDownElementBase
{
	/// <summary>
	/// Flag value set on CheckButton by the first style request after a layout request.
	/// </summary>
	private const Element.ElementFlags AdaptToScaleFlag = (Element.ElementFlags)4;

	private ImageElement _arrow;
	private HorizontalScrollStack _controlsStack;

	internal QatMoreControlsItem( IRibbonElement owner ) : base( owner )
	{
		_arrow = new ImageElement();
		CheckButton.Children.Add( _arrow );
		this.Children.Add( CheckButton );

		ToolTip = C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.MoreControls;
	}

	internal override string GetToolTipContent()
	{
		// Empty when hidden, otherwise a fixed two-character string, not the localized tooltip set
		// in the constructor.
		string serial = string.Empty;
		if ( this.IsVisible )
			serial = "00";
		return serial;
	}

	internal override void CollectEntries( List<AccessibleChild> entries )
	{
		RibbonUtilities.CollectVisibleInViewport( entries, _controlsStack.ContentItems );
	}

	protected override string AccessibleNameText
	{
		get
		{
			return "More Controls";
		}
	}

	internal override bool CanBeAddedToQat
	{
		get
		{
			return false;
		}
	}

	internal override bool IsAlwaysInQat
	{
		get
		{
			return false;
		}
	}

	internal override bool HasDropDownContent()
	{
		return false;
	}

	internal override bool IsCollapsible()
	{
		return false;
	}

	internal override Element ElementSelf
	{
		get
		{
			return CheckButton;
		}
	}

	internal override RibbonPanelBase CreateElementGroup()
	{
		_controlsStack = new HorizontalScrollStack( this );
		return _controlsStack;
	}

	internal override PopupWindow CreatePopupWindow()
	{
		return new RibbonPanelPopup( this );
	}

	protected override bool UpdateStyle( DynamicStyle style, Element elmt )
	{
		RibbonStyle ribs = ( (RibbonStyler)style.Owner ).AppliedStyle;
		StyleColorSet cs = ribs.ColorSet;
		switch ( style.Name )
		{
			case "QatShevron" :
				if ( IsPopupOpen )
					style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Pressed );
				else if ( IsHot )
					style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Hot );
				break;
			case "QatDropDownArrow" :
				StyleColor scolor;
				// Precedence is popup open, then hot, then enabled or disabled; the glyph is
				// recolored and mirrored according to the style's right-to-left setting.
				if ( IsPopupOpen )
					scolor = StyleColor.DropDownArrowPressed;
				else if ( IsHot )
					scolor = StyleColor.DropDownArrowHot;
				else
					scolor = ( this.IsEnabled ? StyleColor.FormDropDownArrow : StyleColor.FormDropDownArrowDisabled );
				style.BackImage = ribs.GlyphSet.GetColored( StyleGlyph.QatChevron, cs[scolor], style.RightToLeft );
				break;
			default :
				return false;
		}
		return true;
	}

	internal override void PropagateStyleRequest( RibbonStyler officeStyle )
	{
		// PropagateLayoutRequest clears IsMeasuredOnce, so the flag is applied once per layout
		// request rather than on every style pass.
		if ( !this.IsMeasuredOnce )
		{
			this.IsMeasuredOnce = true;
			CheckButton.SetFlags( AdaptToScaleFlag, true );
		}

		RibbonStyle ribs = officeStyle.AppliedStyle;

		this.Style = officeStyle[XQatStyles.QatDropDownOuter];
		CheckButton.Style = officeStyle[XQatStyles.QatShevron];
		CheckButton.Height = ribs.ConstSet[StyleConst.QatItemHeight];
		_arrow.Style = officeStyle[XQatStyles.QatDropDownArrow];
		_arrow.Size = ribs.GlyphSet.GetSize( StyleGlyph.QatChevron );
	}

	internal override void PropagateLayoutRequest( RibbonThemeSet defStyle )
	{
		this.IsMeasuredOnce = false;

		this.Style = defStyle[RibbonStyles.QatDropDownOuter];
		CheckButton.Style = defStyle[RibbonStyles.QatDropDown];
		_arrow.Style = defStyle[RibbonStyles.QatShevronArrow];
		CheckButton.Size = DpiHelper.ScaleSize( RibbonSizes.QatItemSize );
		_arrow.Size = DpiHelper.ScaleSize( _arrow.Style.BackImage.Size );
	}

	protected override void OnPressedStateChanged()
	{
		_arrow.IsPressed = CheckButton.IsPressed;
	}
}

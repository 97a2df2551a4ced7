/*
 * Hosts a ribbon tab strip in a horizontal scrollable stack panel, with previous and next buttons
 * that show arrow images instead of text. One of two styling paths sets the buttons' shared style,
 * button size and arrow images: ApplyStyle from a RibbonStyler, or ApplyCompactStyle from a
 * RibbonThemeSet with fixed DPI-scaled sizes. UpdateStyle then fills the named dynamic styles on
 * demand. Scrolling to an element is a one-shot request: MarkScrollRequested must come first, and
 * the next ScrollIntoView call consumes it.
 */
using System.Windows.Forms;
using System.Drawing;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class TabScrollPanel : ScrollableStackPanel
{
	private ImageElement _imgNext;		
	private ImageElement _imgPrev;
	private bool _boundRequested;

	public TabScrollPanel( RibbonTabStrip placeElement )
	{
		this.Orientation = Orientation.Horizontal;

		this.ForceScrollButtons = false;
		this.ContentElement = placeElement;

		ButtonNext.Text = string.Empty;
		ButtonPrevious.Text = string.Empty;
		// The arrow image elements are kept so the styling methods can later set their style and
		// size.
		_imgNext = ButtonNext.GetImageElement( true );
		_imgPrev = ButtonPrevious.GetImageElement( true );
	}

	/// <summary>
	/// Returns true only for the three handled style names and false for any other. The hot state
	/// switches the button border and background, and the arrow color follows the matching button's
	/// IsHot.
	/// </summary>
	protected override bool UpdateStyle( DynamicStyle style, Element elmt )
	{
		RibbonStyle ribs = ( (RibbonStyler)style.Owner ).AppliedStyle;
		StyleColorSet cs = ribs.ColorSet;
		switch ( style.Name )
		{
			case "StackScrollButton" :
				style.Border = DpiHelper.ToDeviceThickness( 1 );

				if ( elmt.IsHot )
				{
					style.BorderBrush = cs.GetBrush( StyleColor.ButtonBoxHotBorder );
					style.BackBrushProvider = ribs.BrushSet.GetTile( StyleBrush.Hot );
				}
				else 
					style.BorderBrush = cs.GetBrush( StyleColor.ButtonBoxBorder );
				break;
			case "StackScrollArrowHPrev" :
				style.BackImage = ribs.GlyphSet.GetColored( StyleGlyph.SmallArrowLeft, cs[( ButtonPrevious.IsHot ? StyleColor.FormScrollArrowHot : StyleColor.FormScrollArrow )], false );
				break;
			case "StackScrollArrowHNext" :
				style.BackImage = ribs.GlyphSet.GetColored( StyleGlyph.SmallArrowRight, cs[( ButtonNext.IsHot ? StyleColor.FormScrollArrowHot : StyleColor.FormScrollArrow )], false );
				break;
			default :
				return false;
		}

		return true;
	}

	internal void ApplyStyle( RibbonStyler officeStyle )
	{
		RibbonStyle ribs = officeStyle.AppliedStyle;
		Style btnStyle = officeStyle[XMenuStyles.StackScrollButton];
		ButtonPrevious.Style = btnStyle; // 共用Style
		ButtonNext.Style = btnStyle;

		this.ButtonSize = ribs.ConstSet[StyleConst.StackScrollButtonHeight];

		// Both buttons take the tab area height, so they match the height of the tab row.
		ButtonPrevious.Height = ButtonNext.Height = ribs.ConstSet[StyleConst.TabAreaHeight];

		_imgPrev.Style = officeStyle[XMenuStyles.StackScrollArrowHPrev];
		_imgPrev.Size = _imgPrev.Style.Inflate( ribs.GlyphSet.GetSize( StyleGlyph.SmallArrowLeft ) );

		_imgNext.Style = officeStyle[XMenuStyles.StackScrollArrowHNext];
		_imgNext.Size = _imgNext.Style.Inflate( ribs.GlyphSet.GetSize( StyleGlyph.SmallArrowRight ) );
	}

	internal void ApplyCompactStyle( RibbonThemeSet tabDefStyle )
	{
		base.ButtonPrevious.Style = tabDefStyle[DropDownStyles.StackScrollButton];
		base.ButtonNext.Style = tabDefStyle[DropDownStyles.StackScrollButton];
		this.Style = tabDefStyle[RibbonStyles.OuterElement];
		// Button size and height are fixed values scaled for the current DPI rather than read from
		// a constant set.
		this.ButtonSize = DpiHelper.ToDevice( 12 );
		ButtonPrevious.Height = ButtonNext.Height = DpiHelper.ToDevice( 25 );

		Style sty = tabDefStyle[DropDownStyles.StackScrollArrowHNext];
		this._imgNext.Style = sty;
		// The width adds the horizontal margins to the image width, while the height is the image
		// height alone; for example, a 7-wide image with Margins.Width 4 gives width 11.
		this._imgNext.Size = new Size( sty.BackImage.Width + sty.Margins.Width, sty.BackImage.Height );

		sty = tabDefStyle[DropDownStyles.StackScrollArrowHPrev];
		this._imgPrev.Style = sty;
		this._imgPrev.Size = new Size( sty.BackImage.Width + sty.Margins.Width, sty.BackImage.Height );
	}

	internal void MarkScrollRequested()
	{
		_boundRequested = true;
	}

	/// <summary>
	/// Scrolls only when a request is pending, then clears it, so repeated calls without a new mark
	/// do nothing.
	/// </summary>
	internal void ScrollIntoView( Element panel )
	{
		if ( _boundRequested )
		{
			_boundRequested = false;
			this.ScrollablePanel.ScrollIntoView( panel );
		}
	}
}

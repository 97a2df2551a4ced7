// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonLayout
{
	internal QuickAccessToolbarItem QatElement;
	internal AppMenuButton MenuButton;
}

partial class RibbonLayout
{
	internal RibbonOfficeStyle OfficeStyle = new RibbonOfficeStyle();
	internal void OnMinimizeToggle() { }
	internal C1.Framework.Element BottomBar;
	internal void RefreshLayout() { }
	internal void ToggleMinimized() { }
	internal RibbonQatContextMenu QatContextMenu;
	internal void i() { }
	internal void m() { }
	internal RibbonThemeSet ThemeSet;
	internal RibbonElement bj;
	internal bool QatMenuVisible;
	/// <summary>The quick access tool bar is shown (RibbonQat.Visible): its area takes no room when not.</summary>
	internal bool QatVisible { get { return IsContentVisible; } set { qat.Visible = value; IsContentVisible = value; } }
	internal bool QatEnabled;
}

namespace C1.Win.C1Ribbon
{
	/// <summary>The Office look a ribbon layout draws with.</summary>
	internal class RibbonOfficeStyle
	{
		internal bool IsBlack;
	}
}

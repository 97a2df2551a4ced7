// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class SplitButtonElement
{
	internal bool IsKeyboardSelected;
	internal bool IsSplit;
	internal bool HasAppMenuLayout;
	internal bool HasAppSubMenuLayout;
	internal bool IsLabelWrapped;
	internal bool TextSplitPending;
	internal bool ToolTipFromLabel;
	internal bool HasStatusBarLayout;
}


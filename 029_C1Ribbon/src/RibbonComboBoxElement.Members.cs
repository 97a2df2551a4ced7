// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonComboBoxElement
{
	internal bool IsPopupResizable;
	internal bool IsListDroppedDown;
	internal bool IsKeyboardSelected;
	internal bool IsEditing;
	internal bool IsSplit;
	internal bool SelectionTextApplied;
	internal bool TextEdited;
	internal bool ToolTipFromLabel;
	internal bool OpeningFromKeyboard;
	internal bool InGotFocus;
	internal bool AutoCompleteEnabled;
	internal bool AutoCompleteSuspended;
	internal bool AutoCompleteApplied;
	internal void SetGapFromPreviousCombobox(int gap) { }
	internal void SetTextAreaMaxLength(int length) { }
	internal bool AllowDropDownResize;
	internal bool ShowItemImages;
}


// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class NumericBoxElement
{
	internal bool SuppressEditorUpdate;
	internal bool IsEditing;
	internal bool ToolTipFromLabel;
	internal bool HasTextFocus;
	internal bool fj_;
	internal bool SelectAllOnMouseUp;
	internal bool InternalTextChange;
	internal bool InGotFocus;
	internal void CommitPendingEdit() { }
	internal void PasteText() { }
	internal void ClearText() { }
	internal void CopyText() { }
}

partial class NumericBoxElement
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}

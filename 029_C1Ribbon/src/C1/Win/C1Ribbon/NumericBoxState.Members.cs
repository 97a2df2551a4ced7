// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	/// <summary>RibbonNumericBox's names for the settings and events that RibbonNumericBox2 keeps and copies to the elements.</summary>
	partial class NumericBoxState
	{
		/// <summary>
		/// Reads and writes the inherited DecimalPlaces through base, because the DecimalPlaces
		/// declared below with new hides it; without the base qualifier this property would forward
		/// to ImageIndex instead.
		/// </summary>
		internal int LabelWidth { get { return base.DecimalPlaces; } set { base.DecimalPlaces = value; } }
		internal int TextAreaWidth { get { return GroupSizing; } set { GroupSizing = value; } }
		internal string CueBanner { get { return Tag; } set { Tag = value; } }
		internal System.Windows.Forms.HorizontalAlignment TextAlign { get { return Order; } set { Order = value; } }
		internal bool ValueIsNull { get { return IsInQat; } set { IsInQat = value; } }
		/// <summary>
		/// Like the members around it, this only forwards: each getter and setter reads or writes
		/// the member on its right, so any range check or change notice comes from that member
		/// alone.
		/// </summary>
		internal decimal Value { get { return IsActive; } set { IsActive = value; } }
		/// <summary>
		/// Hands the editor to SyncTextToPeers unchanged; nothing is checked here, so a null editor
		/// reaches it as is.
		/// </summary>
		internal void SyncText(C1.Win.C1Ribbon.NumericTextEditor editor) { SyncTextToPeers(editor); }
		internal bool ClearPendingEdit() { return CommitPending(); }
		internal decimal Minimum { get { return Font; } set { Font = value; } }
		internal decimal Maximum { get { return TextColor; } set { TextColor = value; } }
		internal void SetValueSilently(decimal value) { SetFixedValueSilently(value); }
		internal decimal Increment { get { return Step; } set { Step = value; } }
		internal string Format { get { return Prefix; } set { Prefix = value; } }
		/// <summary>
		/// New hides the inherited DecimalPlaces only for code that holds this object as
		/// NumericBoxState; code holding it as its base type still reaches the base member, not
		/// ImageIndex.
		/// </summary>
		internal new int DecimalPlaces { get { return ImageIndex; } set { ImageIndex = value; } }
		internal string CurrencySymbol { get { return ImageName; } set { ImageName = value; } }
		internal int PositivePattern { get { return LargeImageIndex2; } set { LargeImageIndex2 = value; } }
		internal int NegativePattern { get { return SmallImageIndex2; } set { SmallImageIndex2 = value; } }
		internal int SpinButtonPressDelay { get { return RepeatDelay; } set { RepeatDelay = value; } }
		internal int SpinButtonPressInterval { get { return RepeatInterval; } set { RepeatInterval = value; } }
		internal bool ReadOnly { get { return Enabled; } set { Enabled = value; } }
		internal System.Windows.Forms.ContextMenuStrip ContextMenuStrip { get { return Resizable; } set { Resizable = value; } }
		/// <summary>
		/// These accessors keep no delegate of their own: a handler added to GotFocus is stored on
		/// MouseEntered, so it runs whenever MouseEntered is raised, and removing it here takes it
		/// off MouseEntered.
		/// </summary>
		internal event System.EventHandler GotFocus { add { MouseEntered += value; } remove { MouseEntered -= value; } }
		internal System.EventHandler GetGotFocusHandler() { return GetEnterHandler(); }
		internal event System.EventHandler LostFocus { add { MouseLeft += value; } remove { MouseLeft -= value; } }
		internal System.EventHandler GetLostFocusHandler() { return GetLeaveHandler(); }
		/// <summary>
		/// The key, text and commit events follow the same pattern, each storing its handlers on
		/// the event with the 2 suffix.
		/// </summary>
		internal event System.Windows.Forms.KeyEventHandler KeyDown { add { KeyDown2 += value; } remove { KeyDown2 -= value; } }
		internal event System.Windows.Forms.KeyPressEventHandler KeyPress { add { KeyPress2 += value; } remove { KeyPress2 -= value; } }
		internal event System.Windows.Forms.KeyEventHandler KeyUp { add { KeyUp2 += value; } remove { KeyUp2 -= value; } }
		internal event System.EventHandler TextChanged { add { TextChanged2 += value; } remove { TextChanged2 -= value; } }
		internal event System.EventHandler ChangeCommitted { add { ChangeCommitted2 += value; } remove { ChangeCommitted2 -= value; } }
		internal event System.EventHandler ChangeCanceled { add { ChangeCanceled2 += value; } remove { ChangeCanceled2 -= value; } }
		/// <summary>
		/// From here the handlers go to the events named on the right, so raising LargeImage,
		/// SmallImage, LargeImageIndex or SmallImageIndex runs handlers added to these four events.
		/// </summary>
		internal event System.EventHandler ValueChanged { add { LargeImage += value; } remove { LargeImage -= value; } }
		internal event C1.Win.C1Ribbon.PrepareNumberFormatEventHandler PrepareNumberFormat { add { SmallImage += value; } remove { SmallImage -= value; } }
		internal event System.EventHandler FormatChanged { add { LargeImageIndex += value; } remove { LargeImageIndex -= value; } }
		internal event C1.Win.C1Ribbon.SpinButtonClickEventHandler SpinButtonClick { add { SmallImageIndex += value; } remove { SmallImageIndex -= value; } }
	}
}

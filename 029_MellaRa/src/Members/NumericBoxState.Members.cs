// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class NumericBoxState
	{
		internal string Label;
		internal int LabelWidth;
		internal int GapBeforeTextArea;
		internal int TextAreaWidth;
		internal string CueBanner;
		internal System.Windows.Forms.HorizontalAlignment TextAlign;
		internal bool ValueIsNull;
		internal decimal Value;
		internal void SyncText(C1.Win.MellaRa.NumericTextEditor editor) { }
		internal bool ClearPendingEdit() { return default(bool); }
		internal decimal Minimum;
		internal decimal Maximum = 100;
		internal void SetValueSilently(decimal a0) { }
		internal decimal Increment;
		internal string Format;
		internal int DecimalPlaces;
		internal string CurrencySymbol;
		internal int PositivePattern;
		internal int NegativePattern;
		internal int SpinButtonPressDelay;
		internal int SpinButtonPressInterval;
		internal bool ReadOnly;
		internal System.Windows.Forms.ContextMenuStrip ContextMenuStrip;
		internal event System.EventHandler GotFocus;
		internal System.EventHandler GetGotFocusHandler() { return default(System.EventHandler); }
		internal event System.EventHandler LostFocus;
		internal System.EventHandler GetLostFocusHandler() { return default(System.EventHandler); }
		internal event System.Windows.Forms.KeyEventHandler KeyDown;
		internal System.Windows.Forms.KeyEventHandler GetKeyDownHandler() { return default(System.Windows.Forms.KeyEventHandler); }
		internal event System.Windows.Forms.KeyPressEventHandler KeyPress;
		internal System.Windows.Forms.KeyPressEventHandler GetKeyPressHandler() { return default(System.Windows.Forms.KeyPressEventHandler); }
		internal event System.Windows.Forms.KeyEventHandler KeyUp;
		internal System.Windows.Forms.KeyEventHandler GetKeyUpHandler() { return default(System.Windows.Forms.KeyEventHandler); }
		internal event System.EventHandler TextChanged;
		internal System.EventHandler GetTextChangedHandler() { return default(System.EventHandler); }
		internal event System.EventHandler ChangeCommitted;
		internal System.EventHandler GetChangeCommittedHandler() { return default(System.EventHandler); }
		internal event System.EventHandler ChangeCanceled;
		internal System.EventHandler GetChangeCanceledHandler() { return default(System.EventHandler); }
		internal event System.EventHandler ValueChanged;
		internal System.EventHandler GetValueChangedHandler() { return default(System.EventHandler); }
		internal event C1.Win.MellaRa.PrepareNumberFormatEventHandler PrepareNumberFormat;
		internal C1.Win.MellaRa.PrepareNumberFormatEventHandler GetPrepareNumberFormatHandler() { return default(C1.Win.MellaRa.PrepareNumberFormatEventHandler); }
		internal event System.EventHandler FormatChanged;
		internal System.EventHandler GetFormatChangedHandler() { return default(System.EventHandler); }
		internal event C1.Win.MellaRa.SpinButtonClickEventHandler SpinButtonClick;
		internal C1.Win.MellaRa.SpinButtonClickEventHandler GetSpinButtonClickHandler() { return default(C1.Win.MellaRa.SpinButtonClickEventHandler); }
	}
}

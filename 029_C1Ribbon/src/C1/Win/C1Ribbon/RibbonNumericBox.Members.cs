// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonNumericBox
	{
		// What the element reports, as DatePickerItem reports it to RibbonDatePicker.
		internal void n(C1.Win.C1Ribbon.SpinButtonClickEventArgs spinButtonClickEventArgs) { RaiseSpinButtonClick(spinButtonClickEventArgs); }
		internal void b(bool a0, decimal a1) { SetValueInternal(a0, a1); }
		internal void i() { ContainerRef(); }
		internal void l() { RaisePrepareNumberFormat(); }
		internal void a(NumericBoxElement a0) { AttachEditor((NumericTextEditor)a0); }
		internal void e(System.Windows.Forms.KeyEventArgs args) { RaiseKeyDown(args); }
		internal void j() { RaiseChangeCanceled(); }
		internal void f(System.Windows.Forms.KeyPressEventArgs args) { RaiseKeyPress(args); }
		internal void g(System.Windows.Forms.KeyEventArgs args) { RaiseKeyUp(args); }
		internal void c() { RaiseGotFocus(); }
		internal void d() { RaiseLostFocus(); }
	}
}


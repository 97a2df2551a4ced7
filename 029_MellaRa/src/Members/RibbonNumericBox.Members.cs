// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class RibbonNumericBox
	{
		internal void n(C1.Win.MellaRa.SpinButtonClickEventArgs spinButtonClickEventArgs) { }
		internal void b(bool a0, decimal a1) { }
		internal void i() { }
		internal void l() { }
		internal void a(NumericBoxElement a0) { }
		internal void e(System.Windows.Forms.KeyEventArgs args) { }
		internal void j() { }
		internal void f(System.Windows.Forms.KeyPressEventArgs args) { }
		internal void g(System.Windows.Forms.KeyEventArgs args) { }
		internal void c() { }
		internal void d() { }
	}
}

namespace C1.Win.MellaRa
{
	partial class RibbonNumericBox
	{
	}
}

namespace C1.Win.MellaRa
{
	partial class RibbonNumericBox
	{
	}
}

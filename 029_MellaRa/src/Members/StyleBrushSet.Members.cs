// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class StyleBrushSet
	{
		internal C1.Framework.IBrushProvider GetStyleBrush(C1.Win.MellaRa.StyleBrush dropDownHotItem) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider b(C1.Win.MellaRa.StyleBrush hot) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider GetTile(C1.Win.MellaRa.StyleBrush hot) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider CreateVariableStyleBrush(C1.Win.MellaRa.StyleBrush styleBrush, System.Drawing.Rectangle a1) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider GetBrushInMixture(C1.Win.MellaRa.StyleBrush sbrush, System.Drawing.Rectangle a1) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider Synchronize(C1.Win.MellaRa.StyleBrush pressed) { return default(C1.Framework.IBrushProvider); }
		internal void SetBrush(C1.Win.MellaRa.StyleBrush brush, object a1) { }
		internal C1.Framework.IBrushProvider CreateProvider(C1.Win.MellaRa.StyleBrush formPressedButton) { return default(C1.Framework.IBrushProvider); }
		internal C1.Framework.IBrushProvider CreateBrushProvider(C1.Win.MellaRa.StyleBrush tabBackground2) { return default(C1.Framework.IBrushProvider); }
	}
}

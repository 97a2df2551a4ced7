// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class ThemeReader
	{
		internal C1.Win.MellaRa.ThemeLightness GetEnum(string a0, C1.Win.MellaRa.ThemeLightness blue) { return default(C1.Win.MellaRa.ThemeLightness); }
		internal bool HasValue(string key) { return default(bool); }
		internal void GetFont(string key) { }
		internal void GetColor(string key) { }
		internal int GetInt(string key) { return default(int); }
		internal void GetBool(string key) { }
		internal void GetImage(string key) { }
		internal C1.Win.MellaRa.VisualStyle GetValue(string a0, C1.Win.MellaRa.VisualStyle custom) { return default(C1.Win.MellaRa.VisualStyle); }
	}
}

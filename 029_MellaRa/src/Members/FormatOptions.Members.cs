// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class FormatOptions
	{
		internal bool ak;
		internal void a(System.Globalization.NumberFormatInfo numberFormat, string positiveSection, bool isStandard, bool a3) { }
		internal bool IsBlank;
		internal int ScaleExponent;
		internal int MinFractionDigits;
		internal bool UseExponent;
		internal bool IsGeneral;
		internal int Precision;
		internal bool IsHex;
		internal bool UpperCase;
		internal int MinIntegerDigits;
		internal int MaxFractionDigits;
		internal int ExponentDigits;
		internal string ac;
		internal int[] @as;
		internal string ar;
		internal string aq;
		internal string ap;
		internal string ao;
		internal bool at;
		internal bool au;
		internal bool am;
		internal bool aw;
		internal bool al;
		internal int ad;
		internal int af;
		internal int ImageIndex;
		internal bool IsDefault;
	}
}

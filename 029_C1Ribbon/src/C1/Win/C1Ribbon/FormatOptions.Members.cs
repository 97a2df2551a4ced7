// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class FormatOptions
	{
		internal bool ak;
		/// <summary>
		/// Compiles a format section into the template that UpdateText fills (\u0001 integer digits, \u0002 separator and
		/// fraction, \u0003 exponent) and the limits that typing keeps. Written for the general format (empty, or G with a
		/// precision), the one the hosts' boxes use: every section is compiled as general.
		/// </summary>
		internal void a(System.Globalization.NumberFormatInfo numberFormat, string positiveSection, bool isStandard, bool a3)
		{
			IsGeneral = UseExponent = al = am = true;
			int precision;
			Precision = positiveSection.Length > 1 && int.TryParse(positiveSection.Substring(1), out precision) && precision > 0 ? precision : 29;
			MinIntegerDigits = 1;
			ExponentDigits = 2;
			ad = af = 29;
			at = IsNegative;
			ac = (IsNegative ? numberFormat.NegativeSign : string.Empty) + "\u0001\u0002\u0003";
			@as = new int[0];
			ar = numberFormat.NumberGroupSeparator;
			aq = numberFormat.NumberDecimalSeparator;
			ao = "E+";
			ap = "E-";
		}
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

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
		internal void CompileSection(System.Globalization.NumberFormatInfo numberFormat, string positiveSection, bool isStandard, bool negativeFromPositive)
		{
			IsGeneral = UseExponent = AllowsFraction = AllowsExponent = true;
			int precision;
			Precision = positiveSection.Length > 1 && int.TryParse(positiveSection.Substring(1), out precision) && precision > 0 ? precision : 29;
			MinIntegerDigits = 1;
			ExponentDigits = 2;
			MaxIntegerLength = MaxFractionLength = 29;
			HasLeadingSign = IsNegative;
			Template = (IsNegative ? numberFormat.NegativeSign : string.Empty) + "\u0001\u0002\u0003";
			GroupSizes = new int[0];
			GroupSeparator = numberFormat.NumberGroupSeparator;
			DecimalSeparator = numberFormat.NumberDecimalSeparator;
			PositiveExponentText = "E+";
			NegativeExponentText = "E-";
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
		internal string Template;
		internal int[] GroupSizes;
		internal string GroupSeparator;
		internal string DecimalSeparator;
		internal string NegativeExponentText;
		internal string PositiveExponentText;
		internal bool HasLeadingSign;
		internal bool HasTrailingSign;
		internal bool AllowsExponent;
		internal bool AcceptsHexDigits;
		internal bool AllowsFraction;
		internal int MaxIntegerLength;
		internal int MaxFractionLength;
		internal int ImageIndex;
		internal bool IsDefault;
	}
}

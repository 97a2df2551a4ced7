/*
 * Holds fixed numeric, size, colour, decimal and string values in one static class that other code
 * reads directly. Every int and long member is const, so its value is copied into each use when
 * that code is compiled. The Size, Color, decimal and string members are static readonly. They are
 * set once when the type is initialized and never change after that, so there is no mutable shared
 * state and no required order of calls.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using PA = C1.Win.C1Ribbon.Localization.Strings.MiscStrings;
using C1.Win.C1Ribbon;

/// <summary>
/// Shared default layout and behaviour values.
/// </summary>
internal static partial class RibbonSizes
{
	internal const int b = 800;
	internal const int c = 350;
	internal const int d = 23;
	internal const int e = 0;
	internal const int f = 150;

	internal const int g = 22;
	internal const int h = 22;

	internal const int i = 5;
	internal const int j = 8;
	internal const int k = 14;
	internal const int l = 40;
	internal const int m = 102;
	internal const int n = 80;
	internal const int o = 30;
	internal const int p = 9998;
	internal const int q = 2;
	internal const int r = 100;
	internal const int s = 7;
	internal const int t = 8;
	internal const int u = 3;
	internal const int v = 22;
	internal const int w = 21;
	internal const int x = 15;
	internal const int y = 250;
	internal const int z = 98;
	internal const int aa = 0;
	internal const int ab = 72;
	internal const int ac = 100;
	internal const int ad = 60;
	internal const int ae = 29;
	internal const int af = 14;
	internal const int ag = 100;
	internal const int ah = 0;
	internal const int ai = 10;
	internal const int aj = 100;
	internal const int ak = 0;
	internal const int al = 24;
	internal const int am = 21;
	internal const int an = 5;
	internal const int ao = 102;
	internal const int ap = 19;
	internal const int aq = 79;
	internal const int ar = 0;
	internal const int @as = 0;
	internal const int at = 20;
	internal const int au = -1;
	/// <summary>
	/// The string is read once, when the class's static fields are initialized, and that value is
	/// kept from then on.
	/// </summary>
	internal static readonly string a = PA.PaDefault;
	/// <summary>
	/// This is 32 by 32, twice each side of SmallImageSize, which is 16 by 16.
	/// </summary>
	internal static readonly Size LargeImageSize = new Size(32, 32);
	internal static readonly Size AppButtonSize = new Size(46, 44);
	internal static readonly Size SmallImageSize = new Size(16, 16);
	/// <summary>
	/// ComboArrowSize and SplitDropDownArrowSize are both 5 by 4, but they are separate fields, so
	/// changing one leaves the other as it is.
	/// </summary>
	internal static readonly Size ComboArrowSize = new Size(5, 4);
	internal static readonly Size SplitDropDownArrowSize = new Size(5, 4);
	/// <summary>
	/// The 72 and 60 here repeat the values of ab and ad as separate literals, so changing one
	/// place does not change the other.
	/// </summary>
	internal static readonly Size cq = new Size(72, 60);
	internal static readonly Size cr = Size.Empty;
	internal static readonly Size cs = new Size(25, 24);
	internal static readonly Size ct = new Size(13, 22);
	internal static readonly Size ArrowCellSize = new Size(12, 22);
	internal static readonly Size cv = new Size(7, 22);
	internal static readonly Size cw = new Size(17, 16);
	/// <summary>
	/// Color.Red and Color.Black are known colours. Color equality also compares that state, so a
	/// Color built from the same ARGB values with FromArgb does not equal these under ==.
	/// </summary>
	internal static readonly Color DefaultSecondColor = Color.Red;
	internal static readonly Color DefaultFirstColor = Color.Black;
	/// <summary>
	/// The decimal range is converted to double so it can be compared with double values. The
	/// conversion rounds, so the bounds are approximate.
	/// </summary>
	internal static readonly double MinDecimalAsDouble = Convert.ToDouble(decimal.MinValue);
	/// <summary>
	/// decimal.MaxValue is 79228162514264337593543950335. The double keeps only about 15 to 17
	/// significant digits of it, roughly 7.92e28.
	/// </summary>
	internal static readonly double MaxDecimalAsDouble = Convert.ToDouble(decimal.MaxValue);
	internal static readonly decimal db = 1M;
	internal static readonly decimal dc = 100M;
	internal static readonly decimal dd = decimal.Zero;

	internal const int av = -1;
	internal const int aw = 500;
	internal const int ax = 150;
	internal const int ay = 23;
	internal const int az = 6;
	internal const int ba = 30;
	internal const int bb = 50;
	internal const int bc = 20;
	internal const int bd = 6;
	internal const int be = 12;
	internal const int bf = 4;
	internal const int bg = 3;
	internal const int bh = 100;
	internal const int bi = 80;
	internal const int bj = 250;
	internal const int bk = 24;
	internal const int bl = 80;
	internal const int bm = 22;
	internal const int bn = 20;
	internal const int bo = 12;
	internal const int bp = 70;
	internal const int bq = 5;
	internal const int br = 3;
	/// <summary>
	/// These equal the tooltip delay defaults used in ToolTipSettings, 900 and 1000000
	/// milliseconds. They are repeated there as literals, so change both places together.
	/// </summary>
	internal const int bs = 900;
	internal const int bt = 1000000;
	internal const int bu = 100;
	internal const int bv = 0;
	internal const int bw = 500;
	internal const int bx = 150;
	internal const int by = 5;
	internal const int bz = 25;
	internal const int ca = 0;
	internal const int cb = 120;
	internal const int cc = 20;
	internal const int cd = 20;
	internal const int ce = 27;
	internal const int cf = 22;
	internal const int cg = 60;
	/// <summary>
	/// ch holds the same 1000000 as bt, but as a long with its own literal, so the two values do
	/// not follow each other.
	/// </summary>
	internal const long ch = 1000000L;
	internal const long ci = 3000000L;
	internal const long cj = 1500000L;
	internal const long ck = 4000000L;
}

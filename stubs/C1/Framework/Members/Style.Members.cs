// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class Style
	{
		/// <summary>A style made by a theme or styler object (kept as its owner object).</summary>
		public Style(object theme) { Theme = theme; }

		/// <summary>The theme or styler that made this style.</summary>
		public object Theme { get; set; }

		/// <summary>A content width grown by the horizontal padding and border.</summary>
		public int InflateWidth(int width) { return width + (Padding + Border).Horizontal; }
		/// <summary>A content height grown by the vertical padding and border.</summary>
		public int InflateHeight(int height) { return height + (Padding + Border).Vertical; }
		/// <summary>A content size grown by the padding and border.</summary>
		public System.Drawing.Size Inflate(System.Drawing.Size size) { return new System.Drawing.Size(InflateWidth(size.Width), InflateHeight(size.Height)); }
		public System.Drawing.Size Inflate(int width, int height) { return new System.Drawing.Size(InflateWidth(width), InflateHeight(height)); }
		/// <summary>An outer size shrunk by the padding and border.</summary>
		public System.Drawing.Size Deflate(System.Drawing.Size size) { var p = Padding + Border; return new System.Drawing.Size(Math.Max(0, size.Width - p.Horizontal), Math.Max(0, size.Height - p.Vertical)); }
		public System.Drawing.Brush ForeBrush { get; set; }
		public int DeflateHeight(int height) { return Math.Max(0, height - (Padding + Border).Vertical); }
		/// <summary>The margins, mirrored left to right when the style is right-to-left.</summary>
		public Thickness MarginsRtl { get { var m = Margins; return RightToLeft ? new Thickness(m.Right, m.Top, m.Left, m.Bottom) : m; } }
		public System.Windows.Forms.Cursor Cursor { get; set; }
		public bool ImageAllowFlip { get; set; }
		public bool BackImageAllowFlip { get; set; }
		public C1.Framework.Thickness PaddingRtl { get; set; }
		/// <summary>The style computed for the element's states (hot, pressed, ...); set once the style is complete.</summary>
		public C1.Framework.DynamicStyle Dynamic { get; private set; }
		/// <summary>Marks the style complete and attaches the dynamic style that its elements' states use.</summary>
		public void Freeze(C1.Framework.DynamicStyle dynamicStyle) { Dynamic = dynamicStyle; }
	}
}

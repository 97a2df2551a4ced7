// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class DynamicStyle
	{
		/// <summary>A dynamic style that changes nothing.</summary>
		public static readonly DynamicStyle Empty = new DynamicStyle();
		public DynamicStyle(Style baseStyle) { BaseStyle = baseStyle; }
	}
}

// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class StackPanel
	{
		/// <summary>The topmost element above this panel.</summary>
		public Element Root { get { Element e = this; while (e.Parent != null) e = e.Parent; return e; } }
	}
}

// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class ControlHostElement
	{
		public void SetHeight(int height) { }
		public void SetWidth(int width) { }
	}
}

// Members of the framework stand-in that 029_MellaRa calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1SuperTooltip
{
	partial class C1SuperLabelLinkClickedEventArgs
	{
		public System.Windows.Forms.MouseButtons Button { get; set; }
		public string Target { get; set; }
	}
}

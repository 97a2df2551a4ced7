// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class FormButton
	{
		internal bool IsShown;
		/// <summary>A form button counts as present when it is shown (IsShown).</summary>
		public static implicit operator bool(FormButton button) { return button != null && button.IsShown; }
		internal bool k;
	}
}

// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class CheckButtonElement
	{
		/// <summary>The check state (Checked or Unchecked) of the button.</summary>
		public System.Windows.Forms.CheckState CheckState { get { return Checked ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; } set { Checked = value != System.Windows.Forms.CheckState.Unchecked; } }
		public int CheckBoxIndex { get; set; }
		public C1.Framework.Element CheckboxImageElement { get; set; } = new C1.Framework.ImageElement();
	}
}

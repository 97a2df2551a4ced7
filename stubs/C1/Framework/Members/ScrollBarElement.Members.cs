// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class ScrollBarElement
	{
		public C1.Framework.ButtonElement LineUpButton { get; set; } = new C1.Framework.ButtonElement();
		public C1.Framework.ButtonElement LineDownButton { get; set; } = new C1.Framework.ButtonElement();
		public bool ProportionalThumb { get; set; }
		public ButtonElement PageUpButton { get; set; } = new ButtonElement();
		public ButtonElement PageDownButton { get; set; } = new ButtonElement();
		public ScrollBarThumb Thumb { get; set; } = new ScrollBarThumb();
		public System.Windows.Forms.Orientation Orientation { get; set; }
		public int ButtonSize { get; set; }
		public event System.EventHandler ValueChanged;
		public int Value { get; set; }
		public int Minimum { get; set; }
		public int Maximum { get; set; }
		public int SmallChange { get; set; }
		public event System.EventHandler HotChanged;
	}
}

// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class DeferredRedraw
	{
		public void Cancel() { }
		public void Dispose() { }
		public bool TimerExpired { get; set; }
		public bool AfterTimerExpires { get; set; }
		public void CreateBackgroundImage(bool windowActive) { }
		public void Paint() { }
		public void ApplyBackgroundImage(bool windowActive) { }
		public void Reset() { }
	}
}

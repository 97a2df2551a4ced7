// The ribbon control. The class is missing from the part (its layout half is MellaRa.Layout.cs'
// RibbonLayout element); written from how the part and the hosts use it, on the pattern of C1StatusBar.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Util.Licensing;
using C1.Win.C1Themes.Shared;

namespace C1.Win.MellaRa
{
	/// <summary>The ribbon: application menu, quick access tool bar, tabs with groups of items, contextual tab groups.</summary>
	[ToolboxItem(true), DefaultEvent("RibbonEvent"), LicenseProvider()]
	public partial class MellaRa : XView, IRibbonHostView, RibbonHost, IRibbonElement, ISupportInitialize, IC1ThemeControl, IRibbonFormHost
	{
		private int _initCount;

		/// <summary>Starts a batch of property settings (designer code): layout waits for EndInit.</summary>
		public void BeginInit()
		{
			_initCount++;
		}

		/// <summary>Ends a batch of property settings and lays the ribbon out.</summary>
		public void EndInit()
		{
			if (_initCount > 0 && --_initCount == 0)
				RequestRefresh(true, true);
		}
	}
}

// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial interface IRibbonFormHost
	{
		/// <summary>
		/// IsLocked is the only property here with a setter; every other property is read-only to
		/// callers.
		/// </summary>
		bool IsLocked { get; set; }
		void Redraw();
		bool Visible { get; }
		bool Enabled { get; }
		void SetMinimized(bool a0);
		/// <summary>
		/// The seven trailing flags run in one fixed order: a visibility flag, then a second
		/// visibility flag, then three visibility and enabled pairs. All are plain bools, so a
		/// swapped argument still compiles.
		/// </summary>
		void ApplyWindowState(C1.Win.C1Ribbon.C1RibbonForm a0, bool windowActive, System.Windows.Forms.FormWindowState currentWindowState, System.Windows.Forms.FormBorderStyle a3, System.Drawing.Image ttbarImage, string titleText, bool isVisible, bool isVisible7, bool isEnabled, bool isVisible9, bool isEnabled10, bool isVisible11, bool isEnabled12);
		void ApplyVisualStyle(C1.Win.C1Ribbon.VisualStyle visualStyle);
		void AttachToForm(System.Windows.Forms.Form a0);
		void RefreshLayout();
		bool IsCollapsed { get; }
		bool CaptureF10Key { get; }
		void DetachFromForm();
		void ResetStyle();
		bool IsTopMost { get; }
		/// <summary>
		/// Takes the same seven-flag sequence, in the same order, as the tail of ApplyWindowState.
		/// </summary>
		void ApplyDisplayFlags(bool isVisible, bool isVisible1, bool isEnabled, bool isVisible3, bool isEnabled4, bool isVisible5, bool isEnabled6);
		/// <summary>
		/// Takes the same window state, border style and active flag as ApplyWindowState, but with
		/// the active flag last rather than first.
		/// </summary>
		void ApplyWindowMode(System.Windows.Forms.FormWindowState windowState, System.Windows.Forms.FormBorderStyle borderStyle, bool windowActive);
		int CaptionHeight { get; }
		void SetSize(int a0, int height);
		void SetCaption(string titleText);
		Rectangle ButtonBounds { get; }
		bool IsPointInside(int cx, int cy);
		void SetStatusText(string childText);
		void SetBackgroundImage(System.Drawing.Image a0);
		bool IsMinimized { get; }
		void ApplyRibbonStyle(C1.Win.C1Ribbon.RibbonStyle rs);
	}
}

// C1Ribbon as the host of its items (RibbonHost, IRibbonElement, IRibbonHostView): written on the pattern
// of C1StatusBar's implementation of the same interfaces.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1SuperTooltip;

namespace C1.Win.C1Ribbon
{
	public partial class C1Ribbon
	{
		/// <summary>
		/// Keeps the style, image lists and tooltip settings the ribbon's elements read, and routes
		/// the refresh requests of the RibbonHost and IRibbonHostView aliases into RequestRefresh.
		/// RequestRefresh records any style change in flags, then lays out and repaints only when
		/// the root element exists and no initialization or update batch is open. Deferred work is
		/// picked up by a later refresh, such as the one EndUpdate raises, or by the next paint.
		/// ApplyPendingStyle pushes the visual style into the root element once per change, and
		/// FitHeight then sizes the control to the laid out root.
		/// </summary>
		private RibbonStyle _ribbonStyle;
		private int _updateCount;
		private ImageList _smallImages;
		private ImageList _largeImages;
		private ToolTipSettings _toolTipSettings;
		private C1SuperTooltipBase _innerTooltip;

		/// <summary>True when the styles must be rebuilt on the next read.</summary>
		internal bool IsStyleChanged = true;

		internal bool IsInitializingNow
		{
			get { return _initCount > 0; }
		}

		/// <summary>The colours, sizes and fonts the ribbon draws with.</summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonStyle RibbonStyle
		{
			// A null field falls back to the shared RibbonStyle.Instance, so assigning null
			// restores that shared style.
			get { return _ribbonStyle ?? RibbonStyle.Instance; }
			set
			{
				_ribbonStyle = value;
				IsStyleChanged = true;
				RequestRefresh(true, true);
			}
		}

		/// <summary>The theme (built-in styles of the visual style) the ribbon draws with.</summary>
		internal RibbonThemeSet ThemeSet
		{
			// Until the root element exists, the theme comes only from the current visual style.
			get { return RootElementLazy != null ? RootElementLazy.StyleSet : RibbonThemeSet.GetInstance(_visualStyle); }
		}

		internal RibbonStyler Styler
		{
			get { return RootElementLazy.RibbonStyleSet; }
		}

		/// <summary>Gets or sets the image list of the small item images.</summary>
		[DefaultValue(null)]
		public ImageList SmallImageList
		{
			get { return _smallImages; }
			set { _smallImages = value; RequestRefresh(true, false); }
		}

		/// <summary>Gets or sets the image list of the large item images.</summary>
		[DefaultValue(null)]
		public ImageList LargeImageList
		{
			get { return _largeImages; }
			set { _largeImages = value; RequestRefresh(true, false); }
		}

		/// <summary>Gets the settings of the item tooltips.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public ToolTipSettings ToolTipSettings
		{
			// Created on first read, with the inner tooltip and the font current at that moment.
			get { return _toolTipSettings ?? (_toolTipSettings = new ToolTipSettings(InnerTooltip, Font)); }
		}

		internal C1SuperTooltipBase InnerTooltip
		{
			get { return _innerTooltip ?? (_innerTooltip = new C1SuperTooltipBase()); }
		}

		/// <summary>Occurs when an item of the ribbon raises an event.</summary>
		public event RibbonEventHandler RibbonEvent;

		protected virtual void OnRibbonEvent(RibbonEventArgs e)
		{
			// The handler is copied to a local first, so a handler removed between the check and
			// the call cannot lead to invoking null.
			RibbonEventHandler h = RibbonEvent;
			if (h != null)
				h(this, e);
		}

		internal bool HasVisibleTabs
		{
			get
			{
				// An empty tab collection, or one whose tabs are all hidden, yields false.
				foreach (RibbonTab t in _tabs)
					if (t.Visible)
						return true;
				return false;
			}
		}

		internal bool HasRootElement()
		{
			return RootElementLazy != null;
		}

		internal void BeginUpdate()
		{
			_updateCount++;
		}

		internal void EndUpdate()
		{
			// The guard keeps the counter from going below zero on an unmatched call, and only the
			// call that closes the outermost batch refreshes. Example: after two BeginUpdate
			// calls, the first EndUpdate leaves 1 and does nothing, and the second reaches 0 and
			// refreshes both structure and style.
			if (_updateCount > 0 && --_updateCount == 0)
				RequestRefresh(true, true);
		}

		/// <summary>Marks the layout dirty and lays the ribbon out again (unless initializing or updating).</summary>
		internal void RequestRefresh(bool structural, bool style)
		{
			// The style flags are set before the early returns, so a style change requested while
			// deferred is still applied by a later refresh or paint.
			if (style)
				IsStyleChanged = _stylePending = true;
			if (RootElementLazy == null || _initCount > 0 || _updateCount > 0)
				return;
			RootElementLazy.SetDirty(true);
			// While painting, only the dirty mark is set and the rest of the refresh is skipped.
			if (InPaint)
				return;
			EnsureActiveTab();
			ApplyPendingStyle();
			// Layout and height fitting need a window handle; without one the control is only
			// invalidated.
			if (IsHandleCreated)
			{
				PerformElementLayout();
				FitHeight();
			}
			Invalidate();
		}

		/// <summary>The control is as high as its laid out ribbon.</summary>
		private void FitHeight()
		{
			int h = RootElementLazy.Height;
			// A zero height from a root not yet laid out is ignored, and an equal height is
			// skipped, so ClientSize is only set when it really changes.
			if (h > 0 && ClientSize.Height != h)
				ClientSize = new Size(ClientSize.Width, h);
		}

		internal void InvalidateVisual(bool all)
		{
			Invalidate();
		}

		/// <summary>True when the layout's elements must take the styles of the visual style again.</summary>
		private bool _stylePending = true;

		/// <summary>Gives the layout's elements the styles of the visual style, when they changed.</summary>
		private void ApplyPendingStyle()
		{
			if (!_stylePending || RootElementLazy == null)
				return;
			// The flag is cleared before the style is applied, so a refresh started from inside
			// the style application returns early instead of applying it again.
			_stylePending = false;
			RootElementLazy.VisualStyle = _visualStyle;
			UpdateAppMenuVisibility();
			RootElementLazy.ApplyStyle();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			// Pending styles are applied before the base paint so the frame draws with them; the
			// height is fitted afterwards, again only outside initialization and update batches.
			if (_initCount == 0 && _updateCount == 0)
				ApplyPendingStyle();
			base.OnPaint(e);
			if (_initCount == 0 && _updateCount == 0 && RootElementLazy != null)
				FitHeight();
		}

		internal void SetVisualStyleDirect(VisualStyle style)
		{
			// Assigns the field directly rather than through the VisualStyle property, and the
			// refresh marks the style pending.
			_visualStyle = style;
			IsStyleChanged = true;
			RequestRefresh(true, true);
		}

		protected override void OnFontChanged(EventArgs e)
		{
			base.OnFontChanged(e);
			RequestRefresh(true, true);
		}

		#region RibbonHost

		bool RibbonHost.IsInitializing { get { return _initCount > 0; } }
		bool RibbonHost.IsUpdating { get { return _updateCount > 0; } }
		bool RibbonHost.IsDesignMode { get { return DesignMode; } }
		bool RibbonHost.IsDesignTime { get { return DesignMode; } }
		bool RibbonHost.IsInDesignMode { get { return DesignMode; } }
		bool RibbonHost.InDesignMode { get { return DesignMode; } }
		bool RibbonHost.IsRightToLeft { get { return RightToLeft == RightToLeft.Yes; } }
		bool RibbonHost.IsCustomStyle { get { return _visualStyle == VisualStyle.Custom; } }
		RibbonStyler RibbonHost.Styler { get { return Styler; } }
		ImageList RibbonHost.SmallImageList { get { return _smallImages; } }
		ImageList RibbonHost.LargeImageList { get { return _largeImages; } }
		ImageList RibbonHost.InternalSmallImageList { get { return _smallImages; } }
		ImageList RibbonHost.InternalLargeImageList { get { return _largeImages; } }
		ImageList RibbonHost.SmallImages { get { return _smallImages; } }
		ImageList RibbonHost.LargeImages { get { return _largeImages; } }
		/// <summary>
		/// Both the Images and ImageList aliases return the small image list.
		/// </summary>
		ImageList RibbonHost.Images { get { return _smallImages; } }
		ImageList RibbonHost.ImageList { get { return _smallImages; } }
		bool RibbonHost.HasToolTip { get { return EffectiveTooltip != null; } }
		C1SuperTooltipBase RibbonHost.ToolTip { get { return EffectiveTooltip; } }
		ToolTipSettings RibbonHost.ToolTipSettings { get { return ToolTipSettings; } }
		void RibbonHost.RefreshView(bool structural) { RequestRefresh(structural, false); }
		void RibbonHost.RefreshView(bool structural, bool style) { RequestRefresh(structural, style); }
		void RibbonHost.RefreshAll() { RequestRefresh(true, true); }
		void RibbonHost.PerformLayout(bool structural) { RequestRefresh(structural, false); }
		void RibbonHost.PerformLayout(bool structural, bool style) { RequestRefresh(structural, style); }
		void RibbonHost.SetDirty(bool structural) { RequestRefresh(structural, false); }
		void RibbonHost.SetDirty(bool structural, bool style) { RequestRefresh(structural, style); }
		void RibbonHost.Refresh(bool structural) { RequestRefresh(structural, false); }
		void RibbonHost.Refresh(bool structural, bool style) { RequestRefresh(structural, style); }
		/// <summary>
		/// Both overloads ignore their arguments and invalidate the whole control.
		/// </summary>
		void RibbonHost.InvalidateRibbon(bool all) { Invalidate(); }
		void RibbonHost.InvalidateRibbon(bool all, bool children) { Invalidate(); }

		void RibbonHost.RaiseRibbonEvent(IRibbonElement item, RibbonEventType eventType)
		{
			// The item must be a Component, or the cast throws InvalidCastException.
			OnRibbonEvent(new RibbonEventArgs((Component)item, eventType));
		}

		#endregion

		#region IRibbonElement / IRibbonHostView

		Element IRibbonElement.Surface { get { return RootElementLazy; } }
		/// <summary>
		/// The setter discards its value, so the ribbon always reports itself as the renderer.
		/// </summary>
		RibbonHost IRibbonElement.Renderer { get { return this; } set { } }
		bool IRibbonElement.IsSelected { get { return true; } }
		bool IRibbonElement.IsVisible { get { return DesignMode || Disposing || IsDisposed; } }
		string IRibbonElement.Caption { get { return Name; } }
		C1Ribbon IRibbonElement.Ribbon { get { return this; } }
		ItemKind IRibbonElement.Children { get { return ItemKind.None; } }

		/// <summary>
		/// These forward to the public properties, so the refresh those setters trigger still runs.
		/// </summary>
		void IRibbonHostView.ApplyRibbonStyle(RibbonStyle style) { RibbonStyle = style; }
		void IRibbonHostView.ApplyVisualStyle(VisualStyle style) { VisualStyle = style; }
		void IRibbonHostView.RefreshLayout() { RequestRefresh(true, false); }

		#endregion
	}
}

// The ribbon control. The class is missing from the part (its layout half is C1Ribbon.Layout.cs'
// RibbonLayout element); written from how the part and the hosts use it, on the pattern of C1StatusBar.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Util.Licensing;
using C1.Win.C1Themes.Shared;

namespace C1.Win.C1Ribbon
{
	/// <summary>The ribbon: application menu, quick access tool bar, tabs with groups of items, contextual tab groups.</summary>
	[ToolboxItem(true), DefaultEvent("RibbonEvent"), LicenseProvider()]
	public partial class C1Ribbon : XView, IRibbonHostView, RibbonHost, IRibbonElement, ISupportInitialize, IC1ThemeControl, IRibbonFormHost
	{
		private int _initCount;
		private RibbonApplicationMenu _applicationMenu;
		private RibbonTopToolBar _topToolBar;
		private RibbonConfigToolBar _configToolBar;
		private RibbonBottomToolBar _bottomToolBar;
		private RibbonQat _qat;
		private RibbonTabCollection _tabs;
		private RibbonTabGroupCollection _contextualTabGroups;
		private RibbonTab _selectedTab;
		private VisualStyle _visualStyle = VisualStyle.Office2007Blue;

		/// <summary>Creates a ribbon: application menu, tool bars, quick access tool bar, tab strip and the layout that shows them.</summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		public C1Ribbon()
		{
			// License validation runs before any state is built, as in C1StatusBar.
			ProviderInfo.Validate(typeof(C1Ribbon), this);

			SetStyle(ControlStyles.Selectable, false);
			SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
			SetStyle(ControlStyles.Opaque, true);
			base.ScrollBars = ScrollBars.None;
			base.BorderStyle = BorderStyle.None;
			base.Dock = DockStyle.Top;
			base.TabStop = false;

			_initCount++;
			_applicationMenu = new RibbonApplicationMenu();
			_topToolBar = new RibbonTopToolBar();
			_configToolBar = new RibbonConfigToolBar();
			_bottomToolBar = new RibbonBottomToolBar();
			_qat = new RibbonQat();
			TabRowAccess = new RibbonTabStrip(this);
			TabHeaderAreaAccess = new RibbonRowPanel(this);
			_tabs = new RibbonTabCollection(this);
			_contextualTabGroups = new RibbonTabGroupCollection(this);
			_applicationMenu.SetOwner(this);
			_topToolBar.SetOwner(this);
			_configToolBar.SetOwner(this);
			_bottomToolBar.SetOwner(this);
			_qat.SetOwner(this);
			RootElementLazy = new RibbonLayout(this);
			Element = RootElementLazy;
			Size = new Size(300, DpiHelper.ToDevice(StyleConstSet.DefaultValue(StyleConst.RibbonHeight)));
			_initCount--;
		}

		/// <summary>The layout element (header, tab strip, tab pages) shown by the ribbon.</summary>
		internal RibbonLayout RootElementLazy;

		/// <summary>The tab strip element that holds the tab headers.</summary>
		internal RibbonTabStrip TabRowAccess;

		/// <summary>The row that holds the contextual tab group headers.</summary>
		internal RibbonRowPanel TabHeaderAreaAccess;

		/// <summary>The layout, as the items that ask it for a new layout see it.</summary>
		internal new RibbonLayout Layout
		{
			get { return RootElementLazy; }
		}

		/// <summary>Gets the application menu.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonApplicationMenu ApplicationMenu
		{
			get { return _applicationMenu; }
		}

		/// <summary>Gets the tool bar at the top right of the ribbon.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonTopToolBar TopToolBar
		{
			get { return _topToolBar; }
		}

		/// <summary>Gets the tool bar at the right of the tab strip.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonConfigToolBar ConfigToolBar
		{
			get { return _configToolBar; }
		}

		/// <summary>Gets the tool bar at the bottom of the ribbon.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonBottomToolBar BottomToolBar
		{
			get { return _bottomToolBar; }
		}

		/// <summary>Gets the quick access tool bar.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonQat Qat
		{
			get { return _qat; }
		}

		/// <summary>The application menu component the designer code creates and hands to the ribbon.</summary>
		[Browsable(false)]
		public RibbonApplicationMenu ApplicationMenuHolder
		{
			get { return _applicationMenu; }
			set { if (value != null && value != _applicationMenu) { _applicationMenu = value; AttachHolder(value); } }
		}

		/// <summary>The quick access tool bar component the designer code hands to the ribbon.</summary>
		[Browsable(false)]
		public RibbonQat QatHolder
		{
			get { return _qat; }
			set { if (value != null && value != _qat) { _qat = value; AttachHolder(value); } }
		}

		/// <summary>The top tool bar component the designer code hands to the ribbon.</summary>
		[Browsable(false)]
		public RibbonTopToolBar TopToolBarHolder
		{
			get { return _topToolBar; }
			set { if (value != null && value != _topToolBar) { _topToolBar = value; AttachHolder(value); } }
		}

		/// <summary>The configuration tool bar component the designer code hands to the ribbon.</summary>
		[Browsable(false)]
		public RibbonConfigToolBar ConfigToolBarHolder
		{
			get { return _configToolBar; }
			set { if (value != null && value != _configToolBar) { _configToolBar = value; AttachHolder(value); } }
		}

		/// <summary>The bottom tool bar component the designer code hands to the ribbon.</summary>
		[Browsable(false)]
		public RibbonBottomToolBar BottomToolBarHolder
		{
			get { return _bottomToolBar; }
			set { if (value != null && value != _bottomToolBar) { _bottomToolBar = value; AttachHolder(value); } }
		}

		/// <summary>Takes a replaced holder into the ribbon and builds the layout again around it.</summary>
		private void AttachHolder(RibbonItem holder)
		{
			holder.SetOwner(this);
			// The checked tab shows its page in the new layout too.
			RibbonTabElement active = RootElementLazy.ActiveTab;
			RootElementLazy.SetActiveTab(null, active);
			RootElementLazy = new RibbonLayout(this);
			RootElementLazy.SetActiveTab(active, null);
			if (ClientSize.Width > 0)
				RootElementLazy.Width = ClientSize.Width;
			Element = RootElementLazy;
			IsStyleChanged = true;
			RequestRefresh(true, true);
		}

		/// <summary>Gets the tabs of the ribbon.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonTabCollection Tabs
		{
			get { return _tabs; }
		}

		/// <summary>Gets the contextual tab groups of the ribbon.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonTabGroupCollection ContextualTabGroups
		{
			get { return _contextualTabGroups; }
		}

		/// <summary>Gets or sets the visual style of the ribbon.</summary>
		[DefaultValue(VisualStyle.Office2007Blue)]
		public VisualStyle VisualStyle
		{
			get { return _visualStyle; }
			set
			{
				if (_visualStyle != value)
				{
					_visualStyle = value;
					SetVisualStyleDirect(value);
					Invalidate();
				}
			}
		}

		/// <summary>Occurs when the selected tab changes.</summary>
		public event EventHandler SelectedTabChanged;

		/// <summary>Raises SelectedTabChanged.</summary>
		protected virtual void OnSelectedTabChanged(EventArgs e)
		{
			EventHandler h = SelectedTabChanged;
			if (h != null)
				h(this, e);
		}

		internal void RaiseSelectedTabChanged()
		{
			OnSelectedTabChanged(EventArgs.Empty);
		}

		/// <summary>Gets or sets the selected tab (the checked tab of the tab strip).</summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonTab SelectedTab
		{
			get
			{
				RibbonTabElement active = RootElementLazy != null ? RootElementLazy.ActiveTab : null;
				return active != null ? active.AsRibbonTab : null;
			}
			set
			{
				if (value != null && !_tabs.Contains(value) && !IsContextualTab(value))
					throw new ArgumentException("The tab does not belong to this ribbon.");
				RootElementLazy.SetActiveTab(value != null ? value.TabElementInternal : null, RootElementLazy.ActiveTab);
				RequestRefresh(true, false);
			}
		}

		private bool IsContextualTab(RibbonTab tab)
		{
			foreach (RibbonContextualTabGroup g in _contextualTabGroups)
				if (g.Tabs.Contains(tab))
					return true;
			return false;
		}

		private int _lastTabIndex = -1;

		internal void SaveLastTabIndex()
		{
			_lastTabIndex = SelectedTabIndex;
		}

		/// <summary>Checks the last selected tab again, or else the first visible one, when no tab is checked.</summary>
		internal void RestoreLastTab()
		{
			if (RootElementLazy == null || RootElementLazy.ActiveTab != null)
				return;
			RibbonTab tab = _lastTabIndex >= 0 && _lastTabIndex < _tabs.Count && _tabs[_lastTabIndex].Visible ? _tabs[_lastTabIndex] : null;
			if (tab == null)
				foreach (RibbonTab t in _tabs)
					if (t.Visible)
					{
						tab = t;
						break;
					}
			if (tab != null)
				RootElementLazy.SetActiveTab(tab.TabElementInternal, null);
		}

		/// <summary>Gets or sets the index of the selected tab (-1: none), counting the ribbon's tabs and then
		/// the tabs of each contextual tab group, shown or not, as the hosts number them.</summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int SelectedTabIndex
		{
			get
			{
				RibbonTab t = SelectedTab;
				return t == null ? -1 : AllTabs().IndexOf(t);
			}
			set { SelectedTab = value < 0 ? null : (RibbonTab)AllTabs()[value]; }
		}

		private System.Collections.ArrayList AllTabs()
		{
			System.Collections.ArrayList all = new System.Collections.ArrayList(_tabs);
			foreach (RibbonContextualTabGroup g in _contextualTabGroups)
				all.AddRange(g.Tabs);
			return all;
		}

		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			RequestRefresh(true, true);
		}

		/// <summary>Selects the first tab that can be seen (an ordinary tab, else a tab of a shown contextual
		/// group) other than <paramref name="exclude"/>; used when the selected tab is hidden. While initializing
		/// (BeginInit to EndInit) none is picked: EndInit's refresh checks one, so its Select sees the finished form.</summary>
		internal void SelectFallbackTab(object exclude)
		{
			RibbonTabElement old = RootElementLazy.ActiveTab;
			if (_initCount > 0 && old == null)
				return;
			foreach (RibbonTab t in _tabs)
				if (t.Visible && t != exclude)
				{
					RootElementLazy.SetActiveTab(t.TabElementInternal, old);
					return;
				}
			foreach (RibbonContextualTabGroup g in _contextualTabGroups)
				if (g.Visible)
					foreach (RibbonTab t in g.Tabs)
						if (t.Visible && t != exclude)
						{
							RootElementLazy.SetActiveTab(t.TabElementInternal, old);
							return;
						}
			RootElementLazy.SetActiveTab(null, old);
		}

		/// <summary>The layout spans the width of the control.</summary>
		protected override void OnSizeChanged(EventArgs e)
		{
			if (RootElementLazy != null && ClientSize.Width > 0)
				RootElementLazy.Width = ClientSize.Width;
			base.OnSizeChanged(e);
		}

		private bool _restoring;

		/// <summary>Checks a tab when none is (after tabs are added or shown), once per request.</summary>
		internal void EnsureActiveTab()
		{
			if (_restoring || RootElementLazy == null || _initCount > 0 || _updateCount > 0 || RootElementLazy.ActiveTab != null)
				return;
			_restoring = true;
			try
			{
				RestoreLastTab();
			}
			finally
			{
				_restoring = false;
			}
		}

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

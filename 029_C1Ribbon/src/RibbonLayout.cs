/*
 * Builds and drives the element tree of a ribbon: a header holding the application-menu button,
 * caption bar, quick access toolbar (qat) and tab strip; a lower panel holding the tab pages; and
 * a bottom strip. The constructor assembles these panels once, then places the qat in the header
 * or in the bottom strip depending on qat.IsSelectedInGroup; UpdateContentMode and the
 * Add/Remove/Show/Hide helpers move it later. Layout runs the base layout, then resizes the
 * caption's left panel and the contextual tab groups, and moves qat items that do not fit into the
 * more-controls popup; it sets relayoutPending so a second pass measures the shortened qat.
 * ApplyStyle chooses between a custom styler and a theme set and pushes the result into the
 * children. Tab selection, collapsing the lower panel and app menu placement share the isHidden,
 * qatOverflowing and appMenuCompact flags.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

#region RibbonLayout

internal partial class RibbonLayout : ColumnPanel
{
	// ** fields
	C1.Win.C1Ribbon.C1Ribbon ribbon;

	// children
	RowPanel topSpacer;
	RibbonHeaderPanel headerArea;
	AppMenuIconPanel appMenuPanel;
	AppMenuButton appMenu;
	DockPanel ribbonDock;
	DockPanel qatArea;
	RibbonCaptionBar captionBar;
	DockPanel tabArea;
	TabScrollPanel tabScrollPanel;
	RibbonTabStrip tabControl;
	ConfigToolBarElement configToolBar;
	RowPanel topToolBarRow;
	RibbonTopToolBar2 topToolBar;
	BottomToolbar bottomToolBar;
	RowPanel winButtonRow;
	FormWindowButtons windowButtons;
	MdiWindowButtons mdiButtons;
	DockPanel lowerPanel;
	RowPanel tabPagesArea;
	RowPanel tabBottomRow;
	DockPanel bottomArea;
	RibbonQatContextMenu qatContextMenu;
	DockPanel bottomQatArea;
	/// <summary>
	/// The ribbon's qat view element. While qatOverflowing is set, its trailing children sit in the
	/// more-controls stack; RestoreItemsFromOverflow appends them back.
	/// </summary>
	QuickAccessToolbarItem qat;
	RowPanel qatDropDownRow;
	RowPanel qatRow;
	RowPanel qatIndentLeft;
	RowPanel qatIndentRight;
	/// <summary>
	/// Normally sits in qatDropDownRow (header) or bottomQatArea (bottom). While the qat overflows,
	/// it moves inside the more-controls stack's spread row.
	/// </summary>
	CustomizeQatItem customizeQat;
	QatMoreControlsItem moreControls;
	RowPanel formIconArea;
	ImageElement formIcon;
	RowPanel appMenuArea;
	RowPanel appMenuCompactArea;

	// private
	VisualStyle visualStyle;
	RibbonThemeSet themeSet;
	RibbonStyler styler;
	FormWindowState formWindowState;
	FormBorderStyle formBorderStyle;
	/// <summary>
	/// Set by MoveItemsToOverflow and cleared by RestoreItemsFromOverflow. While it is set, Layout
	/// skips fitting the qat again.
	/// </summary>
	bool qatOverflowing;
	/// <summary>
	/// Set by MoveItemsToOverflow. Layout clears it and lays out once more, so the pass after an
	/// overflow sees the reduced qat.
	/// </summary>
	bool relayoutPending;
	bool appMenuCompact;
	/// <summary>
	/// True while ToggleRibbonCollapsed has hidden the lower panel. It also blocks tab activation
	/// when the host is locked, and keeps lowerPanel out of GetLayoutElements.
	/// </summary>
	bool isHidden;
	/// <summary>
	/// Mirrors the qat's visibility. Changing it through IsContentVisible also restores overflowed
	/// items and re-places the qat.
	/// </summary>
	bool contentVisible = true;
	bool useLightImages = true;

	// ** internal instance constructor
	internal RibbonLayout(C1.Win.C1Ribbon.C1Ribbon aRibbon)
	{
		ribbon = aRibbon;
		this.visualStyle = VisualStyle.Office2007Blue;

		// topSpacer is the first child. ApplyStandardStyle gives it a nonzero height only in the
		// Aero branch; both style paths otherwise set it to 0.
		topSpacer = new RowPanel();
		this.Children.Add(topSpacer);

		// top host
		headerArea = new RibbonHeaderPanel(this);
		captionBar = new RibbonCaptionBar(aRibbon);
		appMenuPanel = new AppMenuIconPanel(captionBar);
		// The app menu button starts in appMenuPanel, docked left of the whole header.
		// SetAppMenuLocation and ResetAppMenuLocation move it between that panel, appMenuArea and
		// appMenuCompactArea.
		appMenu = aRibbon.ApplicationMenu.ViewElement;
		appMenuPanel.Children.Add(appMenu);
		headerArea.AddChild(appMenuPanel, DockStyle.Left);

		// ribbonDock is the title row: window buttons and the top toolbar docked right, the form
		// icon, compact app menu and qat area docked left, and the caption bar filling the rest.
		ribbonDock = new DockPanel();
		windowButtons = new FormWindowButtons(aRibbon);
		ribbonDock.AddChild(windowButtons, DockStyle.Right);
		winButtonRow = new RowPanel();
		ribbonDock.AddChild(winButtonRow, DockStyle.Right);
		formIconArea = new RowPanel();
		ribbonDock.AddChild(formIconArea, DockStyle.Left);
		// The form icon area and both app menu areas start hidden; UpdateFormAppIconVisible and
		// SetAppMenuLocation turn them on.
		formIconArea.Visible = false;
		formIcon = new ImageElement();
		formIconArea.Children.Add(formIcon);
		appMenuCompactArea = new RowPanel();
		ribbonDock.AddChild(appMenuCompactArea, DockStyle.Left);
		appMenuCompactArea.Visible = false;
		topToolBarRow = new RowPanel();
		ribbonDock.AddChild(topToolBarRow, DockStyle.Right);
		topToolBar = aRibbon.TopToolBar.ViewElement;
		topToolBarRow.Children.Add(topToolBar);
		qatArea = new DockPanel();
		ribbonDock.AddChild(qatArea, DockStyle.Left);
		ribbonDock.AddChild(captionBar, DockStyle.Fill);
		headerArea.AddChild(ribbonDock, DockStyle.Top);

		// tabArea is the tab row: the MDI buttons and config toolbar docked right, the full-size
		// app menu area docked left, and the scrolling tab strip filling the middle.
		tabArea = new DockPanel();
		mdiButtons = new MdiWindowButtons(aRibbon);
		tabArea.AddChild(mdiButtons, DockStyle.Right);
		configToolBar = aRibbon.ConfigToolBar.ViewElement;
		tabArea.AddChild(configToolBar, DockStyle.Right);
		appMenuArea = new RowPanel();
		tabArea.AddChild(appMenuArea, DockStyle.Left);
		appMenuArea.Visible = false;
		tabControl = aRibbon.TabRowAccess;
		tabScrollPanel = new TabScrollPanel(tabControl);
		tabArea.AddChild(tabScrollPanel, DockStyle.Fill);
		headerArea.AddChild(tabArea, DockStyle.Fill);
		this.Children.Add(headerArea);

		// tab pages
		lowerPanel = new LowerRibbonPanel(this);
		tabBottomRow = new RowPanel();
		lowerPanel.AddChild(tabBottomRow, DockStyle.Bottom);
		tabPagesArea = new RowPanel();
		lowerPanel.AddChild(tabPagesArea, DockStyle.Fill);
		this.Children.Add(lowerPanel);

		// bottom Area
		bottomArea = new DockPanel();
		bottomToolBar = aRibbon.BottomToolBar.ViewElement;
		bottomArea.AddChild(bottomToolBar, DockStyle.Right);
		bottomQatArea = new DockPanel();
		bottomArea.AddChild(bottomQatArea, DockStyle.Left);
		// The fill row keeps the bottom qat on the left and the bottom toolbar on the right.
		bottomArea.AddChild(new RowPanel(), DockStyle.Fill);
		this.Children.Add(bottomArea);

		// The qat context menu is a hidden child of the layout itself rather than of the header.
		qatContextMenu = new RibbonQatContextMenu(ribbon);
		this.Children.Add(qatContextMenu);
		qatContextMenu.Visible = false;

		// The qat pieces are created here, but none of them is added to the tree until one of the
		// branches below.
		qat = aRibbon.Qat.ViewElement;
		qatDropDownRow = new RowPanel();
		qatRow = new RowPanel();
		qatRow.Children.Add(qat);
		qatIndentLeft = new RowPanel();
		qatIndentRight = new RowPanel();
		customizeQat = new CustomizeQatItem(ribbon);
		moreControls = new QatMoreControlsItem(ribbon);

		// A qat that is not IsSelectedInGroup goes in the header, and the bottom strip shows only
		// if the bottom toolbar has visible children. Otherwise the header qat area is hidden and
		// the qat goes to the bottom strip, which becomes visible.
		if (!qat.IsSelectedInGroup)
		{
			bottomArea.Visible = bottomToolBar.HasVisibleChildren;
			AddContentToHeader();
		}
		else
		{
			qatArea.Visible = false;
			ShowContentInBottomArea();
		}
	}

	internal void ReleaseResources()
	{
		// Overflowed items are moved back into the qat before the more-controls element that holds
		// them is disposed.
		RestoreItemsFromOverflow();
		customizeQat.Dispose();
		moreControls.Dispose();
		qatContextMenu.Dispose();
	}

	// ** internal properties
	internal C1.Win.C1Ribbon.C1Ribbon Ribbon
	{
		get
		{
			return ribbon;
		}
	}

	internal bool IsAeroActive
	{
		get
		{
			// "Aero" here means the ribbon reports IsFormExpanded. The same flag selects
			// QatStyle.Aero and the stretched header branch of ApplyStandardStyle.
			return ribbon.IsFormExpanded;
		}
	}

	internal bool IsAppMenuOpen
	{
		get
		{
			// Reads ApplicationMenu.IsInCaption. It gates form icon visibility, invalidation in
			// FormIconImage, and which app menu styling ApplyStandardStyle and UpdateContentMode
			// apply.
			return ribbon.ApplicationMenu.IsInCaption;
		}
	}

	internal bool ShowWindowButtons
	{
		get
		{
			return ribbon.IsInHostForm;
		}
	}

	internal bool HasWindowChrome
	{
		get
		{
			return ((RibbonHost)ribbon).HasChrome;
		}
	}

	internal VisualStyle VisualStyle
	{
		get
		{
			return visualStyle;
		}
		set
		{
			// Dropping the cached theme set makes the next StyleSet read load the set for the new
			// style.
			visualStyle = value;
			themeSet = null;
		}
	}

	internal bool IsCustomStyle
	{
		get
		{
			return visualStyle == VisualStyle.Custom;
		}
	}

	internal RibbonThemeSet StyleSet
	{
		get
		{
			// Loaded lazily from RibbonThemeSet.GetInstance and kept until VisualStyle changes.
			if (themeSet == null)
			{
				themeSet = RibbonThemeSet.GetInstance(visualStyle);
			}
			return themeSet;
		}
	}

	internal RibbonStyler RibbonStyleSet
	{
		get
		{
			if (styler == null)
			{
				// The styler is created on first use. It is rebuilt whenever the ribbon flags a
				// style change, and the flag is cleared here so later reads reuse it.
				styler = new RibbonStyler(ribbon);
			}
			if (ribbon.IsStyleChanged)
			{
				styler.BuildStyles();
				ribbon.IsStyleChanged = false;
			}
			return styler;
		}
	}

	internal AppMenuButton AppMenu
	{
		get
		{
			return appMenu;
		}
	}

	internal RibbonQatContextMenu KeyTipOverlay
	{
		get
		{
			return qatContextMenu;
		}
	}

	internal QuickAccessToolbarItem QuickAccessToolBar
	{
		get
		{
			return qat;
		}
	}

	internal RowPanel QatRow
	{
		get
		{
			return qatRow;
		}
	}

	internal bool IsContentVisible
	{
		get
		{
			return contentVisible;
		}
		set
		{
			// Only a real change does work: overflowed items are restored first, then
			// UpdateContentMode(true, false) adds or removes the qat from the header or the bottom
			// strip.
			if (contentVisible != value)
			{
				RestoreItemsFromOverflow();
				contentVisible = value;
				UpdateContentMode(true, false);
			}
		}
	}

	internal bool IsContentEnabled
	{
		get
		{
			return qatArea.Enabled;
		}
		set
		{
			// Enables or disables both qat hosts together; the getter reads only the header one.
			qatArea.Enabled = value;
			bottomQatArea.Enabled = value;
		}
	}

	internal bool IsQatOverflowing
	{
		get
		{
			return qatOverflowing;
		}
	}

	internal CustomizeQatItem QatDropDown
	{
		get
		{
			return customizeQat;
		}
	}

	internal bool IsQatDropDownVisible
	{
		get
		{
			return customizeQat.Visible;
		}
		set
		{
			// A refresh is requested only on a real change.
			if (customizeQat.Visible != value)
			{
				customizeQat.Visible = value;
				ribbon.RequestRefresh(false, true);
			}
		}
	}

	internal QatMoreControlsItem QatMenu
	{
		get
		{
			return moreControls;
		}
	}

	internal bool IsQatInRibbon
	{
		get
		{
			// True only when the qat is shown and placed in the header, not the bottom strip.
			return IsContentVisible && !qat.IsSelectedInGroup;
		}
	}

	internal QatStyle QatStyle
	{
		get
		{
			// Aero is the result whenever the form is expanded. Otherwise the three Office 2007
			// styles map to their own value, and any other style also falls back to Aero.
			QatStyle style = QatStyle.Aero;
			if (!ribbon.IsFormExpanded)
			{
				switch (ribbon.VisualStyle)
				{
					case VisualStyle.Office2007Black:
						style = QatStyle.Black;
						break;

					case VisualStyle.Office2007Blue:
						style = QatStyle.Blue;
						break;

					case VisualStyle.Office2007Silver:
						style = QatStyle.Silver;
						break;
				}
			}
			return style;
		}
	}

	internal RowPanel QatIndentLeft
	{
		get
		{
			return qatIndentLeft;
		}
	}

	internal void RefreshQatLayout()
	{
		// Marks the tab scroll panel for a scroll update; nothing else is recomputed here.
		tabScrollPanel.MarkScrollRequested();
	}

	internal RowPanel QatIndentRight
	{
		get
		{
			return qatIndentRight;
		}
	}

	internal RibbonCaptionBar TabStrip
	{
		get
		{
			return captionBar;
		}
	}

	internal RowPanel WinButtonRow
	{
		get
		{
			return winButtonRow;
		}
	}

	internal FormWindowButtons WindowButtons
	{
		get
		{
			return windowButtons;
		}
	}

	internal MdiWindowButtons RightToolBar
	{
		get
		{
			return mdiButtons;
		}
	}

	internal ConfigToolBarElement ConfigToolBar
	{
		get
		{
			return configToolBar;
		}
	}

	internal RibbonTopToolBar2 TopToolBar
	{
		get
		{
			return topToolBar;
		}
	}

	internal BottomToolbar BottomToolBar
	{
		get
		{
			return bottomToolBar;
		}
	}

	internal RibbonTabStrip TabControl
	{
		get
		{
			return tabControl;
		}
	}

	internal DockPanel QatDock
	{
		get
		{
			// Returns the tab row dock panel, not the qat area.
			return tabArea;
		}
	}

	internal ElementList TabItems
	{
		get
		{
			return tabControl.TabRow.Children;
		}
	}

	internal RowPanel TabPagesArea
	{
		get
		{
			return tabPagesArea;
		}
	}

	internal bool UseLightImages
	{
		get
		{
			return useLightImages;
		}
		set
		{
			useLightImages = value;
		}
	}

	internal DockPanel RibbonDock
	{
		get
		{
			return ribbonDock;
		}
	}

	internal RowPanel FormIconArea
	{
		get
		{
			return formIconArea;
		}
	}

	internal Image FormIconImage
	{
		get
		{
			return formIcon.Image;
		}
		set
		{
			// Only a changed image does work: icon visibility is recomputed, and the ribbon is
			// invalidated when IsAppMenuOpen holds.
			if (FormIconImage != value)
			{
				formIcon.Image = value;
				UpdateFormAppIconVisible();
				if (IsAppMenuOpen)
				{
					ribbon.InvalidateVisual(true);
				}
			}
		}
	}

	// form sizing
	internal FormWindowState WindowState
	{
		get
		{
			return formWindowState;
		}
		set
		{
			formWindowState = value;
		}
	}

	internal bool IsMaximized
	{
		get
		{
			return formWindowState == FormWindowState.Maximized;
		}
	}

	internal FormBorderStyle BorderStyle
	{
		get
		{
			return formBorderStyle;
		}
		set
		{
			formBorderStyle = value;
		}
	}

	internal bool IsSizable
	{
		get
		{
			// Only the two sizable border styles count. In ApplyStandardStyle this picks the
			// spacer height under Aero, together with DpiHelper.HasPaddedBorder.
			return formBorderStyle == FormBorderStyle.Sizable || formBorderStyle == FormBorderStyle.SizableToolWindow;
		}
	}

	internal int AvailableWidth
	{
		get
		{
			// Falls back to the parent's client width minus its padding when the ribbon has no
			// width yet, then subtracts visible side panels. Example: ribbon width 0, parent 800
			// with padding 5 and 5 gives 790; a visible 50-wide app menu panel and a 60-wide
			// config toolbar leave 680.
			int width = ribbon.Width;
			if (width == 0)
			{
				Control parent = ribbon.Parent;
				if (parent != null)
				{
					width = parent.Width - parent.Padding.Left - parent.Padding.Right;
				}
			}
			// A width still at 0 or below is returned unchanged, with nothing subtracted.
			if (width > 0)
			{
				if (appMenuPanel.Visible)
				{
					width -= appMenuPanel.Width;
				}
				if (appMenuArea.Visible)
				{
					width -= appMenuArea.Width;
				}
				if (mdiButtons.Visible)
				{
					width -= mdiButtons.Width;
				}
				if (configToolBar.Visible)
				{
					width -= configToolBar.Width;
				}
			}
			return width;
		}
	}

	internal DockPanel HeaderPanel
	{
		get
		{
			return headerArea;
		}
	}

	internal RowPanel TopSpacer
	{
		get
		{
			return topSpacer;
		}
	}

	internal RibbonTabElement ActiveTab
	{
		get
		{
			// Searches the regular tab row first, then each contextual row; the first checked tab
			// wins, and null means no tab is checked.
			ElementList childs = tabControl.TabRow.Children;
			for (int i = 0; i < childs.Count; i++)
			{
				RibbonTabElement tab = (RibbonTabElement)childs[i];
				if (tab.Checked)
				{
					return tab;
				}
			}

			// find from contextual tabs
			for (int j = 1; j < tabControl.Children.Count; j++)
			{
				childs = ((ContextualTabRowPanel)tabControl.Children[j]).Children;
				for (int k = 0; k < childs.Count; k++)
				{
					RibbonTabElement tab = (RibbonTabElement)childs[k];
					if (tab.Checked)
					{
						return tab;
					}
				}
			}
			return null;
		}
		set
		{
			SetActiveTab(value, this.ActiveTab);
		}
	}

	internal int ActiveTabIndex
	{
		get
		{
			// The index is flat: regular tabs first, then each contextual row in order. Example: 4
			// regular tabs, a first contextual row of 2, and the checked tab at position 1 of the
			// second row gives 4 + 2 + 1 = 7. The result is -1 when nothing is checked.
			ElementList childs = tabControl.TabRow.Children;
			int count;
			for (int i = 0; i < childs.Count; i++)
			{
				if (((RibbonTabElement)childs[i]).Checked)
					return i;
			}

			// find from contextual tabs
			count = childs.Count;
			for (int j = 1; j < tabControl.Children.Count; j++)
			{
				childs = ((ContextualTabRowPanel)tabControl.Children[j]).Children;
				for (int k = 0; k < childs.Count; k++)
				{
					if (((RibbonTabElement)childs[k]).Checked)
						return (k + count);
				}
				count += childs.Count;
			}
			return -1;
		}
		set
		{
			// Walks the same flat numbering in reverse. For 7 with the counts above: 7 - 4 = 3,
			// then 3 - 2 = 1 in the next row, then index 1 there. A negative or too large value
			// leaves head null, which unchecks the current tab.
			RibbonTabElement head = null;
			if (value >= 0)
			{
				ElementList childs = tabControl.TabRow.Children;
				if (value < childs.Count)
				{
					head = (RibbonTabElement)childs[value];
				}
				else
				{
					value -= childs.Count;
					for (int j = 1; j < tabControl.Children.Count; j++)
					{
						childs = ((ContextualTabRowPanel)tabControl.Children[j]).Children;
						if (value < childs.Count)
						{
							head = (RibbonTabElement)childs[value];
							break;
						}
						value -= childs.Count;
					}
				}
			}
			SetActiveTab(head, this.ActiveTab);
		}
	}

	internal bool IsHidden
	{
		get
		{
			return isHidden;
		}
	}

	internal bool IsRightAligned
	{
		get
		{
			return ribbon.IsRightToLeftLayout;
		}
	}

	public override void Layout(Graphics g)
	{
		// During measuring, only the base layout runs; the contextual group and qat adjustments
		// are skipped.
		if (ribbon.IsMeasuring)
		{
			base.Layout(g);
			return;
		}

		ribbon.LayoutContextualGroups();
		base.Layout(g);
		tabScrollPanel.ScrollIntoView(this.ActiveTab);
		int indent = 0;
		bool foundIndent = false;
		// indent measures how far the caption contents begin from the first visible contextual tab
		// row, flipped for right-to-left, so the group headers can be aligned under the caption.
		Rectangle captionBounds = ribbon.GetBounds(TabStrip.RibbonContents);
		bool rightAligned = IsRightAligned;

		if (!ribbon.HideTabHeaderRow)
		{
			for (int i = 1; i < tabControl.Children.Count; i++)
			{
				ContextualTabRowPanel row = (ContextualTabRowPanel)tabControl.Children[i];
				if (row.Visible)
				{
					Rectangle bounds = ribbon.GetBounds(row);
					if (!rightAligned) indent = captionBounds.X - bounds.X;
					else indent = bounds.Right - captionBounds.Right;
					foundIndent = true;
					break;
				}
			}
		}
		bool asw = false;
		int asize = captionBar.Width;
		if (!foundIndent)
		{
			// With no contextual row, indent becomes the negative caption width plus a small
			// margin (60 device pixels when hosted in a form). For example, 60 - 400 = -340.
			indent = 2;
			if (ribbon.HostForm != null)
			{
				indent = DpiHelper.ToDevice(60);
			}
			indent -= asize;
		}

		if (contentVisible && !qatOverflowing)
		{
			// mindif is how much wider the qat is than its row. A positive value means items do
			// not fit.
			int mindif = qat.Width - qatRow.Width;
			if (qat.IsSelectedInGroup)
			{
				// For a qat in the bottom strip, only the overflow is checked; any moved items
				// mark the layout as changed.
				asw = FitQatItems(mindif) > 0;
			}
			else
			{
				// For a header qat that is too wide, a negative indent is lifted to 0 first. The
				// qat overflow is then added, and FitQatItems moves enough trailing items to cover
				// it. The width they free goes back into indent and into the caption width asize.
				if ((mindif > 0) && (indent < 0))
				{
					indent = 0;
				}
				indent += mindif;
				int asdif = FitQatItems(indent);
				if (asdif > 0)
				{
					indent -= asdif;
					asize += asdif - mindif;
					asw = true;
				}
			}
		}
		if (foundIndent)
		{
			// A caption that starts left of the first group header is pushed right by widening its
			// left panel by the difference.
			if (indent < 0)
			{
				captionBar.LeftPanel.Width = -(indent);
				asw = true;
				indent = 0;
			}
			int w = captionBar.LeftPanel.Width;
			// wa is the room the tab scroll panel has beyond the regular tabs; it is the upper
			// bound for contextual row widths.
			int wa = tabScrollPanel.Width - tabControl.TabRow.Width;
			bool first = true;
			for (int i = 1; i < tabControl.Children.Count; i++)
			{
				ContextualTabRowPanel row = (ContextualTabRowPanel)tabControl.Children[i];
				if (row.Visible)
				{
					ContextualTabGroupElement cell = row.ContextualTab;
					int weight = row.Width;
					int resize = cell.Width;
					if (first)
					{
						// Only the first visible group takes the caption offset into account.
						resize += indent;
						first = false;
					}
					// A row wider than its header cell widens the cell to match. Example: row 120
					// and cell 100 makes the cell 120 and leaves no difference.
					indent = weight - resize;
					if (indent > 0)
					{
						cell.Width += indent;
						indent = 0;
						asw = true;
					}
					// After the negation, a positive indent is how much the cell is wider than its
					// row. The row is grown by that amount, but not past the remaining room wa.
					indent = -indent; // diff from cell
					if (weight + indent > wa)
						indent = wa - weight;
					if (indent != 0)
					{
						weight += indent;
						row.Width = weight;
						asw = true;

						// The added width is shared among the visible tabs by integer division of
						// what remains. For 10 over 3 tabs: 10/3 = 3, then 7/2 = 3, then 4/1 = 4.
						// Each tab is padded by 20 device pixels plus its share.
						int aslot = 0;
						ElementList zusers = row.Children;
						for (int j = 0; j < zusers.Count; j++)
						{
							if (zusers[j].Visible) aslot++;
						}
						int aj = 0;
						while (aslot > 0)
						{
							RibbonTabElement s = (RibbonTabElement)zusers[aj];
							if (s.Visible)
							{
								int nh = indent / aslot;
								indent -= nh;
								aslot--;
								s.ApplyPadding(DpiHelper.ToDevice(20) + nh);
							}
							aj++;
						}
					}
					// w tracks the right edge reached by group headers. A header crossing the
					// caption width asize is cut back by the excess, down to zero width, and w is
					// clamped to asize.
					wa -= weight;
					int nwidth = cell.Width;
					w += nwidth;
					indent = w - asize;
					if (indent > 0)
					{
						if (indent < nwidth)
						{
							cell.Width = nwidth - indent;
						}
						else
						{
							cell.Width = 0;
						}
						w = asize;
						asw = true;
					}
				}
			}
		}

		// coming out
		if (asw)
		{
			// Any change needs another pass. After an overflow move, the whole Layout runs again
			// with relayoutPending cleared and qatOverflowing set, so the fitting step is skipped;
			// otherwise only the base layout repeats.
			if (relayoutPending)
			{
				relayoutPending = false;
				Layout(g);
			}
			else
			{
				base.Layout(g);
			}
		}
	} // Layout

	private int FitQatItems(int width)
	{
		// When the customize button is hidden, its width is credited up front, since that slot is
		// free for items.
		int total = customizeQat.Visible ? 0 : -DpiHelper.ToDevice(RibbonSizes.CustomizeQatButton.Width);
		if (width > 0)
		{
			int count = 0;
			ElementList items = qat.Children;
			// Trailing items are taken from the end, counting invisible ones but adding only
			// visible widths, until the total reaches the needed width. Example: need 30, last two
			// visible items 22 wide: 22 then 44, so count is 2 and 44 is returned.
			for (int i = items.Count - 1; i >= 0; i--)
			{
				count++;
				Element item = items[i];
				if (item.Visible)
				{
					total += item.Width;
					if (total >= width)
					{
						break;
					}
				}
			}
			// Items are moved only when the sum is positive. The return value is the width freed,
			// which Layout uses to adjust indent and the caption width.
			if (total > 0)
			{
				MoveItemsToOverflow(count);
			}
		}
		return total;
	}

	internal ArrayList GetLayoutElements()
	{
		// Lists the visible interactive elements in a fixed order: app menu in its panel, header
		// qat, caption, top toolbar, window buttons, app menu in its own area, tabs, config
		// toolbar, MDI buttons, tab pages, bottom qat, and bottom toolbar.
		ArrayList childs = new ArrayList();

		if (!appMenu.IsInApplicationMenu && appMenu.IsVisible)
			childs.Add(appMenu);

		if (!qat.IsSelectedInGroup && IsContentVisible)
		{
			childs.Add(qat);
			// An overflowing qat lists the more-controls item instead of the customize button,
			// matching where MoveItemsToOverflow put them.
			if (IsQatOverflowing)
				childs.Add(moreControls);
			else if (IsQatDropDownVisible)
				childs.Add(customizeQat);
		}

		childs.Add(captionBar);

		if (topToolBar.IsVisible)
			childs.Add(topToolBar);

		if (windowButtons.Visible)
		{
			Element button = windowButtons.HelpButton;
			if (button.Visible)
				childs.Add(button);
			button = windowButtons.MinimizeButton;
			if (button.Visible)
				childs.Add(button);
			button = windowButtons.MaximizeButton;
			if (button.Visible)
				childs.Add(button);
			button = windowButtons.CloseButton;
			if (button.Visible)
				childs.Add(button);
		}

		if (appMenu.IsInApplicationMenu && appMenu.IsVisible)
			childs.Add(appMenu);

		if (tabControl.IsVisible)
			childs.Add(tabControl);

		if (configToolBar.IsVisible)
			childs.Add(configToolBar);

		if (mdiButtons.IsVisible)
		{
			foreach (Element child in mdiButtons.Children)
			{
				childs.Add(child);
			}
		}

		if (!isHidden)
			childs.Add(lowerPanel);

		if (qat.IsSelectedInGroup && IsContentVisible)
		{
			childs.Add(qat);
			if (IsQatOverflowing)
				childs.Add(moreControls);
			else if (IsQatDropDownVisible)
				childs.Add(customizeQat);
		}

		if (bottomToolBar.IsVisible)
			childs.Add(bottomToolBar);

		return childs;
	}

	internal void SetActiveTab(RibbonTabElement newTab, RibbonTabElement oldTab)
	{
		if (newTab != oldTab)
		{
			if (newTab != null)
			{
				// Clicking a new tab is refused while the ribbon is collapsed and the host reports
				// itself locked.
				if (IsHidden && ((IRibbonFormHost)ribbon).IsLocked)
					return;
				newTab.PerformClick();
			}
			else if (oldTab != null)
			{
				// With no new tab, the old tab is unchecked and its overflow popup closed. The
				// ribbon then shrinks by the lower panel height, unless it is already collapsed or
				// still initializing.
				int barHeight = !isHidden && !ribbon.IsInitializingNow ? lowerPanel.Height : 0;
				oldTab.Checked = false;
				if (oldTab.OverflowPanel != null)
					oldTab.OverflowPanel.IsPopupOpen = false;
				if (barHeight != 0)
					ribbon.Height -= barHeight;
			}
		}
	}

	internal void ResetActiveTab()
	{
		if (isHidden)
		{
			// A collapsed ribbon shows no checked tab. An expanded one with no checked tab asks
			// the ribbon to restore the last tab.
			UncheckTab(this.ActiveTab);
		}
		else if (ActiveTabIndex < 0)
		{
			ribbon.RestoreLastTab();
		}
	}

	internal void UncheckTab(RibbonTabElement tab)
	{
		if (tab != null && tab.Checked)
		{
			tab.Checked = false;
			if (!IsCustomStyle)
			{
				// Outside custom styles, the header background is reset to the theme image unless
				// Aero applies to a non-2010 style. Nothing is reset before a theme set has been
				// loaded.
				if (!ribbon.IsFormExpanded || RibbonUtilities.IsOffice2010Style(ribbon.VisualStyle))
				{
					C1.Framework.Style style = headerArea.Style;
					if (style != null && themeSet != null)
					{
						style.BackImage = themeSet[RibbonStyles.RibbonHeaderArea].BackImage;
					}
				}
			}
			ribbon.Invalidate();
		}
	}

	internal void ToggleRibbonCollapsed()
	{
		// Does nothing while the ribbon itself is hidden.
		if (!ribbon.Visible)
			return;

		if (isHidden)
		{
			isHidden = false;
			// Expanding only shows the lower panel. Collapsing below also reduces the ribbon
			// height by the panel height.
			lowerPanel.Visible = true;
		}
		else
		{
			// 1st, check before hide so we may avoid extra focus changing
			IntPtr fh = C1.Util.Win.Win32.GetFocus();
			if (fh != IntPtr.Zero)
			{
				TextBox fc = Control.FromHandle(fh) as TextBox;
				if (fc != null && fc.Tag is Element && !DpiHelper.TakePendingFocus(ribbon))
				{
					if (ribbon.Selectable)
					{
						ribbon.Focus();
					}
					else
					{
						Control owner = ribbon.FindForm();
						if (owner == null) owner = ribbon.Parent;
						if (owner != null)
						{
							owner.SelectNextControl(null, true, true, true, true);
						}
					}
				}
			}

			isHidden = true;
			lowerPanel.Visible = false;
			ribbon.Height -= lowerPanel.Height;
		}
		// The tab check state, a refresh and the MinimizedChanged event follow either direction.
		ResetActiveTab();
		ribbon.RequestRefresh(false, true);
		ribbon.RaiseMinimizedChanged();
	}

	internal void RebuildQatItems()
	{
		// Makes tabPagesArea hold one content panel per tab, regular and contextual, adding
		// missing panels without duplicates.
		ElementList pages = tabPagesArea.Children;
		ElementList tabs = tabControl.TabRow.Children;
		foreach (RibbonTabElement tab in tabs)
		{
			if (!pages.Contains(tab.ContentPanel))
				pages.Add(tab.ContentPanel);
		}
		for (int i = 1; i < tabControl.Children.Count; i++)
		{
			tabs = ((ContextualTabRowPanel)tabControl.Children[i]).Children;
			foreach (RibbonTabElement tab in tabs)
			{
				if (!pages.Contains(tab.ContentPanel))
					pages.Add(tab.ContentPanel);
			}
		}
		// Pruning runs only when there are more pages than entries in the tab list scanned last.
		// It walks backwards so RemoveAt keeps earlier indices valid, dropping pages that no tab
		// owns.
		if (pages.Count > tabs.Count)
		{
			for (int i = pages.Count - 1; i >= 0; i--)
			{
				Element page = pages[i];
				bool found = false;
				tabs = tabControl.TabRow.Children;
				foreach (RibbonTabElement tab in tabs)
				{
					if (tab.ContentPanel == page)
					{
						found = true;
						break;
					}
				}
				if (!found)
				{
					for (int j = 1; j < tabControl.Children.Count; j++)
					{
						tabs = ((ContextualTabRowPanel)tabControl.Children[j]).Children;
						foreach (RibbonTabElement tab in tabs)
						{
							if (tab.ContentPanel == page)
							{
								found = true;
								break;
							}
						}
						if (found)
							break;
					}
				}
				if (!found)
					pages.RemoveAt(i);
			}
		}
		// Only the active tab's page stays visible; with no active tab, all pages are hidden.
		RibbonTabElement activeTab = this.ActiveTab;
		if (activeTab != null)
		{
			foreach (Element page in pages)
			{
				page.Visible = page == activeTab.ContentPanel;
			}
		}
		else
		{
			foreach (Element page in pages)
			{
				page.Visible = false;
			}
		}
	}

	internal void RefreshRibbon()
	{
		ribbon.RequestRefresh(true, true);
	}

	internal void UpdateContentMode(bool style, bool visible)
	{
		// visible true skips relocation and only refreshes styles, and only when the qat is shown.
		// style false re-homes a shown qat, clearing one host and filling the other. style true
		// adds the qat to, or removes it from, its current host according to IsContentVisible.
		if (visible)
		{
			if (!IsContentVisible)
				return;
		}
		else if (style == false)
		{
			if (!IsContentVisible)
				return;

			if (qat.IsSelectedInGroup)
			{
				RemoveHeaderContent();
				ShowContentInBottomArea();
			}
			else
			{
				HideBottomContent();
				AddContentToHeader();
			}
		}
		else if (IsContentVisible)
		{
			if (qat.IsSelectedInGroup)
				ShowContentInBottomArea();
			else
				AddContentToHeader();
		}
		else if (qat.IsSelectedInGroup)
		{
			HideBottomContent();
		}
		else
		{
			RemoveHeaderContent();
		}
		// In every path that does not return early, the app menu panel image is cleared and
		// rebuilt by UpdateAppMenuPanelStyle for theme styles, unless the app menu is in the
		// caption.
		appMenuPanel.Image = null;
		if (!IsCustomStyle && !IsAppMenuOpen)
		{
			UpdateAppMenuPanelStyle(StyleSet);
		}
		ribbon.RequestRefresh(true, true);
		ribbon.RefreshHostForm();
	}

	internal void MoveItemsToOverflow(int count)
	{
		// The customize button is swapped for the more-controls button first, in whichever host
		// the qat occupies.
		qatOverflowing = true;
		if (qat.IsSelectedInGroup)
			MoveQatToBottomBar();
		else
			MoveQatToDropDown();

		HorizontalScrollStack stack = (HorizontalScrollStack)moreControls.Elements;
		ElementList items = qat.Children;
		int total = items.Count;
		// The last count items are copied before removal, and removed from the end so indices stay
		// valid. They keep their order in the stack. Example: 6 items and count 2 moves items 4
		// and 5.
		ArrayList moved = new ArrayList(count);
		int first = total - count;
		for (int i = first; i < total; i++)
		{
			moved.Add(items[i]);
		}
		for (int i = total - 1; i >= first; i--)
		{
			items.RemoveAt(i);
		}
		stack.ContentItems.AddRange(moved);
		if (IsCustomStyle)
			moreControls.PropagateStyleRequest(RibbonStyleSet);
		else
			moreControls.PropagateLayoutRequest(StyleSet);
		// Layout sees this flag and lays out again.
		relayoutPending = true;
	}

	internal void RestoreItemsFromOverflow()
	{
		if (qatOverflowing)
		{
			qatOverflowing = false;
			// The popup is closed before its items are taken back.
			moreControls.IsPopupOpen = false;
			if (qat.IsSelectedInGroup)
				RestoreQatFromBottomBar();
			else
				RestoreQatFromDropDown();
		}
	}

	internal void AddContentToHeader()
	{
		// Rebuilds the header qat host from scratch; RemoveHeaderContent is the inverse.
		qatDropDownRow.Children.Add(customizeQat);
		qatArea.AddChild(qatDropDownRow, DockStyle.Right);
		qatArea.AddChild(qatIndentLeft, DockStyle.Left);
		qatArea.AddChild(qatIndentRight, DockStyle.Right);
		qatArea.AddChild(qatRow, DockStyle.Fill);
		qatArea.Visible = true;
	}

	internal void RemoveHeaderContent()
	{
		qatArea.Children.Clear();
		qatDropDownRow.Children.Clear();
		qatArea.Visible = false;
	}

	internal void MoveQatToDropDown()
	{
		qatDropDownRow.Children.Clear();
		// The more-controls button takes the customize button's slot, and the customize button
		// moves into the popup's spread row.
		qatDropDownRow.Children.Add(moreControls);
		HorizontalScrollStack stack = (HorizontalScrollStack)moreControls.Elements;
		stack.SpreadRow.Children.Clear();
		stack.SpreadRow.Children.Add(customizeQat);
	}

	internal void RestoreQatFromDropDown()
	{
		qatDropDownRow.Children.Clear();
		HorizontalScrollStack stack = (HorizontalScrollStack)moreControls.Elements;
		stack.SpreadRow.Children.Clear();
		// Reverses MoveQatToDropDown. Overflowed items are appended to the qat in their stack
		// order, which restores their original positions.
		qatDropDownRow.Children.Add(customizeQat);
		ElementList items = stack.ContentItems;
		ArrayList moved = new ArrayList(items.Count);
		for (int i = 0; i < items.Count; i++)
		{
			moved.Add(items[i]);
		}
		items.Clear();
		qat.Children.AddRange(moved);
	}

	internal void ShowContentInBottomArea()
	{
		// Unlike the header host, the bottom host has no indent rows.
		bottomQatArea.AddChild(customizeQat, DockStyle.Right);
		bottomQatArea.AddChild(qatRow, DockStyle.Fill);
		bottomArea.Visible = true;
	}

	internal void HideBottomContent()
	{
		bottomQatArea.Children.Clear();
		// The bottom strip stays visible after the qat leaves only if the bottom toolbar has
		// something to show.
		bottomArea.Visible = bottomToolBar.HasVisibleChildren;
	}

	internal void MoveQatToBottomBar()
	{
		// Same swap as MoveQatToDropDown, but qatRow is re-added because the bottom host is
		// cleared wholesale.
		bottomQatArea.Children.Clear();
		bottomQatArea.AddChild(moreControls, DockStyle.Right);
		bottomQatArea.AddChild(qatRow, DockStyle.Fill);
		HorizontalScrollStack stack = (HorizontalScrollStack)moreControls.Elements;
		stack.SpreadRow.Children.Clear();
		stack.SpreadRow.Children.Add(customizeQat);
	}

	internal void RestoreQatFromBottomBar()
	{
		bottomQatArea.Children.Clear();
		HorizontalScrollStack stack = (HorizontalScrollStack)moreControls.Elements;
		stack.SpreadRow.Children.Clear();
		bottomQatArea.AddChild(customizeQat, DockStyle.Right);
		bottomQatArea.AddChild(qatRow, DockStyle.Fill);
		ElementList items = stack.ContentItems;
		ArrayList moved = new ArrayList(items.Count);
		for (int i = 0; i < items.Count; i++)
		{
			moved.Add(items[i]);
		}
		items.Clear();
		qat.Children.AddRange(moved);
	}

	internal bool IsAppMenuCompact
	{
		get
		{
			return appMenuCompact;
		}
	}

	internal void SetAppMenuLocation(bool compact)
	{
		// From the app menu panel, the button goes to the compact area (inside the title row) or
		// the full area (at the left of the tab row). appMenuCompact is set only for the compact
		// case. Once the button reports IsInApplicationMenu, later calls only swap areas when
		// compactness changes.
		if (!appMenu.IsInApplicationMenu)
		{
			appMenuPanel.Children.Clear();
			appMenuPanel.Visible = false;
			if (compact)
			{
				appMenuCompactArea.Children.Add(appMenu);
				appMenuCompactArea.Visible = true;
				appMenuCompact = true;
			}
			else
			{
				appMenuArea.Children.Add(appMenu);
				appMenuArea.Visible = true;
			}
			appMenu.ClosePopupWindow();
			UpdateFormAppIconVisible();
		}
		else if (appMenuCompact != compact)
		{
			appMenuCompact = compact;
			if (compact)
			{
				appMenuArea.Children.Clear();
				appMenuArea.Visible = false;
				appMenuCompactArea.Children.Add(appMenu);
				appMenuCompactArea.Visible = true;
			}
			else
			{
				appMenuCompactArea.Children.Clear();
				appMenuCompactArea.Visible = false;
				appMenuArea.Children.Add(appMenu);
				appMenuArea.Visible = true;
			}
			UpdateFormAppIconVisible();
		}
	}

	internal void ResetAppMenuLocation()
	{
		// Returns the button from whichever area the appMenuCompact flag names to the app menu
		// panel, and clears the flag.
		if (appMenu.IsInApplicationMenu)
		{
			if (appMenuCompact)
			{
				appMenuCompactArea.Children.Clear();
				appMenuCompactArea.Visible = false;
			}
			else
			{
				appMenuArea.Children.Clear();
				appMenuArea.Visible = false;
			}
			appMenuPanel.Children.Add(appMenu);
			appMenuPanel.Visible = true;
			appMenu.NotifyPressedChanged();
			appMenuCompact = false;
			UpdateFormAppIconVisible();
		}
	}

	internal void ApplyStyle()
	{
		if (IsCustomStyle)
			ApplyCustomStyle(RibbonStyleSet);
		else
			ApplyStandardStyle(StyleSet);
	}

	internal void UpdateQatIndent()
	{
		if (qat.Visible && !qat.IsSelectedInGroup)
		{
			if (IsCustomStyle)
			{
				// Custom style: halving the indent constant in compact mode gives, for example, 10
				// → 5. The left indent is unchanged when neither compact mode nor the form icon
				// applies; the right indent is always set.
				int indent = RibbonStyleSet.AppliedStyle.ConstSet[StyleConst.QatIndent];
				if (IsAppMenuCompact)
				{
					qatIndentLeft.Width = indent / 2;
				}
				else if (FormIconArea.Visible)
				{
					qatIndentLeft.Width = indent;
				}
				qatIndentRight.Width = indent;
			}
			else
			{
				// Theme styles: the qat styles itself, and the customize button is resized only
				// while the qat is shown.
				qat.ApplyQatStyles(StyleSet);
				if (contentVisible)
				{
					customizeQat.CheckButton.Size = DpiHelper.ScaleSize(RibbonSizes.CustomizeQatButton);
				}
			}
		}
	}

	protected override bool UpdateStyle(DynamicStyle style, Element child)
	{
		// Handles only the dynamic style named RibbonHeaderArea: a 1-pixel bottom border, a
		// background brush and an optional scaled watermark. Returning false leaves other names to
		// other handlers.
		RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;
		// form area
		if (style.Name == "RibbonHeaderArea")
		{
			style.BackBrushProvider = rs.BrushSet.GetBrush(StyleBrush.FormBackground2);
			style.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			style.BorderBrush = rs.ColorSet.GetBrush(StyleColor.TabBorder);

			if (ribbon.HeaderWatermark != null)
			{
				style.BackImage = ribbon.GetScaledWatermark(rs.ConstSet[StyleConst.WatermarkOpacity]);
			}
			return true;
		}
		return false;
	}

	// update sub element's styles
	internal void ApplyCustomStyle(RibbonStyler zs)
	{
		RibbonStyle rs = ribbon.RibbonStyle;

		// ribbon
		base.Style = zs[XRibbonStyles.Ribbon];

		// qat area
		qatArea.Height = rs.ConstSet[StyleConst.FormTitleHeight];
		qatArea.Style = zs[XQatStyles.TopQatArea];

		// qat panel
		qatRow.Style = zs[XQatStyles.QatRowPanel];
		qatDropDownRow.Style = zs[XQatStyles.QatDropDownRowPanel];

		// form area
		headerArea.HeaderImage = null;
		headerArea.IsStretched = false;
		headerArea.Style = zs[XRibbonStyles.RibbonHeaderArea];
		windowButtons.Visible = ShowWindowButtons;
		topSpacer.Height = 0;
		winButtonRow.Width = 0;
		winButtonRow.Visible = false;
		topToolBarRow.Style = zs[XQatStyles.TopQatArea];

		tabPagesArea.Height = ribbon.HasVisibleTabs ? rs.ConstSet[StyleConst.ContentAreaHeight] : 0;
		tabPagesArea.Style = zs[XRibbonStyles.TabPagesArea];

		// bottom row
		bottomArea.Style = zs[XRibbonStyles.RibbonBottomArea];
		// The bottom strip shows when a visible qat sits there or the bottom toolbar has visible
		// children.
		bottomArea.Visible = qat.Visible && qat.IsSelectedInGroup || bottomToolBar.HasVisibleChildren;

		tabBottomRow.Height = 0;
		appMenuPanel.Image = null;
		appMenuArea.Style = zs[XAppMenuStyles.AppMenuArea];
		appMenuCompactArea.Style = appMenuArea.Style;

		// image
		formIcon.Style = zs[XFormAreaStyles.FormIcon];
		formIcon.Size = DpiHelper.ToDeviceSize(16, 16);
		formIconArea.Style = zs[XFormAreaStyles.FormIconArea];

		// Styles are pushed only to visible children. Overflowed and normal qat states style
		// different buttons.
		if (qat.Visible)
			qat.PropagateStyleRequest(zs);
		if (IsContentVisible)
		{
			if (IsQatOverflowing)
				moreControls.PropagateStyleRequest(zs);
			else
				customizeQat.PropagateStyleRequest(zs);
		}
		if (configToolBar.Visible)
			configToolBar.PropagateStyleRequest(zs);
		if (topToolBar.Visible)
			topToolBar.PropagateStyleRequest(zs);
		if (bottomToolBar.Visible)
			bottomToolBar.PropagateStyleRequest(zs);
		if (appMenu.Visible)
			appMenu.PropagateStyleRequest(zs);
		if (captionBar.Visible)
			captionBar.PropagateStyleRequest(zs);
		if (windowButtons.Visible)
			windowButtons.PropagateStyleRequest(zs);
		if (mdiButtons.Visible)
			mdiButtons.PropagateStyleRequest(zs);
		tabControl.ApplyStyle(zs);
		tabScrollPanel.ApplyStyle(zs);
	}

	internal void ApplyStandardStyle(RibbonThemeSet styles)
	{
		// Theme styles are cloned before editing so the shared theme set is not changed.
		C1.Framework.Style style = styles[RibbonStyles.Ribbon].Clone();
		style.Font = ribbon.Font;
		base.Style = style;
		VisualStyle vs = styles.VisualStyle;
		ThemeImages images = ThemeImages.Get(vs);
		// A colored active tab, or the color of its contextual group when the tab has none, tints
		// the header, content and tab-bottom images below.
		RibbonTabColor tabColor = RibbonTabColor.Default;
		RibbonTabElement activeTab = this.ActiveTab;
		if (activeTab != null && activeTab.Visible)
		{
			tabColor = activeTab.TabColor;
			if (tabColor == RibbonTabColor.Default)
			{
				RibbonContextualTabGroup group = activeTab.Element2.Parent2 as RibbonContextualTabGroup;
				if (group != null)
				{
					tabColor = group.Components.TabColor;
				}
			}
		}

		// qat area
		style = styles[RibbonStyles.TopQatArea].Clone();
		// Office 2007 styles set the qat area height to -1. Others use 24 device pixels with 2
		// pixels of bottom padding.
		if (RibbonUtilities.IsOffice2007Style(vs))
		{
			qatArea.Height = -1;
		}
		else
		{
			style.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 2);
			qatArea.Height = DpiHelper.ToDevice(24);
		}
		qatArea.Style = style;
		qatRow.Style = null;
		style = new C1.Framework.Style();
		style.VerticalAlignment = C1.Framework.Alignment.Center;
		style.HorizontalAlignment = C1.Framework.Alignment.Center;
		qatDropDownRow.Style = style;

		// form area
		headerArea.HeaderImage = null;
		style = styles[RibbonStyles.RibbonHeaderArea].Clone();
		C1.Framework.Style topHostStyle = styles[RibbonStyles.TopHost].Clone();
		// Without Aero, theme images are drawn nine-slice and the form's window buttons are used.
		// With Aero, the header is stretched, a top spacer is sized, and the button row is given
		// the host form offset plus 3 pixels of width.
		if (!IsAeroActive)
		{
			if (tabColor != RibbonTabColor.Default)
			{
				style.BackImage = images.GetHeaderAreaImage(tabColor);
			}
			headerArea.IsStretched = false;
			if (RibbonUtilities.IsOffice2010Style(vs))
			{
				headerArea.HeaderImage = images.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
			}
			else
			{
				qatArea.Style.BackImage = images.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
			}
			winButtonRow.Width = 0;
			winButtonRow.Visible = false;
			if (!RibbonUtilities.IsOffice2010Style(vs))
			{
				topHostStyle.BackImage = images.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
			}
			windowButtons.Visible = ShowWindowButtons;
			topSpacer.Height = 0;
		}
		else
		{
			headerArea.IsStretched = true;
			if (RibbonUtilities.IsOffice2010Style(vs))
			{
				if (!ribbon.HasVisibleItems || ribbon.HideTabHeaderRow)
				{
					style.BackImage = null;
					headerArea.HeaderImage = images.GetCaptionImage();
				}
				else
				{
					if (!ribbon.HasVisibleTabs)
					{
						style.BackImage = null;
					}
					else if (tabColor != RibbonTabColor.Default)
					{
						style.BackImage = images.GetHeaderAreaImage(tabColor);
					}
					headerArea.HeaderImage = images.GetCaptionTabImage();
				}
			}
			else
			{
				style.BackImage = null;
			}
			int spacerHeight;
			// Spacer height by frame: sizable or padded borders use the corner radius, minus 4
			// when not maximized. A fixed border uses 3 when maximized, and 0 otherwise.
			if (IsSizable || DpiHelper.HasPaddedBorder)
			{
				if (IsMaximized)
				{
					spacerHeight = RibbonThemeResources.BottomCornerRadius;
				}
				else
				{
					spacerHeight = RibbonThemeResources.BottomCornerRadius - 4;
				}
			}
			else if (IsMaximized)
			{
				spacerHeight = 3;
			}
			else
			{
				spacerHeight = 0;
			}
			topSpacer.Height = spacerHeight;
			windowButtons.Visible = false;
			winButtonRow.Style = styles[RibbonStyles.WinButtonArea];
			winButtonRow.Width = ribbon.HostFormOffset + DpiHelper.ToDevice(3);
			winButtonRow.Visible = ShowWindowButtons;
		}
		topToolBarRow.Style = topHostStyle;
		headerArea.Style = style;

		// tab pages
		bool tabsVisible = ribbon.HasVisibleTabs;
		// Tab pages get 102 device pixels only when there are visible tabs.
		tabPagesArea.Height = tabsVisible ? DpiHelper.ToDevice(102) : 0;
		style = styles[RibbonStyles.ContentArea].Clone();
		if (tabColor != RibbonTabColor.Default)
		{
			style.BackImage = images.GetContentAreaImage(tabColor);
			style.Disabled.BackImage = style.BackImage;
		}
		tabPagesArea.Style = style;

		// bottom row
		bottomArea.Style = styles[RibbonStyles.BottomArea];
		bottomArea.Visible = qat.Visible && qat.IsSelectedInGroup || bottomToolBar.HasVisibleChildren;
		// The strip under the tabs collapses for Windows7, when no tabs are visible, or when the
		// tab header row is hidden; otherwise it is 3 pixels high.
		if (vs == VisualStyle.Windows7 || !tabsVisible || ribbon.HideTabHeaderRow)
		{
			tabBottomRow.Height = 0;
		}
		else
		{
			style = styles[RibbonStyles.TabBottomArea].Clone();
			if (tabColor != RibbonTabColor.Default && RibbonUtilities.IsOffice2010Style(vs))
			{
				style.BackImage = images.GetTabBottomImage(tabColor);
			}
			tabBottomRow.Style = style;
			tabBottomRow.Height = DpiHelper.ToDevice(3);
		}

		// app menu
		appMenuPanel.Image = null;
		// With the app menu outside the caption, the header panel is styled. Otherwise the app
		// menu area and form icon area get Win7-style styles whose padding depends on compact mode
		// and the Office generation.
		if (!IsAppMenuOpen)
		{
			UpdateAppMenuPanelStyle(styles);
		}
		else
		{
			style = styles[RibbonStyles.App7MenuArea].Clone();
			if (!IsAppMenuCompact)
			{
				if (RibbonUtilities.IsOffice2007Style(vs))
				{
					style.Padding = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 0);
				}
				appMenuArea.Style = style;
			}
			else
			{
				if (RibbonUtilities.IsOffice2007Style(vs))
				{
					style.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 2);
				}
				else
				{
					style.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 1);
				}
				if (!RibbonUtilities.IsOffice2010Style(vs) && !IsAeroActive)
				{
					style.BackImage = images.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
				}
				appMenuCompactArea.Style = style;
			}
			formIcon.Style = styles[RibbonStyles.Win7Icon];
			formIcon.Size = DpiHelper.ToDeviceSize(16, 16);
			style = styles[RibbonStyles.Win7IconArea];
			if (!IsAeroActive && !RibbonUtilities.IsOffice2010Style(vs))
			{
				style = style.Clone();
				style.BackImage = images.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
			}
			formIconArea.Style = style;
		}

		if (qat.Visible)
			qat.PropagateLayoutRequest(styles);
		if (IsContentVisible)
		{
			if (IsQatOverflowing)
				moreControls.PropagateLayoutRequest(styles);
			else
				customizeQat.PropagateLayoutRequest(styles);
		}
		if (configToolBar.Visible)
			configToolBar.PropagateLayoutRequest(styles);
		if (topToolBar.Visible)
			topToolBar.PropagateLayoutRequest(styles);
		if (bottomToolBar.Visible)
			bottomToolBar.PropagateLayoutRequest(styles);
		if (appMenu.Visible)
			appMenu.PropagateLayoutRequest(styles);
		if (captionBar.Visible)
		{
			captionBar.PropagateLayoutRequest(styles);
			// The window button row is matched to the caption bar height after the caption has
			// been styled.
			winButtonRow.Height = captionBar.Height;
		}
		if (windowButtons.Visible)
			windowButtons.PropagateLayoutRequest(styles);
		if (mdiButtons.Visible)
			mdiButtons.PropagateLayoutRequest(styles);
		tabControl.ApplyCompactStyle(styles);
		tabScrollPanel.ApplyCompactStyle(styles);
	}

	private void UpdateAppMenuPanelStyle(RibbonThemeSet styles)
	{
		C1.Framework.Style qatAreaStyle = styles[RibbonStyles.AppMenuPanel].Clone();

		// Three cases: the qat background image, when the qat is in the header, not on the app
		// menu background, and at DPI level 0; no image under Aero; otherwise a theme image drawn
		// by the panel's own Render.
		if (!ribbon.Qat.IsAppMenuQatBackground && IsQatInRibbon && DpiHelper.CurrentDpiLevel == 0)
		{
			qatAreaStyle.BackImage = ThemeImages.GetQatBackground(QatStyle, QatItem.AppButtonQatBackground, useLightImages);
		}
		else if (IsAeroActive)
		{
			qatAreaStyle.BackImage = null;
		}
		else
		{
			ThemeImages imgs = ThemeImages.Get(styles.VisualStyle);
			appMenuPanel.Image = imgs.GetImage(useLightImages ? ElementKind.Part2 : ElementKind.Part3);
			qatAreaStyle.BackImage = null;
		}
		appMenuPanel.Style = qatAreaStyle;
	}

	private void UpdateFormAppIconVisible()
	{
		// The form icon shows only with a non-compact app menu, an image set, and IsAppMenuOpen.
		formIconArea.Visible = !appMenuCompact
						&& (formIcon.Image != null)
						&& IsAppMenuOpen;
	}

	internal class AppMenuIconPanel : RowPanel
	{
		Element owner;
		Image image;

		internal AppMenuIconPanel(Element owner)
		{
			this.owner = owner;
		}

		internal Image Image
		{
			get
			{
				return image;
			}
			set
			{
				image = value;
			}
		}

		/// <summary>
		/// The image is nine-sliced to the owner's height (the caption bar), not the panel's. In
		/// right-to-left mode a mirrored copy is drawn and then disposed; the stored image is left
		/// untouched.
		/// </summary>
		public override void Render(Graphics g, Rectangle rt)
		{
			Image img = this.image;
			if (img != null)
			{
				if (this.RightToLeft)
				{
					img = new Bitmap(img);
					img.RotateFlip(RotateFlipType.RotateNoneFlipX);
				}
				DpiHelper.DrawNineSliceImage(g, img, rt.Left, rt.Top, rt.Width, owner.Height);
				if (this.RightToLeft)
				{
					img.Dispose();
				}
			}
			base.Render(g, rt);
		}
	}

	internal class LowerRibbonPanel : DockPanel, IAccessibleElement
	{
		RibbonLayout host;
		TabAccessibleObject acc;

		internal LowerRibbonPanel(RibbonLayout host)
		{
			this.host = host;
		}

		Element IAccessibleElement.Element
		{
			get { return this; }
		}

		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get
			{
				// The accessible object is created on first request and reused.
				if (acc == null)
				{
					acc = new TabAccessibleObject(this);
				}
				return acc;
			}
		}

		AccessibleRole IAccessibleElement.Role
		{
			get { return AccessibleRole.Pane; }
		}

		string IAccessibleElement.Label2
		{
			get { return "Lower Ribbon"; }
		}

		string IAccessibleElement.Value
		{
			get { return string.Empty; }
			set { }
		}

		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get { return AccessibleStates.None; }
		}

		ArrayList IAccessibleElement.AccessibleChildren
		{
			get
			{
				// Exposes only the active tab's content panel as a child, or none when no tab is
				// active.
				ArrayList children = new ArrayList();
				RibbonTabElement activeTab = host.ActiveTab;
				if (activeTab != null)
				{
					children.Add(activeTab.ContentPanel);
				}
				return children;
			}
		}

		string IAccessibleElement.Description
		{
			get { return string.Empty; }
		}

		void IAccessibleElement.Activate() { }
		void IAccessibleElement.Deactivate() { }
	}

	internal class RibbonHeaderPanel : DockPanel
	{
		RibbonLayout host;
		Image cached;
		bool stretch;

		internal RibbonHeaderPanel(RibbonLayout host)
		{
			this.host = host;
		}

		internal Image HeaderImage
		{
			get
			{
				return cached;
			}
			set
			{
				cached = value;
			}
		}

		internal bool IsStretched
		{
			get
			{
				return stretch;
			}
			set
			{
				stretch = value;
			}
		}

		public override void Render(Graphics g, Rectangle rt)
		{
			// Custom styles skip the header image entirely. Images are drawn only for areas taller
			// than one pixel: stretched horizontally in Aero mode, otherwise nine-sliced.
			// Right-to-left draws a mirrored copy and disposes it afterwards.
			if (!host.IsCustomStyle)
			{
				Image img = this.cached;
				if (img != null && rt.Height > 1)
				{
					if (this.RightToLeft)
					{
						img = new Bitmap(img);
						img.RotateFlip(RotateFlipType.RotateNoneFlipX);
					}
					if (stretch)
						DpiHelper.DrawHorizontalStretch(g, img, rt.Left, rt.Top, rt.Width, rt.Height);
					else
						DpiHelper.DrawNineSliceImage(g, img, rt.Left, rt.Top, rt.Width, rt.Height);

					if (this.RightToLeft)
					{
						img.Dispose();
					}
				}
			}
			base.Render(g, rt);
		}
	}
}
#endregion

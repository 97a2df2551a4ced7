/*
 * Builds the panels that fill ribbon drop-downs: a combo box list inside a vertical scroll bar, an
 * optional extra section below a separator, and an optional resize grip, plus a root panel that
 * hosts a calendar. RibbonPanelBase is the shared base. Its RefreshStyle calls ApplyStyle with the
 * host's Styler when the host is in its disabled state, and ApplyRenderStyle with the host's
 * ThemeSet otherwise; subclasses override both. ResizeGripPanel records the popup and form
 * geometry on a left mouse press. While dragging, it resizes the popup, the host form and the
 * scroll bar panel by the vertical mouse offset, never going below the drop-down's MinimumHeight.
 * On release it restores the popup region.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using C1.Framework;
using C1.Win;
using System.ComponentModel;

namespace C1.Win.C1Ribbon
{
	#region Drop-down controls

	internal class RibbonDropDownPanel : RibbonPanelBase
	{
		#region Fields (14) 

		private RibbonComboBoxElement comboBox;
		private ValueElement upArrow;
		private ValueElement downArrow;
		private ScrollBarPanel scrollBarPanel;
		private ColumnPanel itemPanel;
		private RowPanel separatorPanel;
		private ColumnPanel extraPanel;
		private ResizeGripPanel gripPanel;
		private RowPanel gripHandle;
		private long lastUpdateTicks;
		/// <summary>
		/// Lower limit for the host form height while the grip is dragged; read by
		/// ResizeGripPanel.OnMouseMove.
		/// </summary>
		private int minimumHeight;
		private int scrollOffset;
		/// <summary>
		/// One-shot flag: the next Layout call clears it and resyncs the combo box text with the
		/// selection a single time.
		/// </summary>
		private bool needsLayout;
		/// <summary>
		/// Decides whether the grip panel is the first or the last child, and which grip style it
		/// gets.
		/// </summary>
		private bool gripOnTop;

		#endregion Fields 

		#region Constructors (1) 

		/// <summary>
		/// The item panel is not a direct child; it is the scrolled content of the scroll bar
		/// panel. The default child order puts the grip last, which matches gripOnTop being false.
		/// The arrow elements are nested inside the line buttons so they can carry their own arrow
		/// glyph styles.
		/// </summary>
		internal RibbonDropDownPanel(RibbonComboBoxElement ribbon) : base(ribbon)
		{
			comboBox = ribbon;
			scrollBarPanel = new ScrollBarPanel();
			upArrow = new ValueElement();
			downArrow = new ValueElement();
			itemPanel = new AccessibleColumnPanel(ribbon);
			separatorPanel = new RowPanel();
			extraPanel = new ColumnPanel();
			gripPanel = new ResizeGripPanel(this);
			gripHandle = new RowPanel();

			scrollBarPanel.ContentElement = itemPanel;
			Children.Add(scrollBarPanel);
			Children.Add(separatorPanel);
			Children.Add(extraPanel);
			Children.Add(gripPanel);
			gripPanel.Children.Add(gripHandle);


			ScrollBarElement sb = scrollBarPanel.ScrollBarVertical;
			sb.LineUpButton.Children.Add(upArrow);
			sb.LineDownButton.Children.Add(downArrow);

			// Swaps the button and thumb back images when the scroll bar hover state changes; see
			// OnVerticalScrollBarHotChanged.
			sb.HotChanged += new EventHandler(OnVerticalScrollBarHotChanged);
		}

		#endregion Constructors 

		#region Properties (13) 

		internal int MinimumHeight
		{
			get { return minimumHeight; }
			set { minimumHeight = value; }
		}

		internal int ScrollOffset
		{
			get
			{
				return scrollOffset;
			}
			set
			{
				scrollOffset = value;
			}
		}

		internal ElementList ItemElements
		{
			get { return itemPanel.Children; }
		}

		internal ElementList ExtraElements
		{
			get { return extraPanel.Children; }
		}

		internal ScrollBarPanel ScrollBarPanel
		{
			get { return scrollBarPanel; }
		}

		internal ScrollablePanel ScrollablePanel
		{
			get { return scrollBarPanel.ScrollablePanel; }
		}

		internal ColumnPanel ItemColumnPanel
		{
			get { return itemPanel; }
		}

		internal RowPanel SeparatorRowPanel
		{
			get { return separatorPanel; }
		}

		internal ColumnPanel ExtraColumnPanel
		{
			get { return extraPanel; }
		}

		internal RowPanel GripPanel
		{
			get { return gripPanel; }
		}

		internal bool IsGripOnTop
		{
			get { return gripOnTop; }
			// Changing the value rebuilds the whole child list in the new order and restyles, so
			// the grip panel picks up its top or bottom style. Setting the current value again
			// does nothing.
			set
			{
				if (gripOnTop != value)
				{
					Children.Clear();
					gripOnTop = value;

					if (value)
					{
						Children.Add(gripPanel);
						Children.Add(scrollBarPanel);
						Children.Add(separatorPanel);
						Children.Add(extraPanel);
					}
					else
					{
						Children.Add(scrollBarPanel);
						Children.Add(separatorPanel);
						Children.Add(extraPanel);
						Children.Add(gripPanel);
					}

					RefreshStyle();
				}
			}
		}

		internal long LastUpdateTicks
		{
			get { return lastUpdateTicks; }
			set { lastUpdateTicks = value; }
		}

		internal bool NeedsLayout
		{
			get { return needsLayout; }
			set { needsLayout = value; }
		}

		#endregion Properties 

		#region Methods (7) 

		// Public Methods (6) 

		internal override ArrayList GetChildElements()
		{
			// The item panel is added as one entry rather than item by item, followed only by the
			// visible elements of the bottom (extra) list.
			ArrayList result = new ArrayList();
			result.Add(itemPanel);
			RibbonUtilities.CollectVisibleElements(result, GetElementList(ItemCollectionKind.Bottom));
			return result;
		}

		internal override ElementList GetElementList(ItemCollectionKind loc)
		{
			// Only Main and Bottom are mapped. Any other kind returns null, which the base class
			// style walkers skip.
			switch (loc)
			{
				case ItemCollectionKind.Main: return ItemElements;
				case ItemCollectionKind.Bottom: return ExtraElements;

				default:
					return null;
			}
		}

		/// <summary>
		/// Dynamic style callback, keyed by style name. It returns true when the name is handled
		/// here and false for any other name. Pressed takes priority over hot, so a pressed and hot
		/// thumb gets the pressed brush. Disabled elements are left unchanged, except the grip
		/// handle, whose image is always set.
		/// </summary>
		protected override bool UpdateStyle(DynamicStyle ds, Element e)
		{
			RibbonStyle rs = ((RibbonStyler)ds.Owner).AppliedStyle;

			switch (ds.Name)
			{
				case "ScrollArrow":
					if (e.IsEnabled)
					{
						if (e == upArrow)
						{
							ds.BackImage = rs.GlyphSet.GetColored(StyleGlyph.ScrollArrowUp, rs.ColorSet[StyleColor.ScrollBarArrow], ds.RightToLeft);
						}
						else
						{
							ds.BackImage = rs.GlyphSet.GetColored(StyleGlyph.ScrollArrowDown, rs.ColorSet[StyleColor.ScrollBarArrow], ds.RightToLeft);
						}
					}
					break;
				case "ScrollBarButton":
					if (e.IsEnabled)
					{
						StyleColor color;

						ds.Border = DpiHelper.ToDeviceThickness(1);

						if (e.IsPressed)
						{
							color = StyleColor.ScrollBarButtonPressedBorder;
							ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarButtonPressed);
						}
						else
						{
							if (e.IsHot)
							{
								color = StyleColor.ScrollBarButtonHotBorder;
								ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarButtonHot);
							}
							else
							{
								color = StyleColor.ScrollBarButtonBorder;
								ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarButton);
							}
						}

						ds.BorderBrush = rs.ColorSet.GetBrush(color);
					}
					break;
				case "ScrollBarThumb":
					if (e.IsEnabled)
					{
						StyleColor color;

						ds.Border = DpiHelper.ToDeviceThickness(1);

						if (e.IsPressed)
						{
							color = StyleColor.ScrollBarThumbPressedBorder;
							ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarThumbPressed);
						}
						else
						{
							if (e.IsHot)
							{
								color = StyleColor.ScrollBarThumbHotBorder;
								ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarThumbHot);
							}
							else
							{
								color = StyleColor.ScrollBarThumbBorder;
								ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarThumb);
							}
						}

						ds.BorderBrush = rs.ColorSet.GetBrush(color);
					}
					break;
				case "ScrollBarPage":
					// The track brush depends on the thumb being enabled, not on the page button
					// passed in.
					if (scrollBarPanel.ScrollBarVertical.Thumb.IsEnabled)
					{
						ds.BackBrushProvider = rs.BrushSet.GetBrushProvider(StyleBrush.ScrollBarTrack);
					}
					break;
				case "ComboGripHandle":
					ds.BackImage = rs.GlyphSet.GetColored(StyleGlyph.PopupResizeGripper, rs.ColorSet[StyleColor.MenuResizeGripper], ds.RightToLeft);
					break;
				default:
					return false;
			}

			return true;
		}

		/// <summary>
		/// Styler path, used when the host is in its disabled state.
		/// </summary>
		internal override void ApplyStyle(RibbonStyler styler)
		{
			RibbonStyle rs = styler.AppliedStyle;

			Style = styler[XDropDownStyles.Panel];

			scrollBarPanel.Style = styler[XDropDownStyles.Panel];
			ScrollBarElement sbv = scrollBarPanel.ScrollBarVertical;
			sbv.ProportionalThumb = true;
			sbv.Style = styler[XDropDownStyles.ScrollBar];
			upArrow.Style = styler[XDropDownStyles.ScrollArrow];
			downArrow.Style = styler[XDropDownStyles.ScrollArrow];
			sbv.LineUpButton.Style = styler[XDropDownStyles.ScrollBarButton];
			sbv.LineDownButton.Style = styler[XDropDownStyles.ScrollBarButton];
			sbv.PageUpButton.Style = styler[XDropDownStyles.ScrollBarPage];
			sbv.PageDownButton.Style = styler[XDropDownStyles.ScrollBarPage];
			sbv.Thumb.Style = styler[XDropDownStyles.ScrollBarThumb];
			(sbv.Thumb as ImageElement).Image = null;

			itemPanel.Style = styler[XDropDownStyles.Panel];

			foreach (Element ctrl in this.ItemElements)
			{
				RibbonElement item = ctrl as RibbonElement;
				if (item != null)
				{
					item.PropagateStyleRequest(styler);
				}
			}

			// With no extra elements, both the extra section and its separator are hidden, so no
			// empty band is shown under the list.
			if (!extraPanel.HasChildren)
			{
				extraPanel.Visible = false;
				separatorPanel.Visible = false;
			}
			else
			{
				extraPanel.Style = styler[XDropDownStyles.Panel];
				extraPanel.Visible = true;

				separatorPanel.Style = styler[XDropDownStyles.PanelSeparator];
				separatorPanel.Height = 3;
				separatorPanel.Visible = true;

				foreach (Element ctrl in this.ExtraElements)
				{
					RibbonElement item = ctrl as RibbonElement;
					if (item != null)
					{
						item.PropagateStyleRequest(styler);
					}
				}
			}

			// The grip is shown only when the combo box allows drop-down resizing.
			if (!comboBox.AllowDropDownResize)
			{
				gripPanel.Visible = false;
			}
			else
			{
				gripPanel.Style = gripOnTop ? styler[XDropDownStyles.ComboGripTopPanel] : styler[XDropDownStyles.ComboGripPanel];
				gripPanel.Height = rs.ConstSet[StyleConst.GripPanelHeight];

				gripHandle.Style = styler[XDropDownStyles.ComboGripHandle];
				gripHandle.Size = rs.GlyphSet.GetSize(StyleGlyph.PopupResizeGripper);

				gripPanel.Visible = true;
			}
		}

		/// <summary>
		/// Theme path. The menu style is cloned before its font is replaced, so the shared theme
		/// style keeps its own font.
		/// </summary>
		internal override void ApplyRenderStyle(RibbonThemeSet themeSet)
		{
			Style menuStyle = themeSet[DropDownStyles.Menu].Clone();
			XView xview = HostControl as XView;
			if (xview != null)
			{
				menuStyle.Font = xview.Font;
			}

			Style = menuStyle;

			scrollBarPanel.Style = themeSet[DropDownStyles.ScrollBarPanel];
			ScrollBarElement sbv = scrollBarPanel.ScrollBarVertical;
			sbv.ProportionalThumb = true;
			sbv.Style = null;
			upArrow.Style = themeSet[DropDownStyles.ScrollArrowUp];
			// Arrow sizes come from their glyph image sizes scaled for DPI, so the arrows match
			// the images the theme supplies.
			upArrow.Size = DpiHelper.ScaleSize(upArrow.Style.BackImage.Size);
			downArrow.Style = themeSet[DropDownStyles.ScrollArrowDown];
			downArrow.Size = DpiHelper.ScaleSize(downArrow.Style.BackImage.Size);

			Style btnStyle = themeSet[DropDownStyles.ScrollBarButton];
			// Line buttons and the thumb get clones because OnVerticalScrollBarHotChanged changes
			// their BackImage in place. The two page buttons can share one style because it is
			// never changed.
			sbv.LineUpButton.Style = btnStyle.Clone();
			sbv.LineDownButton.Style = btnStyle.Clone();
			Style pageStyle = themeSet[DropDownStyles.ScrollBarPage];
			sbv.PageUpButton.Style = pageStyle;
			sbv.PageDownButton.Style = pageStyle;
			sbv.Thumb.Style = themeSet[DropDownStyles.ScrollBarThumb].Clone();

			itemPanel.Style = themeSet[DropDownStyles.Menu];

			foreach (Element ctrl in ItemElements)
			{
				RibbonElement item = ctrl as RibbonElement;
				if (item != null)
				{
					item.PropagateLayoutRequest(themeSet);
				}
			}
			// Each combo item shows or hides its image cell according to ShowItemImages on every
			// restyle, so toggling that setting takes effect here.
			for (int i = 0; i < comboBox.Items.Count; i++)
			{
				comboBox.Items[i].ImageCellRow.Visible = comboBox.ShowItemImages;
			}


			if (!extraPanel.HasChildren)
			{
				extraPanel.Visible = false;
				separatorPanel.Visible = false;
			}
			else
			{
				extraPanel.Style = themeSet[DropDownStyles.Menu];
				extraPanel.Visible = true;

				separatorPanel.Style = themeSet[DropDownStyles.PopupPanelSeparator];
				// The separator is exactly as tall as its theme image.
				separatorPanel.Height = separatorPanel.Style.BackImage.Height;
				separatorPanel.Visible = true;

				foreach (Element ctrl in ExtraElements)
				{
					RibbonElement item = ctrl as RibbonElement;
					if (item != null)
					{
						item.PropagateLayoutRequest(themeSet);
					}
				}
			}

			if (!comboBox.AllowDropDownResize)
			{
				gripPanel.Visible = false;
			}
			else
			{
				gripPanel.Style = gripOnTop ? themeSet[DropDownStyles.ComboGripTopPanel] : themeSet[DropDownStyles.ComboGripPanel];
				// The grip panel height comes from its background image height, converted to
				// device pixels.
				gripPanel.Height = DpiHelper.ToDevice(gripPanel.Style.BackImage.Height);

				gripHandle.Style = themeSet[DropDownStyles.ComboGripHandle];
				gripHandle.Size = DpiHelper.ScaleSize(gripHandle.Style.BackImage.Size);

				gripPanel.Visible = true;
			}
		}

		public override void Layout(Graphics g)
		{
			// Runs after the base layout, so the scroll bar parts already have their sizes when
			// the arrows and thumb are adjusted below.
			base.Layout(g);

			if (needsLayout)
			{
				needsLayout = false;
				comboBox.SyncTextWithSelection(false);
			}

			ScrollBarElement sb = scrollBarPanel.ScrollBarVertical;
			if (IsDisabledState)
			{
				// In the disabled state the arrow glyphs are stretched to fill their line buttons.
				upArrow.Size = sb.LineUpButton.Size;
				downArrow.Size = sb.LineDownButton.Size;
			}
			else
			{
				ScrollBarElement.ScrollBarThumb thumb = sb.Thumb;
				// Sometimes the thumb gets small. In that case there may be incorrect drawing of the ThumbImage.
				// Show nothing if the size is small.
				if (thumb.Height >= DpiHelper.ToDevice(12))
				{
					RibbonThemeSet style = OwnerControl.Element2.RibbonHost.ThemeSet;
					thumb.Image = style.ScrollBarGripper;
				}
				else
				{
					thumb.Image = null;
				}
			}
		}

		// Private Methods (1) 

		private class AccessibleColumnPanel : ColumnPanel, IAccessibleElement
		{
			#region Fields (2) 

			/// <summary>
			/// Used only to borrow the combo box's Label2 for this list.
			/// </summary>
			private RibbonComboBoxElement comboBox;
			/// <summary>
			/// Created on the first AccessibilityObject request and reused afterwards.
			/// </summary>
			private TabAccessibleObject accessibleObject;

			#endregion Fields 

			#region Constructors (1) 

			internal AccessibleColumnPanel(RibbonComboBoxElement comboBox)
			{
				this.comboBox = comboBox;
			}

			#endregion Constructors 

			#region Members (10) 

			Element IAccessibleElement.Element
			{
				get { return this; }
			}

			AccessibleObject IAccessibleElement.AccessibilityObject
			{
				get
				{
					if (accessibleObject == null)
					{
						accessibleObject = new TabAccessibleObject(this);
					}

					return accessibleObject;
				}
			}

			/// <summary>
			/// Exposes the item column to accessibility clients as a list, with no value,
			/// description or state of its own.
			/// </summary>
			AccessibleRole IAccessibleElement.Role
			{
				get { return AccessibleRole.List; }
			}

			string IAccessibleElement.Label2
			{
				get { return ((IAccessibleElement)comboBox).Label2; }
			}

			string IAccessibleElement.Value
			{
				get { return string.Empty; }
				// Writes are ignored; the list has no settable value.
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
					// A new list is built on every call and holds only the children that are
					// currently visible.
					ArrayList list = new ArrayList();
					RibbonUtilities.CollectVisibleElements(list, Children);
					return list;
				}
			}

			string IAccessibleElement.Description
			{
				get { return string.Empty; }
			}

			void IAccessibleElement.Activate()
			{
			}

			void IAccessibleElement.Deactivate()
			{
			}

			#endregion Members 
		}

		/// <summary>
		/// Applies only in the non-disabled theme path; in the disabled state, hover and press
		/// visuals come from UpdateStyle. The null check skips the update until styles have been
		/// assigned. The back images are changed in place on the cloned styles from
		/// ApplyRenderStyle, then the scroll bar is invalidated to repaint.
		/// </summary>
		private void OnVerticalScrollBarHotChanged(object sender, EventArgs e)
		{
			if (!IsDisabledState)
			{
				ScrollBarElement sb = scrollBarPanel.ScrollBarVertical;
				Style upButtonStyle = sb.LineUpButton.Style;
				Style downButtonStyle = sb.LineDownButton.Style;
				Style thumbStyle = sb.Thumb.Style;

				if (upButtonStyle != null && downButtonStyle != null && thumbStyle != null)
				{
					RibbonThemeSet style = OwnerControl.Element2.RibbonHost.ThemeSet;

					if (sb.IsHot)
					{
						upButtonStyle.BackImage = style.ScrollBarButtonHot;
						downButtonStyle.BackImage = style.ScrollBarButtonHot;
						thumbStyle.BackImage = style.ScrollBarThumbHot;
					}
					else
					{
						upButtonStyle.BackImage = style.ScrollBarButton;
						downButtonStyle.BackImage = style.ScrollBarButton;
						thumbStyle.BackImage = style.ScrollBarThumb;
					}

					sb.Invalidate();
				}
			}
		}

		#endregion Methods 
	}

	internal class ResizeGripPanel : RowPanel
	{
		#region Fields (7) 

		private RibbonDropDownPanel dropDownPanel;
		/// <summary>
		/// Screen position of the mouse when the drag started.
		/// </summary>
		private Point postition;
		/// <summary>
		/// Popup top and height, host form height and scroll bar panel height captured at drag
		/// start. Each move is computed from these starting values rather than from the current
		/// sizes, so repeated moves do not add up.
		/// </summary>
		private int top, height, formHeight, sbHeight;
		/// <summary>
		/// True between a left press that found a popup and its host form, and the following
		/// release or capture loss.
		/// </summary>
		private bool dragging;

		#endregion Fields 

		#region Constructors (1) 

		internal ResizeGripPanel(RibbonDropDownPanel dd)
		{
			dropDownPanel = dd;
			// Lets the grip receive mouse events.
			HitTestable = true;
		}

		#endregion Constructors 

		#region Methods (4) 

		// Public Methods (4) 

		public override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);

			if (e.Button == MouseButtons.Left)
			{
				PopupWindow popup = dropDownPanel.OwnerControl.Popup;
				XView f = dropDownPanel.HostControl as XView;
				if (popup != null && f != null)
				{
					// Clearing the region removes any clipping, so the popup shows its full area
					// while it is resized. LayingOut stays true until OnMouseUp, which resets it
					// and recomputes the region.
					popup.Region = null;
					// Screen coordinates are used because the popup itself moves when the grip is
					// on top, which would shift client coordinates during the drag.
					postition = f.PointToScreen(e.Location);
					top = popup.Top;
					height = popup.Height;
					formHeight = f.Height;
					sbHeight = dropDownPanel.ScrollBarPanel.Height;
					popup.LayingOut = true;
					dragging = true;
				}
			}
		}

		public override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			if (e.Button == MouseButtons.Left)
			{
				PopupWindow bw = dropDownPanel.OwnerControl.Popup;
				if (bw != null)
				{
					bw.LayingOut = false;
					bw.UpdateRegion();
				}
				dragging = false;
			}
		}

		public override void OnMouseLostCapture(MouseEventArgs e)
		{
			// Losing mouse capture is treated as a release, so the drag ends and the popup region
			// is restored.
			OnMouseUp(e);
		}

		public override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (dragging)
			{
				PopupWindow popup = dropDownPanel.OwnerControl.Popup;
				XView f = dropDownPanel.HostControl as XView;
				if (popup != null && f != null)
				{
					Point position = f.PointToScreen(e.Location);
					// Positive offsets mean the mouse moved down since the press.
					int dif = position.Y - postition.Y;

					// Top grip: moving up grows the popup upward. Example: form height 200,
					// minimum 120. A drag of -30 raises the top by 30 and grows the heights by 30,
					// giving a form height of 230. A drag of +100 would leave 100, so the offset
					// is clamped to 80 and the form ends at 120.
					if (dropDownPanel.IsGripOnTop)
					{
						if (formHeight - dif < dropDownPanel.MinimumHeight)
							dif = formHeight - dropDownPanel.MinimumHeight;
						// Only the Y and Height arguments are applied because of the
						// BoundsSpecified flags; the zero X and width are ignored.
						popup.SetBounds(0, top + dif, 0, height - dif,
							BoundsSpecified.Y |
							BoundsSpecified.Height);
						f.Height = formHeight - dif;
						dropDownPanel.ScrollBarPanel.Height = sbHeight - dif;
					}
					else
					{
						// Bottom grip: the popup grows downward with its top fixed. Example: form
						// height 200, minimum 120. A drag of -100 would give 100, so the offset is
						// clamped to -80 and the form ends at 120.
						if (formHeight + dif < dropDownPanel.MinimumHeight)
							dif = dropDownPanel.MinimumHeight - formHeight;
						popup.Height = height + dif;
						f.Height = formHeight + dif;
						dropDownPanel.ScrollBarPanel.Height = sbHeight + dif;
					}
				}
			}
		}

		#endregion Methods 
	}

	/// <summary>
	/// Drop-down root for a date picker that holds one calendar panel. Its Main list is always
	/// empty, so the base GetChildElements returns nothing. Both style paths are forwarded to the
	/// calendar.
	/// </summary>
	internal class DropDownRootPanel : RibbonPanelBase
	{
		private CalendarPanel calendarPanel;

		internal DropDownRootPanel(DatePickerItem item) : base(item)
		{
			calendarPanel = new CalendarPanel(item);
			Children.Add(calendarPanel);
		}

		internal CalendarPanel BodyPanel
		{
			get { return calendarPanel; }
		}

		internal override ElementList GetElementList(ItemCollectionKind loc)
		{
			if (loc == ItemCollectionKind.Main)
			{
				return RibbonUtilities.EmptyElements;
			}
			return null;
		}

		internal override void ApplyStyle(RibbonStyler styler)
		{
			calendarPanel.ApplyXCalendarStyles(styler);
		}

		internal override void ApplyRenderStyle(RibbonThemeSet themeSet)
		{
			calendarPanel.ApplyCalendarStyles(themeSet);
		}
	}

	#endregion Drop-down controls

	#region DropDownContainer and DropDownItemsContainer


	/// <summary>
	/// Base for drop-down content panels. It ties a panel to its owning drop-down element and
	/// reaches the ribbon host through the owner for theme, styler and disabled state.
	/// </summary>
	internal abstract class RibbonPanelBase : StackPanel
	{
		private DropDownElementBase ownerControl;
		internal DropDownElementBase OwnerControl
		{
			get
			{
				return ownerControl;
			}
		}
		internal RibbonStyle CurrentRibbonStyle
		{
			get { return OwnerControl.Element2.RibbonHost.RibbonStyle; }
		}
		internal bool IsDisabledState
		{
			get { return OwnerControl.Element2.RibbonHost.IsDisabledState; }
		}

		public override bool IsEnabled
		{
			get
			{
				// A panel counts as enabled only when both it and its owning drop-down element are
				// enabled.
				return Enabled && OwnerControl.IsEnabled;
			}
		}

		internal RibbonPanelBase(DropDownElementBase au)
		{
			this.ownerControl = au;
		}
		internal abstract ElementList GetElementList(ItemCollectionKind loc);

		internal virtual ArrayList GetChildElements()
		{
			ArrayList result = new ArrayList();
			RibbonUtilities.CollectVisibleElements(result, GetElementList(ItemCollectionKind.Main));
			return result;
		}

		/// <summary>
		/// The style is applied while holding the RibbonUtilities.SyncRoot lock, between the
		/// layout-pass and render-pass notifications.
		/// </summary>
		internal void RefreshStyle()
		{
			RibbonUtilities.NotifyLayoutPass(6);
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(6);
				RibbonHost host = OwnerControl.Element2.RibbonHost;
				if (host.IsDisabledState)
				{
					ApplyStyle(host.Styler);
				}
				else
				{
					ApplyRenderStyle(host.ThemeSet);
				}
			}
			RibbonUtilities.NotifyRenderPass(6);
		}

		/// <summary>
		/// Default styler path: walks the Main, Middle and Bottom lists in that order, skipping any
		/// list that is null.
		/// </summary>
		internal virtual void ApplyStyle(RibbonStyler styler)
		{
			StyleChanged(styler, GetElementList(ItemCollectionKind.Main));
			StyleChanged(styler, GetElementList(ItemCollectionKind.Middle));
			StyleChanged(styler, GetElementList(ItemCollectionKind.Bottom));
		}

		internal virtual void ApplyRenderStyle(RibbonThemeSet themeSet)
		{
			StyleChanged(themeSet, GetElementList(ItemCollectionKind.Main));
			StyleChanged(themeSet, GetElementList(ItemCollectionKind.Middle));
			StyleChanged(themeSet, GetElementList(ItemCollectionKind.Bottom));
		}

		private static void StyleChanged(RibbonStyler styler, ElementList list)
		{
			if (list != null)
			{
				for (int i = 0; i < list.Count; i++)
				{
					RibbonElement ctrl = list[i] as RibbonElement;
					if (ctrl != null)
					{
						ctrl.PropagateStyleRequest(styler);
					}
				}
			}
		}
		/// <summary>
		/// Unlike the styler variant, this one also restyles RibbonGroupElement entries that are
		/// not RibbonElements, through their group style set.
		/// </summary>
		private static void StyleChanged(RibbonThemeSet themeSet, ElementList list)
		{
			if (list != null)
			{
				for (int i = 0; i < list.Count; i++)
				{
					RibbonElement ctrl = list[i] as RibbonElement;
					if (ctrl != null)
					{
						ctrl.PropagateLayoutRequest(themeSet);
					}
					else
					{
						RibbonGroupElement ws = list[i] as RibbonGroupElement;
						if (ws != null)
						{
							ws.ApplyGroupStyleSet(themeSet);
						}
					}
				}
			}
		}
	}

	#endregion DropDownContainer and DropDownItemsContainer

}

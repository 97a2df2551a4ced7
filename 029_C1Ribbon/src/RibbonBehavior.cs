/*
 * Mouse handling for a ribbon design surface: this behavior, attached to selection glyphs, makes
 * the clicked element the only selection, opens an in-place text editor on a later click, runs the
 * default action on double-click, and lets tabs, groups and items be dragged to new places. Its
 * state lives in the shared RibbonDesignBehavior. OnMouseDown arms a drag by setting IsLocked and
 * recording the start point. OnMouseMove sets IsSuspended once the pointer passes the system drag
 * size, then moves the element live over each target. OnMouseUp or the Escape key ends the drag
 * through _TerminateDragging, which keeps the new place or restores the recorded origin.
 * ActiveDesignState is a separate glyph that paints a grip beside the status-bar pane holding the
 * selection; UpdateState records the wanted state and ApplyState repaints.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.Design.Behavior;
using System.Drawing;
using C1.Framework;
using C1.Win.C1Ribbon;

internal class RibbonBehavior : System.Windows.Forms.Design.Behavior.Behavior
{
	/// <summary>
	/// Shared designer state read and written by every handler: selection, view, services, and the
	/// IsLocked and IsSuspended drag flags.
	/// </summary>
	private RibbonDesignBehavior _rd;
	/// <summary>
	/// Mouse position at the arming press; OnMouseMove compares it against
	/// SystemInformation.DragSize to decide when a drag really starts.
	/// </summary>
	private Point start;
	/// <summary>
	/// The KeyCancel command that was registered before the drag took Escape over;
	/// _TerminateDragging puts it back only if no other KeyCancel command is registered by then.
	/// </summary>
	private MenuCommand _prevcommand;
	/// <summary>
	/// Created on the first drag and reused for later ones; it routes KeyCancel to
	/// _DragTerminateHandler so Escape cancels the drag.
	/// </summary>
	private MenuCommand _command;
	/// <summary>
	/// Origin container of the drag: the parent tab for a group, or the parent container for an
	/// item. It is not updated when a tab is dragged, because a tab's origin is only its index in
	/// the ribbon's Tabs.
	/// </summary>
	private IRibbonElement _fromCollection;
	/// <summary>
	/// Position of the dragged element in its origin collection when the drag started; it can be -1
	/// if IndexOfItem did not find the item.
	/// </summary>
	private int _fromIndex;
	/// <summary>
	/// Which collection of the origin held the item: Normal, or Far when a status-bar item was not
	/// found in the Normal collection.
	/// </summary>
	private ItemCollectionKind _fromPos;
	/// <summary>
	/// Set when a double-click ran a default action, so the next left mouse-up only clears it and
	/// neither ends a drag nor opens an editor.
	/// </summary>
	private bool _bDoubleClick;

	public RibbonBehavior(RibbonDesignBehavior rd)
	{
		_rd = rd;
	}

	/// <summary>
	/// Runs on every press over the glyph. A left or right press on an element that is not yet
	/// selected makes it the only selection. Only a left press on a draggable element, with the
	/// smart designer on, arms a drag.
	/// </summary>
	public override bool OnMouseDown(Glyph g, MouseButtons button, Point mouseLoc)
	{
		IRibbonElement rbe = _rd.SelectedElement;
		((RibbonSelectionGlyph)g).LastHitTarget = null;

		// ensure single-selection
		if (rbe != null && ((button & MouseButtons.Left) == MouseButtons.Left || (button & MouseButtons.Right) == MouseButtons.Right))
		{
			bool bSelected = false;
			foreach (IRibbonElement elm in _rd.Elements)
				if (elm == rbe)
				{
					bSelected = true;
					break;
				}
			// The selection is cleared first and then replaced with the component that
			// ResolveTarget maps the element to. PendingElement and PendingTarget are set only
			// around that second call. The element is also recorded as LastHitTarget, so OnMouseUp
			// will not open an editor on the same click that selected it.
			if (!bSelected)
			{
				_rd.SelectionService.SetSelectedComponents(new IComponent[0], SelectionTypes.Replace);
				_rd.PendingElement = rbe;
				_rd.PendingTarget = _rd.ResolveTarget(rbe);
				_rd.SelectionService.SetSelectedComponents(new IComponent[] { (Component)_rd.PendingTarget }, SelectionTypes.Replace);
				_rd.PendingElement = null;
				_rd.PendingTarget = null;

				((RibbonSelectionGlyph)g).LastHitTarget = rbe;
			}
		}

		// Each press starts with both drag flags cleared, so a press that does not arm a drag
		// leaves no drag state behind from an earlier gesture.
		_rd.IsLocked = false;
		_rd.IsSuspended = false;
		if (RibbonDesignBehavior.SmartDesignerEnabled && (button & MouseButtons.Left) == MouseButtons.Left)
		{
			RibbonItem ri = rbe as RibbonItem;
			// Draggable elements are tabs, groups, and items that are not in the QAT and whose
			// Elem reports IsAlwaysInQat.
			if ((ri != null && !(ri.parentContainer is RibbonQat) && ri.Elem.IsAlwaysInQat) ||
					rbe is RibbonTab || rbe is RibbonGroup)
			{
				start = mouseLoc;
				_rd.IsLocked = true;
			}
		}
		return base.OnMouseDown(g, button, mouseLoc);
	}

	/// <summary>
	/// Handles only left double-clicks. If the selected element resolves to a component that has a
	/// default event and a ComponentDesigner, DoDefaultAction runs and _bDoubleClick is set for the
	/// matching mouse-up.
	/// </summary>
	public override bool OnMouseDoubleClick(Glyph g, MouseButtons button, Point mouseLoc)
	{
		if ((button & MouseButtons.Left) == MouseButtons.Left)
		{
			if (_rd.ResolveTarget(_rd.SelectedElement) is Component c && TypeDescriptor.GetDefaultEvent(c) != null)
			{
				ComponentDesigner cd = _rd.DesignerHost.GetDesigner(c) as ComponentDesigner;
				if (cd != null)
				{
					cd.DoDefaultAction();
					_bDoubleClick = true;
				}
			}
		}
		return base.OnMouseDoubleClick(g, button, mouseLoc);
	}

	/// <summary>
	/// Only the left button does work here. The order of checks matters: a pending double-click
	/// flag comes first, then an active drag ends and keeps its new position, and only a plain
	/// click may open an in-place editor.
	/// </summary>
	public override bool OnMouseUp(Glyph g, MouseButtons button)
	{
		if ((button & MouseButtons.Left) == MouseButtons.Left)
		{
			_rd.IsLocked = false;

			if (_bDoubleClick) _bDoubleClick = false;
			else if (_rd.IsSuspended) _TerminateDragging(true);
			else
			{
				IRibbonElement rbe = _rd.SelectedElement;

				// The editor opens only when the clicked element was already selected before this
				// press, because OnMouseDown records a newly selected element as LastHitTarget.
				if (rbe != null && rbe != ((RibbonSelectionGlyph)g).LastHitTarget && RibbonDesignBehavior.SmartDesignerEnabled)
				{
					bool bFound = false;
					Rectangle bounds;
					// The element must still be among the designer's current Elements. A stale
					// SelectedElement opens nothing.
					for (int i = 0; i < _rd.Elements.Count; i++) if (_rd.Elements[i] == rbe) { bFound = true; break; }
					if (bFound)
					{
						Element surface = _rd.SelectedElement.Surface;
						// Elements that resolve to a GroupButtonElement are never edited inline.
						// The checks below try the tab text, then the contextual group title, then
						// the group label, then the item parts, and each one needs the cursor over
						// that part.
						if (!(_rd.ResolveElement(surface) is GroupButtonElement))
						{
							if (surface is RibbonTabElement)
							{
								RibbonTabElement tab = (RibbonTabElement)surface;
								if (_rd.IsCursorOverTarget(tab) && tab.TextElement.Visible)
								{
									bounds = _rd.View.GetBounds(tab.TextElement);
									_rd.ShowInplaceEditor("Text", bounds, RibbonUtilities.GetFont(tab.Element2));
								}
							}
							else if (surface is ContextualTabGroupElement)
							{
								ContextualTabGroupElement ctg = (ContextualTabGroupElement)surface;
								if (_rd.IsCursorOverLink(ctg) && ctg.TitleElement.Visible)
								{
									bounds = _rd.View.GetBounds(ctg.TitleElement);
									_rd.ShowInplaceEditor("Text", bounds, RibbonUtilities.GetFont(ctg.Element2));
								}
							}
							else if (surface is RibbonGroupElement)
							{
								RibbonGroupElement grp = (RibbonGroupElement)surface;
								if (_rd.IsCursorOverPart(grp))
								{
									bounds = _rd.View.GetBounds(grp.LabelTextElement);
									_rd.ShowInplaceEditor("Text", bounds, RibbonUtilities.GetFont(grp.Element2));
								}
							}
							else if (surface is RibbonElement)
							{
								RibbonElement re = (RibbonElement)surface;
								// Over the item's own target, some element kinds first restore
								// their text or refresh their pressed state. Application.DoEvents
								// then processes pending window messages before the content bounds
								// are read for the editor.
								if (_rd.IsCursorOverItemTarget(re))
								{
									if (re is RibbonButtonElement) ((RibbonButtonElement)re).RestoreText();
									else if (re is RibbonButton3) ((RibbonButton3)re).NotifyPressedChanged();
									else if (re is RibbonGalleryElement) ((RibbonGalleryElement)re).RestoreText();
									else if (re is SplitButtonElement) ((SplitButtonElement)re).NotifyPressedChanged();
									Application.DoEvents();
									bounds = re.GetContentBounds(_rd.View);
									_rd.ShowInplaceEditor("Text", bounds, re.GetAlternateFont());
								}
								else if (_rd.IsCursorOverItem(re))
								{
									// Elsewhere over the item, the editor edits the Label property
									// across the item's full bounds.
									bounds = re.GetFullBounds(_rd.View);
									_rd.ShowInplaceEditor("Label", bounds, re.GetDisplayFont());
								}
								else if (_rd.IsCursorOverCheckBox(re))
								{
									// Over a check box glyph, Checked is toggled through the
									// property descriptor from FindProperty instead of by a direct
									// assignment.
									RibbonCheckBox cb = (RibbonCheckBox)_rd.SelectedElement;
									_rd.FindProperty(cb, "Checked").SetValue(cb, !cb.Checked);
								}
							}
						}
					}
				}
			}
		}

		((RibbonSelectionGlyph)g).LastHitTarget = null;

		return base.OnMouseUp(g, button);
	}

	/// <summary>
	/// Clears the active drop-down element that OnMouseMove sets while the pointer hovers with no
	/// button pressed.
	/// </summary>
	public override bool OnMouseLeave(Glyph g)
	{
		_rd.SetActiveElement(null);

		return base.OnMouseLeave(g);
	}

	/// <summary>
	/// Does two jobs. With the left button up, it tracks the drop-down element under the cursor.
	/// With the left button down and a drag armed, it starts the drag after the threshold, then
	/// moves the selected element to whatever valid target lies under the cursor on each move.
	/// </summary>
	public override bool OnMouseMove(Glyph g, MouseButtons button, Point mouseLoc)
	{
		IRibbonElement mouseoverElement = _rd.SelectedElement;
		// No selection, or a selected status bar itself, means there is nothing to track or drag.
		if (mouseoverElement == null || (mouseoverElement is C1StatusBar))
			return base.OnMouseMove(g, button, mouseLoc);

		// determine whether to show floaties
		Element surface = _rd.ResolveElement(mouseoverElement.Surface);
		if ((button & MouseButtons.Left) != MouseButtons.Left)
		{
			DropDownElementBase de = surface as DropDownElementBase;
			// A drop-down element becomes active only while the cursor is over its selectable
			// part; otherwise the active element is cleared.
			if (!_rd.IsCursorOverSelectable(de)) de = null;
			_rd.SetActiveElement(de);
		}
		else
		{
			_rd.SetActiveElement(null);

			XView view = _rd.View;

			if (_rd.IsLocked)
			{
				int index;
				PropertyDescriptor pdFrom = null;
				PropertyDescriptor pdTo = null;
				RibbonGroup grp;
				RibbonTab tabFrom, tabTo;
				RibbonItem ri = mouseoverElement as RibbonItem;
				// This block runs once per drag, on the first move past the threshold. The
				// condition repeats OnMouseDown's test, except that tabs in a contextual tab group
				// are excluded here.
				if (!_rd.IsSuspended)
				{
					if ((ri != null && !(ri.parentContainer is RibbonQat) && ri.Elem.IsAlwaysInQat) ||
							(mouseoverElement is RibbonTab && !(mouseoverElement.Parent2 is RibbonContextualTabGroup)) ||
							mouseoverElement is RibbonGroup)
					{
						Size ds = SystemInformation.DragSize;
						// The drag starts when either axis reaches DragSize. With a 4x4 drag size,
						// a move of (3, 4) from start gives 3 < 4 but 4 >= 4, so it starts.
						if (Math.Abs(mouseLoc.X - start.X) >= ds.Width || Math.Abs(mouseLoc.Y - start.Y) >= ds.Height)
						{
							_rd.Floatie.HideMainFloatie();

							// let the Escape key cancel the dragging
							IMenuCommandService mcs = _rd.MenuCommandService;

							// Escape is taken over for the drag. Any existing KeyCancel command is
							// saved and removed, because a service holds only one command per ID.
							_prevcommand = mcs.FindCommand(MenuCommands.KeyCancel);
							if (_command == null)
								_command = new MenuCommand(_DragTerminateHandler, MenuCommands.KeyCancel);

							if (_prevcommand != null) mcs.RemoveCommand(_prevcommand);
							mcs.AddCommand(_command);

							// The origin is recorded so a cancel can restore it. For a tab only
							// the index in Tabs is kept; _fromCollection keeps its previous value.
							if (mouseoverElement is RibbonTab)
							{
								_fromIndex = ((C1Ribbon)view).Tabs.IndexOf((RibbonTab)mouseoverElement);
							}
							else if (mouseoverElement is RibbonGroup)
							{
								grp = (RibbonGroup)mouseoverElement;
								tabTo = grp.ParentTab;
								_fromCollection = tabTo;
								_fromIndex = tabTo.Groups.IndexOfGroup(grp);
							}
							else if (mouseoverElement is RibbonItem)
							{
								_fromCollection = ((RibbonItem)mouseoverElement).parentContainer;
								_fromPos = ItemCollectionKind.Normal;
								RibbonItemCollection ric = (RibbonItemCollection)_fromCollection.GetItemCollection(ItemCollectionKind.Normal);
								_fromIndex = ric.IndexOfItem(ri);

								// Status-bar items live in either pane. An item not found in the
								// Normal (left) collection is looked up in the Far (right) one.
								if (_fromIndex < 0 && _fromCollection is C1StatusBar)
								{
									_fromPos = ItemCollectionKind.Far;
									ric = (RibbonItemCollection)_fromCollection.GetItemCollection(ItemCollectionKind.Far);
									_fromIndex = ric.IndexOfItem(ri);
								}
							}
							// From here IsSuspended marks a drag in progress: OnMouseUp ends it
							// through _TerminateDragging and ActiveDesignState skips painting.
							_rd.IsSuspended = true;
						}
					}
				}
				if (_rd.IsSuspended)
				{
					Point startpoint = _rd.AdornerOrigin;
					// Hit testing uses view coordinates. With AdornerOrigin at (100, 50) and the
					// mouse at (130, 70), the view is tested at (30, 20).
					Point relativePoint = new Point(mouseLoc.X - startpoint.X, mouseLoc.Y - startpoint.Y);
					Element rbe = view.HitTest(relativePoint);
					while (rbe != null && !(rbe is IRibbonElementHolder)) rbe = rbe.Parent;	// ignore renderer, etc
					IRibbonElement rbeTo = rbe != null ? ((IRibbonElementHolder)rbe).Element2 : null;

					// Status-bar designs handle item drags only in this branch; tab, group and
					// ribbon item rules below are not reached for them.
					C1StatusBar sb = _rd.DesignView as C1StatusBar;
					if (sb != null && ri != null)
					{
						IRibbonElement ownerTo = null;
						ItemCollectionKind posTo = ItemCollectionKind.Normal;
						int indexTo = 0;
						RibbonItemCollectionBase ric;
						// A hit with no element, or one with no parent, counts as empty pane
						// space. The item is appended to that pane only when it is not already in
						// it, e.g. index 3 for a pane of three items.
						if (rbeTo == null || rbeTo.Parent2 == null)
						{
							// dropping onto an empty part of a pane
							if (sb.GetBounds(sb.RootElement.LeftPane).Contains(relativePoint))
							{
								if (sb.LeftPaneItems.IndexOfItem(ri) < 0)
								{
									ownerTo = sb;
									indexTo = sb.LeftPaneItems.Count;
								}
							}
							else if (sb.GetBounds(sb.RootElement.RightPane).Contains(relativePoint) && sb.RightPaneItems.IndexOfItem(ri) < 0)
							{
								ownerTo = sb;
								posTo = ItemCollectionKind.Far;
								indexTo = sb.RightPaneItems.Count;
							}
						}
						else if (rbeTo is RibbonItem)
						{
							RibbonItem riAt = (RibbonItem)rbeTo;
							ownerTo = rbeTo.Parent2;
							ric = ownerTo.GetItemCollection(ItemCollectionKind.Normal);
							index = ric.IndexOfItem(riAt);
							if (index >= 0) indexTo = index;
							else
							{
								ric = ownerTo.GetItemCollection(ItemCollectionKind.Far);
								index = ric.IndexOfItem(riAt);
								if (index >= 0)
								{
									posTo = ItemCollectionKind.Far;
									indexTo = index;
								}
								else ownerTo = null;
							}
						}

						// A move goes ahead only into the status bar itself, or into an item owner
						// whose Elem IsChildOf the dragged item's Elem. Any other target leaves
						// the item where it is.
						if (ownerTo is C1StatusBar || (ownerTo is RibbonItem && ((RibbonItem)ownerTo).Elem.IsChildOf(ri.Elem)))
						{
							// The current position is recomputed on each move, because earlier
							// moves in the same drag have already relocated the item.
							IRibbonElement ownerFrom = ri.parentContainer;
							ItemCollectionKind posFrom = ItemCollectionKind.Normal;
							int indexFrom = 0;
							ric = ownerFrom.GetItemCollection(ItemCollectionKind.Normal);
							indexFrom = ric.IndexOfItem(ri);
							if (indexFrom < 0)
							{
								ric = ownerFrom.GetItemCollection(ItemCollectionKind.Far);
								indexFrom = ric.IndexOfItem(ri);
								if (indexFrom >= 0) posFrom = ItemCollectionKind.Far;
							}
							if (ownerFrom != ownerTo || indexFrom != indexTo || posFrom != posTo)
							{
								// Status-bar panes map to LeftPaneItems or RightPaneItems. Other
								// owners only have Items for the Normal collection, so a Far
								// position leaves the descriptor null and the move is skipped.
								if (ownerFrom == sb) pdFrom = _rd.FindProperty(sb, posFrom == ItemCollectionKind.Normal ? "LeftPaneItems" : "RightPaneItems");
								else if (posFrom == ItemCollectionKind.Normal) pdFrom = _rd.FindProperty((Component)ownerFrom, "Items");

								if (ownerTo == sb) pdTo = _rd.FindProperty(sb, posTo == ItemCollectionKind.Normal ? "LeftPaneItems" : "RightPaneItems");
								else if (posTo == ItemCollectionKind.Normal) pdTo = _rd.FindProperty((Component)ownerTo, "Items");

								if (indexFrom >= 0 && pdFrom != null && pdTo != null)
								{
									// If the change is refused, the move is dropped and the event
									// is reported handled without calling base.
									if (!_rd.NotifyComponentChanging((Component)ownerFrom, pdFrom)) return true;
									ric.RibbonUpdateSuppressed = true;
									// ric still points at the source collection found above. In
									// the same collection, [A,B,C,D] moving B (1) to 3 gives
									// RemoveAt(1) = [A,C,D], then Insert(3) = [A,C,D,B], under one
									// changing/changed pair.
									ric.RemoveAt(indexFrom);
									ric.RibbonUpdateSuppressed = false;
									if (ownerFrom != ownerTo || posFrom != posTo)
									{
										_rd.NotifyComponentChanged((Component)ownerFrom, pdFrom);
										_rd.NotifyComponentChanging((Component)ownerTo, pdTo);
										ric = ownerTo.GetItemCollection(posTo);
									}
									ric.Insert(indexTo, ri);
									_rd.NotifyComponentChanged((Component)ownerTo, pdTo);
								}
							}
						}
					}
					else if (rbeTo is RibbonTab && !(rbeTo.Parent2 is RibbonContextualTabGroup))
					{
						tabTo = (RibbonTab)rbeTo;
						// Check for possible re-ordering
						if (mouseoverElement is RibbonTab && rbeTo != mouseoverElement)
						{
							RibbonTabCollection c = ((C1Ribbon)view).Tabs;
							index = c.IndexOf(tabTo);

							if (!_rd.NotifyPropertyChanging("Tabs")) return true;
							c.SuppressQatRemoval = true;
							c.Remove((RibbonTab)mouseoverElement);
							c.Insert(index, (RibbonTab)mouseoverElement);
							c.SuppressQatRemoval = false;
							_rd.NotifyPropertyChanged("Tabs");
						}
						else
						{
							// Check for possible move from one tab to another
							((C1Ribbon)view).SelectedTab = tabTo;
							if (mouseoverElement is RibbonGroup && tabTo.Groups.Count == 0)
							{
								// if dragging over a non-empty tab just ignore
								grp = (RibbonGroup)mouseoverElement;
								tabFrom = grp.ParentTab;
								pdFrom = _rd.FindProperty(tabFrom, "Groups");
								pdTo = _rd.FindProperty(tabTo, "Groups");
								if (pdFrom != null && pdTo != null)
								{
									if (!_rd.NotifyComponentChanging(tabFrom, pdFrom)) return true;
									tabFrom.Groups.SuppressEvents = true;
									tabFrom.Groups.RemoveGroup(grp);
									tabFrom.Groups.SuppressEvents = false;
									_rd.NotifyComponentChanged(tabFrom, pdFrom);

									_rd.NotifyComponentChanging(tabTo, pdTo);
									tabTo.Groups.Add(grp);
									_rd.NotifyComponentChanged(tabTo, pdTo);
								}
							}
						}
					}
					// Check for possible re-ordering or move from one tab to another
					else if (mouseoverElement is RibbonGroup)
					{
						// allow to hover the mouse over children elements, for better UI layout
						while (rbeTo is RibbonItem) rbeTo = ((RibbonItem)rbeTo).parentContainer;

						grp = rbeTo as RibbonGroup;
						if (grp != null && rbeTo != mouseoverElement)
						{
							tabTo = grp.ParentTab;
							// The target index is taken before the removal. Groups [G0,G1,G2] with
							// G0 dropped on G2 give index 2, remove = [G1,G2], insert =
							// [G1,G2,G0].
							index = tabTo.Groups.IndexOfGroup(grp);

							grp = (RibbonGroup)mouseoverElement;
							tabFrom = grp.ParentTab;
							pdFrom = _rd.FindProperty(tabFrom, "Groups");
							pdTo = _rd.FindProperty(tabTo, "Groups");
							if (pdFrom != null && pdTo != null)
							{
								if (!_rd.NotifyComponentChanging(tabFrom, pdFrom)) return true;
								// When the source and target tab are the same, only one
								// changing/changed pair is raised for it.
								if (tabTo != tabFrom) _rd.NotifyComponentChanging(tabTo, pdTo);
								tabFrom.Groups.SuppressEvents = true;
								tabFrom.Groups.RemoveGroup(grp);
								tabFrom.Groups.SuppressEvents = false;
								tabTo.Groups.Insert(index, grp);
								_rd.NotifyComponentChanged(tabFrom, pdFrom);
								if (tabTo != tabFrom) _rd.NotifyComponentChanged(tabTo, pdTo);
							}
						}
					}
					// Check for possible re-ordering
					else if (ri != null && rbeTo is RibbonItem && rbeTo != mouseoverElement)
					{
						RibbonItem riAt = (RibbonItem)rbeTo;
						IRibbonElement rbeParent = riAt.parentContainer;

						// allow to hover the mouse over children elements, for better UI layout
						if (mouseoverElement is RibbonToolBar)
						{
							while (rbeParent is RibbonItem)
							{
								riAt = (RibbonItem)rbeParent;
								rbeParent = riAt.parentContainer;
							}
						}

						// Items move only into a group, or into an item container whose Elem
						// IsChildOf the dragged item's Elem.
						if (rbeParent is RibbonGroup || (rbeParent is RibbonItem && ((RibbonItem)rbeParent).Elem.IsChildOf(ri.Elem)))
						{
							RibbonItemCollection ric = (RibbonItemCollection)rbeParent.GetItemCollection(ItemCollectionKind.Normal);
							index = ric.IndexOfItem(riAt);

							IRibbonElement rbeFrom = ri.parentContainer;
							pdFrom = _rd.FindProperty((Component)rbeFrom, "Items");
							pdTo = _rd.FindProperty((Component)rbeParent, "Items");
							if (pdFrom != null && pdTo != null)
							{
								if (!_rd.NotifyComponentChanging((Component)rbeFrom, pdFrom)) return true;
								// ric is switched to the source collection before the removal,
								// because the index above was taken from the target collection.
								ric = (RibbonItemCollection)rbeFrom.GetItemCollection(ItemCollectionKind.Normal);
								ric.RibbonUpdateSuppressed = true;
								ric.RemoveItemInstance(ri);
								ric.RibbonUpdateSuppressed = false;
								if (rbeFrom != rbeParent)
								{
									_rd.NotifyComponentChanged((Component)rbeFrom, pdFrom);
									_rd.NotifyComponentChanging((Component)rbeParent, pdTo);
									ric = (RibbonItemCollection)rbeParent.GetItemCollection(ItemCollectionKind.Normal);
								}
								ric.Insert(index, ri);
								_rd.NotifyComponentChanged((Component)rbeParent, pdTo);
							}
						}
					}
					else if (ri != null && rbeTo is RibbonGroup)
					{
						// Check for possible move from one group to another
						grp = (RibbonGroup)rbeTo;
						// Only an empty group accepts a dropped item; hovering a non-empty group
						// does nothing.
						if (grp.Items.Count == 0)
						{
							// if dragging over a non-empty group just ignore
							IRibbonElement fromGroup = ri.parentContainer;

							pdFrom = _rd.FindProperty((Component)fromGroup, "Items");
							pdTo = _rd.FindProperty(grp, "Items");
							if (pdFrom != null && pdTo != null)
							{
								if (!_rd.NotifyComponentChanging((Component)fromGroup, pdFrom)) return true;
								RibbonItemCollection ric = (RibbonItemCollection)fromGroup.GetItemCollection(ItemCollectionKind.Normal);
								ric.RibbonUpdateSuppressed = true;
								ric.RemoveItemInstance(ri);
								ric.RibbonUpdateSuppressed = false;
								_rd.NotifyComponentChanged((Component)fromGroup, pdFrom);

								_rd.NotifyComponentChanging(grp, pdTo);
								grp.Items.Add(ri);
								_rd.NotifyComponentChanged(grp, pdTo);
							}
						}
					}
				}
			}
		}
		return base.OnMouseMove(g, button, mouseLoc);
	}

	/// <summary>
	/// Runs when Escape triggers the borrowed KeyCancel command; it cancels the drag and puts the
	/// element back where it started.
	/// </summary>
	private void _DragTerminateHandler(object s, EventArgs e)
	{
		_TerminateDragging(false);
	}

	/// <summary>
	/// Ends a drag. Mouse-up passes true to keep the new position; Escape passes false to restore
	/// _fromCollection, _fromIndex and _fromPos. The borrowed KeyCancel command is released in both
	/// cases.
	/// </summary>
	private void _TerminateDragging(bool keepPosition)
	{
		// Remove our override.
		IMenuCommandService mcs = _rd.MenuCommandService;
		mcs.RemoveCommand(_command);

		if (_prevcommand != null && mcs.FindCommand(MenuCommands.KeyCancel) == null)
			mcs.AddCommand(_prevcommand);

		if (!keepPosition)
		{
			// move the element back to where the dragging started
			XView view = _rd.View;
			IRibbonElement rbeSelected = _rd.SelectedElement;
			int index;
			PropertyDescriptor pdFrom = null, pdTo = null;
			C1StatusBar sb = _rd.DesignView as C1StatusBar;
			if (sb != null)
			{
				RibbonItem ri = (RibbonItem)rbeSelected;
				IRibbonElement owner = ri.parentContainer;

				ItemCollectionKind rip = ItemCollectionKind.Normal;
				int i = 0;
				RibbonItemCollectionBase ric = owner.GetItemCollection(ItemCollectionKind.Normal);
				i = ric.IndexOfItem(ri);
				if (i < 0)
				{
					ric = owner.GetItemCollection(ItemCollectionKind.Far);
					i = ric.IndexOfItem(ri);
					if (i >= 0) rip = ItemCollectionKind.Far;
				}
				// The item is restored when its owner, index, or pane differs from the origin. A
				// pane difference counts only when both indices were found.
				if (owner != _fromCollection || i != _fromIndex || (rip != _fromPos && i >= 0 && _fromIndex >= 0))
				{
					if (owner == sb) pdTo = _rd.FindProperty(sb, (rip == ItemCollectionKind.Normal ? "LeftPaneItems" : "RightPaneItems"));
					else if (rip == ItemCollectionKind.Normal) pdTo = _rd.FindProperty((Component)owner, "Items");

					if (_fromCollection == sb) pdFrom = _rd.FindProperty(sb, (_fromPos == ItemCollectionKind.Normal ? "LeftPaneItems" : "RightPaneItems"));
					else if (_fromPos == ItemCollectionKind.Normal) pdFrom = _rd.FindProperty((Component)_fromCollection, "Items");

					if (pdFrom != null && pdTo != null)
					{
						_rd.NotifyComponentChanging((Component)owner, pdTo);
						ric.RibbonUpdateSuppressed = true;
						ric.RemoveAt(i);
						ric.RibbonUpdateSuppressed = false;
						// Same owner and pane: one remove and insert in that collection; otherwise
						// the item leaves one collection and re-enters the origin one.
						if (owner != _fromCollection || rip != _fromPos)
						{
							_rd.NotifyComponentChanged((Component)owner, pdTo);
							_rd.NotifyComponentChanging((Component)_fromCollection, pdFrom);
							ric = _fromCollection.GetItemCollection(_fromPos);
						}
						ric.Insert(_fromIndex, ri);
						_rd.NotifyComponentChanged((Component)_fromCollection, pdFrom);
					}
				}
			}
			else if (rbeSelected is RibbonTab)
			{
				RibbonTabCollection c = ((C1Ribbon)view).Tabs;
				index = c.IndexOf((RibbonTab)rbeSelected);
				// The tab is put back at its recorded index when it has moved; a refused change
				// returns before anything is modified.
				if (index != _fromIndex)
				{
					if (!_rd.NotifyPropertyChanging("Tabs")) return;
					c.SuppressQatRemoval = true;
					c.RemoveAt(index);
					c.Insert(_fromIndex, (RibbonTab)rbeSelected);
					c.SuppressQatRemoval = false;
					_rd.NotifyPropertyChanged("Tabs");
				}
			}
			else if (rbeSelected is RibbonGroup)
			{
				RibbonGroup grp = (RibbonGroup)rbeSelected;
				RibbonTab tab = grp.ParentTab;
				RibbonTab fromTab = (RibbonTab)_fromCollection;
				index = tab.Groups.IndexOfGroup(grp);
				// A group is restored when either its tab or its index differs from the origin.
				if (tab != fromTab || index != _fromIndex)
				{
					pdFrom = _rd.FindProperty(tab, "Groups");
					pdTo = _rd.FindProperty(fromTab, "Groups");
					if (pdFrom != null && pdTo != null)
					{
						if (!_rd.NotifyComponentChanging(tab, pdFrom)) return;
						if (tab != fromTab) _rd.NotifyComponentChanging(fromTab, pdTo);
						tab.Groups.SuppressEvents = true;
						tab.Groups.RemoveAt(index);
						tab.Groups.SuppressEvents = false;
						fromTab.Groups.Insert(_fromIndex, grp);
						_rd.NotifyComponentChanged(tab, pdFrom);
						if (tab != fromTab) _rd.NotifyComponentChanged(fromTab, pdTo);
					}
				}
			}
			else if (rbeSelected is RibbonItem)
			{
				RibbonItem ri = (RibbonItem)rbeSelected;
				IRibbonElement owner = ri.parentContainer;
				RibbonItemCollection ric = (RibbonItemCollection)owner.GetItemCollection(ItemCollectionKind.Normal);
				index = ric.IndexOfItem(ri);
				// An item is restored to its origin container's Normal collection at the recorded
				// index.
				if (owner != _fromCollection || index != _fromIndex)
				{
					pdFrom = _rd.FindProperty((Component)owner, "Items");
					pdTo = _rd.FindProperty((Component)_fromCollection, "Items");
					if (pdFrom != null && pdTo != null)
					{
						_rd.NotifyComponentChanging((Component)owner, pdFrom);
						ric.RibbonUpdateSuppressed = true;
						ric.RemoveAt(index);
						ric.RibbonUpdateSuppressed = false;
						if (owner != _fromCollection)
						{
							_rd.NotifyComponentChanged((Component)owner, pdFrom);
							_rd.NotifyComponentChanging((Component)_fromCollection, pdTo);
							ric = (RibbonItemCollection)_fromCollection.GetItemCollection(ItemCollectionKind.Normal);
						}
						ric.Insert(_fromIndex, ri);
						_rd.NotifyComponentChanged((Component)_fromCollection, pdTo);
					}
				}
			}
		}

		// Clears the drag state, so later moves and mouse-ups act as if no drag is in progress.
		_rd.IsSuspended = false;
	}
}

/// <summary>
/// A glyph with no behavior that paints a grip image beside the status-bar pane holding the
/// selected item. It registers itself as the designer's FocusGlyph when created.
/// </summary>
internal class ActiveDesignState : Glyph
{
	private RibbonDesignBehavior _rd;
	/// <summary>
	/// Wanted state computed by UpdateState: whether the grip should show, and on which pane.
	/// </summary>
	private bool bTrackItem;
	private bool bTrackRight;
	/// <summary>
	/// Applied state that drives painting; ApplyState copies the wanted values here.
	/// </summary>
	private bool bTrackActive;
	private bool bTrackRightActive;
	private Rectangle bounds = Rectangle.Empty;

	public ActiveDesignState(RibbonDesignBehavior rd)
		: base((Behavior)null)
	{
		_rd = rd;

		_rd.FocusGlyph = this;
	}

	internal bool Shown
	{
		get { return bTrackActive; }
	}

	internal bool RightDocked
	{
		get { return bTrackRightActive; }
	}

	public override Rectangle Bounds
	{
		get { return bounds; }
	}

	/// <summary>
	/// A selected status bar uses GlyphKind: Panel7 means the left pane and Panel8 the right pane.
	/// Any other selection climbs Parent2 to the status bar, so ri ends as the top-level item
	/// inside it, and that item is then looked up in each pane.
	/// </summary>
	internal void UpdateState()
	{
		bool bNB = false;
		bool bRight = false;
		if (_rd.SelectedElement is C1StatusBar)
		{
			if (_rd.GlyphKind == PanelKind.Panel7)
			{ bNB = true; bRight = false; }
			else if (_rd.GlyphKind == PanelKind.Panel8)
			{ bNB = true; bRight = true; }
		}
		else if (_rd.SelectedElement != null)
		{
			IRibbonElement ri = _rd.SelectedElement;
			IRibbonElement rbeOwner = ri.Parent2;
			while (rbeOwner != null && !(rbeOwner is C1StatusBar))
			{
				ri = rbeOwner;
				rbeOwner = ri.Parent2;
			}

			if (rbeOwner != null)
			{
				C1StatusBar sb = (C1StatusBar)rbeOwner;
				if (sb.LeftPaneItems.IndexOfItem((RibbonItem)ri) >= 0)
				{ bNB = true; bRight = false; }
				else if (sb.RightPaneItems.IndexOfItem((RibbonItem)ri) >= 0)
				{ bNB = true; bRight = true; }
			}
		}

		// MarkActivity is called only when the wanted state changes, not on every update.
		if (bNB != bTrackItem || bRight != bTrackRight)
		{
			bTrackItem = bNB;
			bTrackRight = bRight;
			_rd.MarkActivity();
		}
	}

	/// <summary>
	/// The old grip area is invalidated before the bounds are replaced, so both the old and the new
	/// spot repaint. When the grip is hidden, the bounds become empty.
	/// </summary>
	internal void ApplyState()
	{
		if (bTrackActive != bTrackItem || bTrackRightActive != bTrackRight)
		{
			bool bWasActive = bTrackActive;
			bTrackActive = bTrackItem;
			bTrackRightActive = bTrackRight;
			if (bWasActive) _rd.InvalidateBounds(bounds);
			if (!bTrackActive)
			{
				bounds = Rectangle.Empty;
				return;
			}
			bounds = _rd.GetStatusBarGripBounds(bTrackRightActive, true);

			_rd.InvalidateBounds(bounds);
		}
	}

	public override void Paint(PaintEventArgs pe)
	{
		// The grip is not drawn while a drag is in progress.
		if (!_rd.IsSuspended)
		{
			Rectangle r = bounds;
			if (bTrackActive && r.IntersectsWith(pe.ClipRectangle))
				pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r);
		}
	}

	/// <summary>
	/// A null cursor means this glyph never claims the pointer; it only paints.
	/// </summary>
	public override Cursor GetHitTest(Point p)
	{
		return null;
	}
}

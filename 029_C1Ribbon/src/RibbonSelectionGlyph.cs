/*
 * Draws the designer's hover and selection feedback over a ribbon or status bar, and turns mouse
 * positions into a selected element plus an edit part. Every query and update goes through the
 * RibbonDesignBehavior passed to the constructor, which also receives this glyph as its State.
 * GetHitTest runs as the mouse moves. It maps the point into view coordinates, finds the element
 * and part under it, and picks a caption hint and a cursor. Only when the element or part differs
 * from before does it write them back, refresh the other glyphs and invalidate the old and new
 * elements. Paint then reads that SelectedElement and GlyphKind to outline elements, frame the
 * hovered part and add grab handles.
 */
using System;
using System.Windows.Forms.Design.Behavior;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;

using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Framework;

internal class RibbonSelectionGlyph : Glyph
{
	/// <summary>
	/// Shared designer state: the view, the selected element, the glyph kind, the other glyphs and
	/// the part hit tests are all read from here.
	/// </summary>
	private RibbonDesignBehavior behavior;
	/// <summary>
	/// Set through LastHitTarget. When it equals the element being examined, Paint draws no part
	/// frame for it and GetHitTest leaves hasFocus false, so no IBeam edit part is offered.
	/// </summary>
	private IRibbonElement currentItem;

	public RibbonSelectionGlyph(RibbonDesignBehavior behavior) : base(new RibbonBehavior(behavior))
	{
		this.behavior = behavior;
		// Gives the behavior a reference back to this glyph.
		this.behavior.State = this;
	}

    #region Properties

    public override Rectangle Bounds
    {
		get
        {
			// The glyph spans the view's whole display rectangle, moved by AdornerOrigin into
			// adorner coordinates, so its bounds cover every point of the view.
			Rectangle temp = behavior.View.DisplayRectangle;
            temp.Offset(behavior.AdornerOrigin);
            return temp;
        }
    }

	internal IRibbonElement LastHitTarget
	{
		get { return currentItem; }
		set { currentItem = value; }
	}

    #endregion


	#region Methods

	/// <summary>
	/// Outlines one element in the plain feedback frame; the offsets move view coordinates into the
	/// adorner window. Nothing is drawn for a QAT item while the ribbon's QAT is hidden, for an
	/// invisible element, or for an element nested inside a RibbonPanelBase.
	/// </summary>
	private void DrawFeedbackRectangle(Graphics g, IRibbonElement item, int xOffset, int yOffset)
	{
        Element itemElem = behavior.ResolveElement(item.Surface);
        // When DesignView is not a C1Ribbon, the as-cast gives null and the QAT check is skipped.
        if (itemElem is QuickAccessToolbarItem && (behavior.DesignView as C1Ribbon) != null && !(behavior.DesignView as C1Ribbon).Qat.Visible)
			return;
        if (itemElem.IsVisible && itemElem.GetParentOfType(typeof(RibbonPanelBase)) == null)
		{
			Rectangle rect = behavior.View.GetBounds(itemElem);
			// Subtracting one from width and height keeps the 1-pixel frame inside the element's
			// bounds.
			g.DrawRectangle(SystemPens.WindowFrame, rect.X + xOffset, rect.Y + yOffset, rect.Width - 1, rect.Height - 1);
		}
	}

	/// <summary>
	/// Draws eight grab handles at the corners and edge midpoints, each a 3x3 fill in the window
	/// colour inside a 4x4 frame. For (10,20,100,40) the first shift gives X=9, Y=19 and centres 50
	/// and 20, so fills sit at x 9, 59, 109 and y 19, 39, 59. The frames start one pixel further up
	/// and left (x 8, 58, 108), so each one surrounds its fill.
	/// </summary>
	private void DrawSelectionRectangle(Graphics g, Rectangle rectangle)
	{
		rectangle.X -= 1;
		rectangle.Y -= 1;
		// The centres come from the size, which neither shift changes, so they stay correct after
		// both offsets.
		int xCenter = rectangle.Width / 2;
		int yCenter = rectangle.Height / 2;

		Brush brush = SystemBrushes.Window;
		g.FillRectangle(brush, rectangle.X                , rectangle.Y                , 3, 3);
		g.FillRectangle(brush, rectangle.X + xCenter      , rectangle.Y                , 3, 3);
		g.FillRectangle(brush, rectangle.X + rectangle.Width, rectangle.Y              , 3, 3);
		g.FillRectangle(brush, rectangle.X + rectangle.Width, rectangle.Y + yCenter    , 3, 3);
		g.FillRectangle(brush, rectangle.X + rectangle.Width, rectangle.Y + rectangle.Height, 3, 3);
		g.FillRectangle(brush, rectangle.X + xCenter      , rectangle.Y + rectangle.Height, 3, 3);
		g.FillRectangle(brush, rectangle.X                , rectangle.Y + rectangle.Height, 3, 3);
		g.FillRectangle(brush, rectangle.X                , rectangle.Y + yCenter    , 3, 3);

		rectangle.X -= 1;
		rectangle.Y -= 1;

		Pen pen = SystemPens.WindowFrame;
		g.DrawRectangle(pen, rectangle.X                , rectangle.Y                , 4, 4);
		g.DrawRectangle(pen, rectangle.X + xCenter      , rectangle.Y                , 4, 4);
		g.DrawRectangle(pen, rectangle.X + rectangle.Width, rectangle.Y              , 4, 4);
		g.DrawRectangle(pen, rectangle.X + rectangle.Width, rectangle.Y + yCenter    , 4, 4);
		g.DrawRectangle(pen, rectangle.X + rectangle.Width, rectangle.Y + rectangle.Height, 4, 4);
		g.DrawRectangle(pen, rectangle.X + xCenter      , rectangle.Y + rectangle.Height, 4, 4);
		g.DrawRectangle(pen, rectangle.X                , rectangle.Y + rectangle.Height, 4, 4);
		g.DrawRectangle(pen, rectangle.X                , rectangle.Y + yCenter    , 4, 4);
	}

	public override void Paint(PaintEventArgs pe)
	{
		XView view = behavior.View;
		// Offset from the view's client origin to the adorner window. It is added to every
		// rectangle taken from view.GetBounds below.
		Point clientOffset = behavior.BehaviorService.ControlToAdornerWindow(view);
        
		Pen blackPen = SystemPens.WindowFrame;
		Graphics g = pe.Graphics;
        IRibbonElement focusedItem = behavior.SelectedElement;

        // With no selection, the smart designer off, or the floatie's in-place editor shown, only
        // the plain feedback frames are drawn: no part frame and no handles.
        if ((focusedItem == null) || !RibbonDesignBehavior.SmartDesignerEnabled || (behavior.Floatie.InplaceFormVisible) )
        {
			foreach (IRibbonElement item in behavior.Elements)
                DrawFeedbackRectangle(g, item, clientOffset.X, clientOffset.Y);
			return;
        }

		bool hasFocus = false;
		// The selected element gets no plain feedback frame because it gets its own frame and
		// handles below. hasFocus records whether it is among behavior.Elements at all.
		foreach (IRibbonElement item in behavior.Elements)
		{
	        if (item != focusedItem)
                DrawFeedbackRectangle(g, item, clientOffset.X, clientOffset.Y);
            else
                hasFocus = true;
        }

		bool focusFrameDrawn = false;
		// Frames the editable part under the cursor, one pixel outside it. With a zero offset, a
		// part at (50,5,30,12) gets DrawRectangle(49,4,31,13), covering x 49 to 80 around the
		// part's 50 to 79. focusFrameDrawn stops the plain frame below from doubling it.
		if (hasFocus && (focusedItem != currentItem) && focusedItem != null)
		{
			if (focusedItem is RibbonTab)
			{
				RibbonTabElement tabElement = ((RibbonTab)focusedItem).TabElementInternal;
				if (behavior.IsCursorOverTarget(tabElement) && tabElement.TextElement.Visible)
				{
			        Rectangle rect = view.GetBounds(tabElement.TextElement);
				    g.DrawRectangle(blackPen, rect.X + clientOffset.X - 1, rect.Y + clientOffset.Y - 1, rect.Width + 1, rect.Height + 1);
					focusFrameDrawn = true;
	            }
			}
			else if (focusedItem is RibbonGroup)
			{
				RibbonGroupElement groupElement = ((RibbonGroup)focusedItem).GroupElementInternal;
				if (behavior.IsCursorOverPart(groupElement))
				{
			        Rectangle rect = view.GetBounds(groupElement.LabelTextElement);
				    g.DrawRectangle(blackPen, rect.X + clientOffset.X - 1, rect.Y + clientOffset.Y - 1, rect.Width + 1, rect.Height + 1);
					focusFrameDrawn = true;
	            }
			}
			else if (focusedItem is RibbonContextualTabGroup)
			{
				ContextualTabGroupElement tabGroupElement = ((RibbonContextualTabGroup)focusedItem).Components;
				if (behavior.IsCursorOverLink(tabGroupElement) && tabGroupElement.TitleElement.Visible)
				{
			        Rectangle rect = view.GetBounds(tabGroupElement.TitleElement);
				    g.DrawRectangle(blackPen, rect.X + clientOffset.X - 1, rect.Y + clientOffset.Y - 1, rect.Width + 1, rect.Height + 1);
					focusFrameDrawn = true;
	            }
			}
			else if (focusedItem is RibbonItem)
			{
				// For items the label is tested first, then the content target, then the checkbox;
				// the first hit wins.
				RibbonElement itemElement = ((RibbonItem)focusedItem).Elem;
				if (behavior.IsCursorOverItem(itemElement))
				{
					Rectangle rect = itemElement.GetFullBounds(view);
				    g.DrawRectangle(blackPen, rect.X + clientOffset.X - 1, rect.Y + clientOffset.Y - 1, rect.Width + 1, rect.Height + 1);
					focusFrameDrawn = true;
	            }
				else if (behavior.IsCursorOverItemTarget(itemElement))
				{
					Rectangle rect = itemElement.GetContentBounds(view);
				    g.DrawRectangle(blackPen, rect.X + clientOffset.X - 1, rect.Y + clientOffset.Y - 1, rect.Width + 1, rect.Height + 1);
					focusFrameDrawn = true;
				}
				else if (behavior.IsCursorOverCheckBox(itemElement))
				{
					CheckButtonElement e = ((RibbonCheckBoxElement)itemElement).CheckElement;
					Rectangle rect = view.GetBounds(e.Children[e.CheckBoxIndex]);
					// The checkbox part gets a dotted focus rectangle grown by two pixels on each
					// side instead of a solid frame.
					ControlPaint.DrawFocusRectangle(g, new Rectangle(rect.X + clientOffset.X - 2, rect.Y + clientOffset.Y - 2, rect.Width + 4, rect.Height + 4));
					focusFrameDrawn = true;
				}
			}
        }

	    Element elem = null;
		// For a status bar, GlyphKind picks the area to outline: Panel7 the notifications area,
		// Panel8 the view-controls area. Any other kind leaves elem null, so nothing more is
		// drawn.
		var statusBar = focusedItem as C1StatusBar;
        // focusedItem is non-null here because the null case returned above.
        if (statusBar == null)
            elem = behavior.ResolveElement(focusedItem.Surface);
        else
        {
            if (behavior.GlyphKind == PanelKind.Panel7)
                elem = statusBar.RootElement.NotificationsArea;
            else if (behavior.GlyphKind == PanelKind.Panel8)
                elem = statusBar.RootElement.ViewControlsArea;
			// Forcing hasFocus off makes the status bar area use the dotted focus rectangle.
			hasFocus = false;
        }

		if (elem != null && elem.IsVisible && elem.GetParentOfType(typeof(RibbonPanelBase)) == null)
		{
			Rectangle rect = view.GetBounds(elem);
		    rect.X += clientOffset.X;
		    rect.Y += clientOffset.Y;

			// An element not among behavior.Elements, or a status bar area, gets a dotted
			// rectangle. Otherwise it gets a solid frame, unless a part frame was already drawn.
			// Handles are added in every case.
			if (!hasFocus)
				ControlPaint.DrawFocusRectangle(g, rect);
			else if (!focusFrameDrawn)
				g.DrawRectangle(blackPen, rect.X, rect.Y, rect.Width - 1, rect.Height - 1);

			DrawSelectionRectangle(g, rect);
		}
	}

	/// <summary>
	/// Returns the cursor to show, or null when nothing was hit. Along the way it updates the
	/// behavior's selection, glyph kind and caption.
	/// </summary>
	public override Cursor GetHitTest(Point p)
	{
		// While locked it returns at once and leaves selection and caption untouched: the arrow
		// normally, the drag-move cursor while suspended.
		if (behavior.IsLocked)
		{
            if (!behavior.IsSuspended)
                return Cursors.Arrow;

			return ImageResources.DragMoveCursor;
		}

		IRibbonElement item = null;

		PanelKind subject = PanelKind.Panel0;
        IRibbonElement oldItem = behavior.SelectedElement;
		PanelKind oldSubject = behavior.GlyphKind;

        string hint = null;
        Cursor cursor = null;

		XView view = behavior.View;
		bool visible = true;
		// A hidden control anywhere from the view up its parent chain skips hit testing. item
		// stays null and subject stays Panel0, so any previous selection is cleared below.
		for (Control control = view; control != null; control = control.Parent)
            if (!control.Visible)
            {
				visible = false;
                break;
            }

		if (visible)
		{

		    // Moves p from adorner to view coordinates; the status bar area checks further down
		    // use this converted point.
		    Point offset = behavior.BehaviorService.ControlToAdornerWindow(view);
            p.X -= offset.X;
            p.Y -= offset.Y;

            Element element = view.HitTest(p);
            // Climbs from the hit element to the nearest IRibbonElementHolder.
            while (element != null && !(element is IRibbonElementHolder))
                element = element.Parent;

            // A group button is replaced by its ButtonData element. groupButton stays set, so the
            // group caption is not offered for editing from it.
            GroupButtonElement groupButton = element as GroupButtonElement;
			if (groupButton != null)
				element = groupButton.ButtonData;
            if (element != null)
			{
				item = ((IRibbonElementHolder)element).Element2;
				// Only items, groups, tabs and contextual tab groups can be selected; any other
				// holder yields no item.
				if (item is RibbonItem == false && item is RibbonGroup == false && item is RibbonTab == false
					 && item is RibbonContextualTabGroup == false)
					item = null;
			}

			if (item != null)
            {
				bool hasFocus = false;
				// hasFocus becomes true only when the hit item is among behavior.Elements and is
				// not LastHitTarget, and every edit part below requires it.
				if (item != currentItem)
			        foreach (IRibbonElement hoveredItem in behavior.Elements)
				        if (hoveredItem == item)
						{
					        hasFocus = true;
					        break;
						}

                if (item is RibbonContextualTabGroup)
				{
					RibbonContextualTabGroup group = (RibbonContextualTabGroup)item;
					if (hasFocus && behavior.IsCursorOverLink(group.Components))
					{
					    subject = PanelKind.Panel3;
					    hint = DesignStrings.MiscStrings.EditContextTabCaption;
					    cursor = Cursors.IBeam;
					}
					else
					{
						hint = group.ToString();
                        cursor = Cursors.Arrow;
					}
				}
				else if (item is RibbonTab)
                {
					// A tab other than the ribbon's SelectedTab cannot be selected. item is
					// cleared and the switch-tab hint is set with no cursor, unless a container
					// glyph below claims the point.
					RibbonTab tab = ((C1Ribbon)view).SelectedTab;
                    if (tab == null || item != tab)
                    {
                	    item = null;
						hint = DesignStrings.MiscStrings.SwitchTabPage;
                    }
                    else if (hasFocus && behavior.IsCursorOverTarget(tab.TabElementInternal))
                    {
					    subject = PanelKind.Panel1;
					    hint = DesignStrings.MiscStrings.EditTabCaption;
					    cursor = Cursors.IBeam;
                    }
					else
					{
						hint = tab.ToString();
                        cursor = Cursors.Arrow;
					}
				}
				else if (item is RibbonGroup)
				{
					RibbonGroup group = (RibbonGroup) item;
					if (hasFocus && groupButton == null && behavior.IsCursorOverPart(group.GroupElementInternal))
                    {
					    subject = PanelKind.Panel2;
					    hint = DesignStrings.MiscStrings.EditGroupCaption;
					    cursor = Cursors.IBeam;
                    }
					else
					{
						hint = group.ToString();
                        cursor = Cursors.Arrow;
					}
				}
				else if (item is RibbonItem)
                {
					RibbonItem ribbonItem = (RibbonItem) item;
					// The two text parts show an IBeam, while the checkbox part keeps the arrow.
					if (hasFocus && behavior.IsCursorOverItem(ribbonItem.Elem))
					{
					    subject = PanelKind.Panel4;
					    hint = DesignStrings.MiscStrings.EditItemLabel;
					    cursor = Cursors.IBeam;
					}
					else if (hasFocus && behavior.IsCursorOverItemTarget(ribbonItem.Elem))
					{
					    subject = PanelKind.Panel5;
					    hint = DesignStrings.MiscStrings.EditItemText;
					    cursor = Cursors.IBeam;
					}
					else if (hasFocus && behavior.IsCursorOverCheckBox(ribbonItem.Elem))
					{
					    subject = PanelKind.Panel6;
					    hint = DesignStrings.MiscStrings.ModifyStateOfCheckBox;
					    cursor = Cursors.Arrow;
					}
					else if (ribbonItem is RibbonQatGroupButton)
					{
					    // A QAT group button shows the name of its inner group rather than its
					    // own.
					    hint = ((RibbonQatGroupButton) ribbonItem).InnerGroup.ToString();
					    cursor = Cursors.Arrow;
				    }
					else
					{
						hint = ribbonItem.ToString();
                        cursor = Cursors.Arrow;
					}
				}
			}

            // On a status bar, when no edit part was chosen, the focus glyph or either bare area
            // selects the status bar itself.
            if (behavior.DesignView is C1StatusBar && subject == PanelKind.Panel0)
            {
				bool hit = false;
				bool isRightPane = false;
				bool isRightPaneDirect = false;
                // A hit on the focus glyph takes its side from IsRightPane. The area bounds are
                // tested against the converted point only when no item was hit.
                if (behavior.IsCursorOverGlyph(behavior.FocusGlyph))
                {
                	isRightPane = behavior.FocusGlyph.IsRightPane;
                    hit = true;
                }
                else if (item == null)
                {
					C1StatusBar sb = (C1StatusBar)behavior.View;
					var panel = sb.RootElement;
                    if (sb.GetBounds(panel.NotificationsArea).Contains(p))
                    {
						isRightPaneDirect = true;
						isRightPane = false;
						hit = true;
                    }
                    else if (sb.GetBounds(panel.ViewControlsArea).Contains(p))
                    {
						isRightPaneDirect = true;
                        isRightPane = true;
                        hit = true;
                    }
                }

				if (hit)
				{
					item = (IRibbonElement)behavior.DesignView;
                    if (!isRightPane)
                    {
					    subject = PanelKind.Panel7;   
						hint = DesignStrings.MiscStrings.SbLeftPaneItems;
					}
                    else
					{
					    subject = PanelKind.Panel8;   
						hint = DesignStrings.MiscStrings.SbRightPaneItems;
					}
					// NeedsRefresh is true only for a direct hit on an area, and false when the
					// hit came through the focus glyph.
					behavior.NeedsRefresh = isRightPaneDirect;
				    cursor = Cursors.Arrow;
                }
            }

			// When there is still no edit part, the container glyphs are tested in this fixed
			// order. The first one under the cursor selects its container, replacing any item hit
			// earlier.
			if (subject == PanelKind.Panel0)
			{
				RibbonItemContainer container = null;

				if (behavior.IsCursorOverGlyph(behavior.InsertionGlyph))
				    container = behavior.InsertionGlyph.Container;
                else if (behavior.IsCursorOverGlyph(behavior.SelectionGlyph))
				    container = behavior.SelectionGlyph.Container;
                else if (behavior.IsCursorOverGlyph(behavior.ResizeGlyph))
				    container = behavior.ResizeGlyph.Container;
                else if (behavior.IsCursorOverGlyph(behavior.ContextGlyph))
				    container = behavior.ContextGlyph.Container;
                else if (behavior.IsCursorOverGlyph(behavior.MarkerGlyph))
				    container = behavior.MarkerGlyph.Container;
                else if (behavior.IsCursorOverGlyph(behavior.DragGlyph))
				    container = behavior.DragGlyph.Container;

			    if (container != null)
				{
					item = container;
					behavior.NeedsRefresh = false;
					hint = item.ToString();
					cursor = Cursors.Arrow;
				}
			}
		}

		// Updates happen only on change, so repeated calls at the same spot skip the glyph refresh
		// and invalidation. The old element is invalidated too, so its frame and handles get
		// erased.
		if (item != oldItem || subject != oldSubject)
		{
			behavior.SelectedElement = item;
			behavior.GlyphKind = subject;

			if (behavior.InsertionGlyph != null)
			    behavior.InsertionGlyph.RefreshVisibility();
			if (behavior.SelectionGlyph != null)
			    behavior.SelectionGlyph.RefreshVisibility();
			if (behavior.ResizeGlyph != null)
			    behavior.ResizeGlyph.RefreshVisibility();
			if (behavior.DragGlyph != null)
			    behavior.DragGlyph.RefreshVisibility();
			if (behavior.ContextGlyph != null)
			    behavior.ContextGlyph.RefreshVisibility();
			if (behavior.MarkerGlyph != null)
			    behavior.MarkerGlyph.RefreshVisibility();
			if (behavior.FocusGlyph != null)
			    behavior.FocusGlyph.RefreshVisibility();

			if (oldItem != null && item != oldItem)
				behavior.InvalidateElement(oldItem);

			if (item != null)
				behavior.InvalidateElement(item);
		}

		// The caption is set on every call, to null when nothing was hit.
		behavior.SetCaptionText(hint);
		return cursor;
	}

	#endregion
}

/*
 * Provides design-time support for a ribbon-style view. It gathers designer services from the
 * view's site, swaps the host's standard Paste, Delete, Copy and Cut commands for disabled hidden
 * ones, and can put the saved commands back. It also tracks the current selection and a set of
 * adorner glyphs. A 100 ms timer defers work: after 0.3 s without activity it lets each glyph
 * commit pending state and opens or closes the drop-down chosen through SetActiveElement. Helpers
 * convert the cursor between screen, view-client and adorner-window coordinates for hit tests, and
 * report changes to the designer through IComponentChangeService.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.Design.Behavior;
using System.Collections.Generic;
using C1.Framework;
using C1.Win.C1Ribbon;

internal class RibbonDesignBehavior
{
    /// <summary>
    /// Property key stored on each hidden command to record the RibbonDesignBehavior instance that
    /// created it; SyncStandardCommands checks for this key to recognise a command it placed there
    /// itself.
    /// </summary>
    private const string ProperyNameCommand = "c1owner"; // Do not localize.
    /// <summary>
    /// Property key on a hidden command that holds the host command it replaced, so
    /// RestoreStandardCommands can add that command back.
    /// </summary>
    private const string ProperyNameStandardCommand = "vsstd"; // Do not localize.

	private IDesignerHost designerHost;
	private ISelectionService selectionService;
	private IComponentChangeService componentChangeService;
	private IDesignerSerializationService serializationService;
	private IEventBindingService eventBindingService;
	private IMenuCommandService menuCommandService;
	private BehaviorService behaviorService;
	private DesignerActionUIService designerActionUIService;
	private IDesignerEventService designerEventService;
	private DesignerActionService designerActionService;
	/// <summary>
	/// Element currently selected in the designer. ResolveTarget maps it before the in-place editor
	/// is shown, and ClearSelection resets it to null.
	/// </summary>
	private IRibbonElement selectedElement;
	/// <summary>
	/// Kept index-aligned with elements: ReplaceElement writes oldElements[i] back into
	/// elements[i]. It therefore needs at least as many entries as elements.
	/// </summary>
	private List<IRibbonElement> oldElements;
	private List<IRibbonElement> elements;
	private IRibbonElement pendingElement;
	private IRibbonElement pendingTarget;
	private RibbonSelectionGlyph state;
	private ToolBarGlyph selectionGlyph;
	private ToggleGroupGlyph insertionGlyph;
	private QatGlyph resizeGlyph;
	private ConfigToolBarGlyph dragGlyph;
	private TopToolBarGlyph contextGlyph;
	private BottomToolBarGlyph markerGlyph;
	private ActiveDesignState focusGlyph;
	private CaptionGlyph captionGlyph;
	private RibbonHost designView;
	private IFloatieManager floatie;
	private XView view;
	private MenuCommand pasteCommand;
	private MenuCommand deleteCommand;
	private MenuCommand copyCommand;
	private MenuCommand cutCommand;
	private PanelKind glyphKind;
	private bool isLocked;
	private bool isSuspended;
	private Timer timer;
	/// <summary>
	/// DateTime.UtcNow ticks of the last recorded activity. The timer waits until 3,000,000 ticks
	/// (0.3 s) have passed after this value before it commits any deferred work.
	/// </summary>
	private long lastActivityTicks;
	private bool needsRefresh;
	private bool timerStopped;
	/// <summary>
	/// Element whose popup should be open once the next deferred update runs. SetActiveElement
	/// changes it and ApplyActiveElement acts on it.
	/// </summary>
	private DropDownElementBase activeElement;
	/// <summary>
	/// Element whose popup was open when activeElement was replaced. The next apply closes it, and
	/// HideActiveElement restores it as the element to close.
	/// </summary>
	private DropDownElementBase previousElement;
	private bool activeElementPending;
	private bool isTextEditing;
	/// <summary>
	/// True while a popup opened by ApplyActiveElement is showing. The timer closes such a popup
	/// when global::m.a is false.
	/// </summary>
	private bool isTransient;


	/// <summary>
	/// Only fetches the services; any of them may come back null. Create checks every service
	/// before it hands out an instance.
	/// </summary>
	private RibbonDesignBehavior(ISite site)
	{
	    designerHost = (IDesignerHost)site.GetService(typeof(IDesignerHost));
	    selectionService = (ISelectionService)site.GetService(typeof(ISelectionService));
		componentChangeService = (IComponentChangeService)site.GetService(typeof(IComponentChangeService));
		serializationService = (IDesignerSerializationService)site.GetService(typeof(IDesignerSerializationService));
		eventBindingService = (IEventBindingService)site.GetService(typeof(IEventBindingService));
		menuCommandService = (IMenuCommandService)site.GetService(typeof(IMenuCommandService));
		behaviorService = (BehaviorService)site.GetService(typeof(BehaviorService));
		designerActionUIService = (DesignerActionUIService)site.GetService(typeof(DesignerActionUIService));
		designerEventService = (IDesignerEventService)site.GetService(typeof(IDesignerEventService));
		designerActionService = (DesignerActionService)site.GetService(typeof(DesignerActionService));
		oldElements = new List<IRibbonElement>();
		elements = new List<IRibbonElement>();
	}

	/// <summary>
	/// Returns null when the view has no site or when any of the ten services is missing, so
	/// callers must check the result for null. designView is null when the view is not a
	/// RibbonHost.
	/// </summary>
	internal static RibbonDesignBehavior Create(XView view, IFloatieManager floatieManager)
	{
		ISite site = ((Component)view).Site;
		if (site != null)
		{
			RibbonDesignBehavior behavior = new RibbonDesignBehavior(site);
			if (behavior.DesignerHost != null && behavior.ComponentChangeService != null && behavior.SelectionService != null && behavior.SerializationService != null && behavior.EventBindingService != null && behavior.MenuCommandService != null && behavior.BehaviorService != null && behavior.DesignerActionUIService != null && behavior.DesignerEventService != null && behavior.DesignerActionService != null)
			{
				behavior.view = view;
				behavior.floatie = floatieManager;
				behavior.designView = (object)view as RibbonHost;
				return behavior;
			}
		}
		return null;
	}

	internal IDesignerHost DesignerHost
	{
		get
		{
			return designerHost;
		}
	}

	internal ISelectionService SelectionService
	{
		get
		{
			return selectionService;
		}
	}

	internal IComponentChangeService ComponentChangeService
	{
		get
		{
			return componentChangeService;
		}
	}

	internal IDesignerSerializationService SerializationService
	{
		get
		{
			return serializationService;
		}
	}

	internal IEventBindingService EventBindingService
	{
		get
		{
			return eventBindingService;
		}
	}

	internal IMenuCommandService MenuCommandService
	{
		get
		{
			return menuCommandService;
		}
	}

	internal BehaviorService BehaviorService
	{
		get
		{
			return behaviorService;
		}
	}

	internal DesignerActionUIService DesignerActionUIService
	{
		get
		{
			return designerActionUIService;
		}
	}

	internal IDesignerEventService DesignerEventService
	{
		get
		{
			return designerEventService;
		}
	}

	internal DesignerActionService DesignerActionService
	{
		get
		{
			return designerActionService;
		}
	}

	/// <summary>
	/// Intentionally empty: the hidden commands are disabled and invisible, so invoking them has no
	/// effect.
	/// </summary>
	private void OnCommandInvoked(object sender, EventArgs e)
	{
	}

	/// <summary>
	/// Builds a disabled, invisible command for cmdId and tags it with this instance under the
	/// owner key. While the command is registered, the standard editing command it replaces is
	/// effectively unavailable in the designer.
	/// </summary>
	private MenuCommand CreateHiddenCommand(CommandID cmdId)
	{
		MenuCommand command = new MenuCommand(new EventHandler(this.OnCommandInvoked), cmdId);

		command.Properties[ProperyNameCommand] = this;
		command.Enabled = false;
		command.Visible = false;

		return command;
	}

	/// <summary>
	/// The four hidden commands are created once, on the first call. Each standard command is then
	/// handled in the same way: if the service holds a different command for that ID, that command
	/// is removed, saved and replaced by the hidden one. Repeated calls do nothing while the hidden
	/// commands are still registered.
	/// </summary>
	internal void SyncStandardCommands()
	{
		if (deleteCommand == null)
		{
			pasteCommand = this.CreateHiddenCommand(StandardCommands.Paste);
			deleteCommand = this.CreateHiddenCommand(StandardCommands.Delete);
			copyCommand = this.CreateHiddenCommand(StandardCommands.Copy);
			cutCommand = this.CreateHiddenCommand(StandardCommands.Cut);
		}

		IMenuCommandService service = menuCommandService;
		MenuCommand command = service.FindCommand(StandardCommands.Paste);
		if (command != pasteCommand && command != null)
		{
			service.RemoveCommand(command);

			// Save for restore...
			pasteCommand.Properties[ProperyNameStandardCommand] = command.Properties.Contains(ProperyNameCommand) ? (MenuCommand)command.Properties[ProperyNameStandardCommand]: command;

			service.AddCommand(pasteCommand);
		}

		command = service.FindCommand(StandardCommands.Delete);
		if (command != deleteCommand && command != null)
		{
			service.RemoveCommand(command);

			// Save for restore...
			deleteCommand.Properties[ProperyNameStandardCommand] = command.Properties.Contains(ProperyNameCommand) ? (MenuCommand)command.Properties[ProperyNameStandardCommand] : command;

			service.AddCommand(deleteCommand);
		}

		command = service.FindCommand(StandardCommands.Copy);
		if (command != copyCommand && command != null)
		{
			service.RemoveCommand(command);

			// Save for restore...
			copyCommand.Properties[ProperyNameStandardCommand] = command.Properties.Contains(ProperyNameCommand) ? (MenuCommand)command.Properties[ProperyNameStandardCommand] : command;

			service.AddCommand(copyCommand);
		}

		command = service.FindCommand(StandardCommands.Cut);
		if (command != cutCommand && command != null)
		{
			service.RemoveCommand(command);
			
			// Save for restore...
			cutCommand.Properties[ProperyNameStandardCommand] = command.Properties.Contains(ProperyNameCommand) ? (MenuCommand)command.Properties[ProperyNameStandardCommand] : command;

			service.AddCommand(cutCommand);
		}
	}

	/// <summary>
	/// Reverses SyncStandardCommands for each ID whose registered command is still this instance's
	/// hidden command. It removes that command and adds back the one saved under the
	/// standard-command key. IDs that were replaced again in the meantime are left as they are.
	/// </summary>
	internal void RestoreStandardCommands()
	{
		IMenuCommandService service = menuCommandService;
		MenuCommand command = service.FindCommand(StandardCommands.Paste);
		if (command == pasteCommand)
        {
			service.RemoveCommand(command);
			service.AddCommand((MenuCommand)command.Properties[ProperyNameStandardCommand]);
		}

		command = service.FindCommand(StandardCommands.Delete);
		if (command == deleteCommand)
        {
			service.RemoveCommand(command);
			service.AddCommand((MenuCommand)command.Properties[ProperyNameStandardCommand]);
		}

		command = service.FindCommand(StandardCommands.Copy);
		if (command == copyCommand)
        {
			service.RemoveCommand(command);
			service.AddCommand((MenuCommand)command.Properties[ProperyNameStandardCommand]);
		}

		command = service.FindCommand(StandardCommands.Cut);
		if (command == cutCommand)
        {
			service.RemoveCommand(command);
			service.AddCommand((MenuCommand)command.Properties[ProperyNameStandardCommand]);
		}
	}

	internal RibbonSelectionGlyph State
	{
		get
		{
			return state;
		}
		set
		{
			state = value;
		}
	}

	internal IRibbonElement SelectedElement
	{
		get
		{
			return selectedElement;
		}
		set
		{
			selectedElement = value;
		}
	}

	internal List<IRibbonElement> Elements
	{
		get
		{
			return elements;
		}
	}

	internal List<IRibbonElement> OldElements
	{
		get
		{
			return oldElements;
		}
	}

	internal IRibbonElement PendingElement
	{
		get
		{
			return pendingElement;
		}
		set
		{
			pendingElement = value;
		}
	}

	internal IRibbonElement PendingTarget
	{
		get
		{
			return pendingTarget;
		}
		set
		{
			pendingTarget = value;
		}
	}

	/// <summary>
	/// Hides the main floatie and shows the in-place text form over rect, which is converted from
	/// view-client to screen coordinates. The form targets ResolveTarget(selectedElement), not the
	/// raw selection. Application.DoEvents processes pending window messages before the adorner
	/// layer is invalidated.
	/// </summary>
	internal void ShowInplaceEditor(string text, Rectangle rect, Font font)
	{
		this.floatie.HideMainFloatie();

		InplaceTextForm form = floatie.InplaceForm;
		Rectangle screenRect = ((Control)view).RectangleToScreen(rect);
		
		form.ShowFor((Component)this.ResolveTarget(selectedElement), text, screenRect, font);
		
		Application.DoEvents();
		
		this.behaviorService.Invalidate();
	}

	/// <summary>
	/// A RibbonQatGroupButton maps to its InnerGroup. For any other RibbonItem whose parent chain
	/// reaches a RibbonQat, the method looks at each entry of StateValue.bq. It returns the
	/// Element2 of the first entry whose own parent chain is non-null and never reaches a
	/// RibbonQat. In all other cases, including null, the item is returned unchanged.
	/// </summary>
	internal IRibbonElement ResolveTarget(IRibbonElement item)
	{
		if (item != null)
		{
			if (item is RibbonQatGroupButton)
			{
				item = ((RibbonQatGroupButton)item).InnerGroup;
			}
			else
			{
				bool inQat = false;

				IRibbonElement parent = item.Parent2;
				while (parent != null)
				{
					if (parent is RibbonQat)
					{
						inQat = true;
						break;
					}
					parent = parent.Parent2;
				}

				if (inQat && item is RibbonItem)
				{
					foreach (RibbonElement child in ((RibbonItem)item).StateValue.bq)
					{
						// inQat is reset for each candidate, so the result of the previous
						// candidate's parent walk does not carry over.
						inQat = false;

						parent = child.Element2.Parent2;
						// A candidate whose Element2 has no parent is skipped and never chosen.
						if (parent != null)
						{
							do
							{
								if (parent is RibbonQat)
								{
									inQat = true;
									break;
								}
								parent = parent.Parent2;
							} while (parent != null);

							if (!inQat)
							{
								item = child.Element2;
								
								break;
							}
						}
					}
				}
			}
		}

		return item;
	}

	/// <summary>
	/// Uses reference equality and a linear scan. It returns false for an empty list, and returns
	/// true as soon as any duplicate entry matches.
	/// </summary>
	internal bool ContainsElement(IRibbonElement element)
	{
		bool found = false;
		for (int index = 0; index < elements.Count; index++)
		{
			if (elements[index] == element)
			{
				found = true;
				break;
			}
		}

		return found;
	}

	internal CaptionGlyph CaptionGlyph
	{
		get
		{
			return captionGlyph;
		}
		set
		{
			captionGlyph = value;
		}
	}

	internal PanelKind GlyphKind
	{
		get
		{
			return glyphKind;
		}
		set
		{
			glyphKind = value;
		}
	}

	internal ToolBarGlyph SelectionGlyph
	{
		get
		{
			return selectionGlyph;
		}
		set
		{
			selectionGlyph = value;
		}
	}

	internal ToggleGroupGlyph InsertionGlyph
	{
		get
		{
			return insertionGlyph;
		}
		set
		{
			insertionGlyph = value;
		}
	}

	internal QatGlyph ResizeGlyph
	{
		get
		{
			return resizeGlyph;
		}
		set
		{
			resizeGlyph = value;
		}
	}

	internal ConfigToolBarGlyph DragGlyph
	{
		get
		{
			return dragGlyph;
		}
		set
		{
			dragGlyph = value;
		}
	}

	internal TopToolBarGlyph ContextGlyph
	{
		get
		{
			return contextGlyph;
		}
		set
		{
			contextGlyph = value;
		}
	}

	internal BottomToolBarGlyph MarkerGlyph
	{
		get
		{
			return markerGlyph;
		}
		set
		{
			markerGlyph = value;
		}
	}

	internal ActiveDesignState FocusGlyph
	{
		get
		{
			return focusGlyph;
		}
		set
		{
			focusGlyph = value;
		}
	}

	internal bool NeedsRefresh
	{
		get
		{
			return needsRefresh;
		}
		set
		{
			needsRefresh = value;
		}
	}

	/// <summary>
	/// Keeps the selection when it is a container-type element (toggle group, tool bars, QAT,
	/// config, top or bottom tool bar, status bar). Any other selection, including null, goes
	/// through ClearSelection.
	/// </summary>
	internal void ClearSelectionIfNeeded()
	{
		if (selectedElement is RibbonToggleGroup || selectedElement is RibbonToolBar || selectedElement is RibbonQat || selectedElement is RibbonConfigToolBar || 
			selectedElement is RibbonTopToolBar || selectedElement is RibbonBottomToolBar || selectedElement is C1.Win.C1Ribbon.C1StatusBar)
		{
			return;
		}
		this.ClearSelection();
	}

	/// <summary>
	/// Resets the selection and sets glyphKind to Panel0, then asks each existing glyph to resolve
	/// its target again. needsRefresh is set so that the timer's next idle pass commits the glyphs.
	/// </summary>
	internal void ClearSelection()
	{
		this.selectedElement = null;
		this.glyphKind = PanelKind.Panel0;
		
		if (insertionGlyph != null)
		{
			insertionGlyph.ResolveGroup();
		}
		if (selectionGlyph != null)
		{
			selectionGlyph.ResolveToolBar();
		}
		if (resizeGlyph != null)
		{
			resizeGlyph.FindPendingQat();
		}
		if (dragGlyph != null)
		{
			dragGlyph.FindPendingConfigToolBar();
		}
		if (contextGlyph != null)
		{
			contextGlyph.ResolveTopToolBar();
		}
		if (markerGlyph != null)
		{
			markerGlyph.FindPendingBottomToolBar();
		}
		if (focusGlyph != null)
		{
			focusGlyph.a();
		}

		this.needsRefresh = true;
	}

	/// <summary>
	/// Creates a WinForms timer that ticks every 100 ms on the UI thread. Calling this twice
	/// without StopTimer leaves the first timer running and still attached to OnTimerTick.
	/// </summary>
	internal void StartTimer()
	{
        this.timer = new Timer();
		
		this.timer.Tick += new EventHandler(this.OnTimerTick);
		this.timer.Interval = 100;
		this.timer.Enabled = true;
	}

	/// <summary>
	/// Runs its body only once: timerStopped is never cleared, so every later tick and every later
	/// StopTimer call does nothing.
	/// </summary>
	internal void StopTimer()
	{
		if (!this.timerStopped)
		{
			this.timerStopped = true;
            this.timer.Dispose();
            this.timer = null;
        }
	}

	/// <summary>
	/// Nothing happens while the behavior is suspended, the timer is stopped, or the in-place
	/// editor is showing. A transient popup is hidden as soon as global::m.a is false. Otherwise
	/// deferred work waits until global::m.a is true and at least 0.3 s have passed since the last
	/// activity.
	/// </summary>
	private void OnTimerTick(object sender, EventArgs e)
    {
        if (!this.timerStopped && !this.isSuspended && !this.floatie.InplaceFormVisible)
        {
            if (this.isTransient && !global::m.a)
            {
                this.HideActiveElement();
            }
            else
            {
                // Ticks are 100 ns each, so 3,000,000 ticks is 0.3 s. For example, with activity
                // at tick T, a tick at T+2,000,000 waits and a tick at T+3,000,001 commits.
                if (DateTime.UtcNow.Ticks > this.lastActivityTicks + 3000000L && global::m.a)
                {
                    // Glyph commits run only once per refresh request, because the flag is cleared
                    // first. The pending popup change is applied on every qualifying tick, whether
                    // or not a refresh was requested.
                    if (this.needsRefresh)
                    {
                        this.needsRefresh = false;
                        if (this.insertionGlyph != null)
                            this.insertionGlyph.CommitGroup();
                        if (this.selectionGlyph != null)
                            this.selectionGlyph.CommitToolBar();
                        if (this.resizeGlyph != null)
                            this.resizeGlyph.ApplyQat();
                        if (this.dragGlyph != null)
                            this.dragGlyph.ApplyConfigToolBar();
                        if (this.contextGlyph != null)
                            this.contextGlyph.CommitTopToolBar();
                        if (this.markerGlyph != null)
                            this.markerGlyph.ApplyBottomToolBar();
                        if (this.focusGlyph != null)
                            this.focusGlyph.b();
                    }
                    this.ApplyActiveElement();
                }
            }
        }
    }

	/// <summary>
	/// Restarts the 0.3 s idle window and requests a glyph refresh. Frequent calls keep pushing the
	/// commit further back.
	/// </summary>
	internal void MarkActivity()
	{
		this.lastActivityTicks = DateTime.UtcNow.Ticks;
		this.needsRefresh = true;
	}

	internal bool IsLocked
	{
		get
		{
			return isLocked;
		}
		set
		{
			isLocked = value;
		}
	}

	internal bool IsSuspended
	{
		get
		{
			return this.isSuspended;
		}
		set
		{
			this.isSuspended = value;
		}
	}

	internal bool IsTransient
	{
		get
		{
			return this.isTransient;
		}
	}

	/// <summary>
	/// Only records the change; popups are opened and closed later by ApplyActiveElement. The old
	/// element is kept for closing only if its popup is open. Passing the current element again
	/// does nothing, and does not reset the idle clock either.
	/// </summary>
	internal void SetActiveElement(DropDownElementBase element)
	{
		if (element != this.activeElement)
		{
			this.lastActivityTicks = DateTime.UtcNow.Ticks;

			if (this.activeElement != null && this.activeElement.IsPopupOpen)
			{
				this.previousElement = this.activeElement;
			}

			this.activeElement = element;

			this.activeElementPending = true;
		}
	}

	/// <summary>
	/// Closes the previous popup before opening the new one. A null active element only closes the
	/// previous popup and leaves isTransient false.
	/// </summary>
	internal void ApplyActiveElement()
	{
		if (this.activeElementPending)
		{
			this.activeElementPending = false;

			if (this.previousElement != null)
			{
				this.previousElement.IsPopupOpen = false;
				this.previousElement = null;

				this.isTransient = false;
			}

			if (this.activeElement != null)
			{
				this.activeElement.IsPopupOpen = true;

				this.isTransient = true;
			}
		}
	}

	/// <summary>
	/// If a change is still pending, the element switch is cancelled: the previous element becomes
	/// the one to close and the new one is never opened. Whatever element is active then has its
	/// popup closed, and the transient flag is cleared.
	/// </summary>
	private void HideActiveElement()
	{
		if (this.activeElementPending)
		{
			this.activeElement = previousElement;
			this.previousElement = null;
			this.activeElementPending = false;

		}

		if (this.activeElement != null)
		{
			this.activeElement.IsPopupOpen = false;
			this.activeElement = null;
		}

		this.isTransient = false;
	}

	internal RibbonHost DesignView
	{
		get
		{
			return this.designView;
		}
	}

	internal IFloatieManager Floatie
	{
		get
		{
			return this.floatie;
		}
	}

	internal XView View
	{
		get
		{
			return this.view;
		}
	}

	/// <summary>
	/// Static, so the value is shared by every RibbonDesignBehavior instance.
	/// </summary>
	private static bool enabled = true;

	internal static bool Enabled
    {
		get
        {
			return enabled;
        }
		set
        {
			enabled = value;
        }
    }

	/// <summary>
	/// Offset of the view's client origin inside the adorner window. Adding it converts view-client
	/// coordinates to adorner coordinates.
	/// </summary>
	internal Point AdornerOrigin
	{
		get
		{
			return this.behaviorService.ControlToAdornerWindow((Control)this.view);
		}
	}

	internal bool IsCursorInView()
	{
		Point point = ((Control)this.view).PointToClient(Cursor.Position);
		return ((Control)this.view).DisplayRectangle.Contains(point.X, point.Y);
	}

	/// <summary>
	/// rect is in view-client coordinates. The screen cursor is shifted by the adorner window's
	/// screen origin and then by the view's adorner offset. For example, cursor (500,300), adorner
	/// at (100,50) and view offset (10,20) give the test point (390,230).
	/// </summary>
	internal bool IsCursorInRect(Rectangle rect)
	{
		Point cursor = Cursor.Position;
		Point adornerOrigin = this.behaviorService.AdornerWindowToScreen();
		Point controlOrigin = this.behaviorService.ControlToAdornerWindow((Control)this.view);
		return rect.Contains(cursor.X - adornerOrigin.X - controlOrigin.X, cursor.Y - adornerOrigin.Y - controlOrigin.Y);
	}

	/// <summary>
	/// Invisible elements never count as hit. The cursor is compared with the element's bounds as
	/// computed by the view, in client coordinates.
	/// </summary>
	internal bool IsCursorOverElement(Element element)
	{
		if (!element.IsVisible)
		{
			return false;
		}
		Point point = ((Control)this.view).PointToClient(Cursor.Position);
		return this.view.GetBounds(element).Contains(point);
	}

	/// <summary>
	/// Same test as IsCursorOverElement, but against the item's full bounds. IsCursorOverItemTarget
	/// uses the content bounds instead.
	/// </summary>
	internal bool IsCursorOverItem(RibbonElement item)
	{
		if (!((Element)item).IsVisible)
		{
			return false;
		}
		Point point = ((Control)this.view).PointToClient(Cursor.Position);
		return item.GetFullBounds(this.view).Contains(point);
	}

	internal bool IsCursorOverItemTarget(RibbonElement item)
	{
		if (!((Element)item).IsVisible)
		{
			return false;
		}
		Point point = ((Control)this.view).PointToClient(Cursor.Position);
		return item.GetContentBounds(this.view).Contains(point);
	}

	/// <summary>
	/// Only the check-box child at CheckBoxIndex is tested, not the whole check-box element or its
	/// label.
	/// </summary>
	internal bool IsCursorOverCheckBox(RibbonElement item)
	{
		if (item is RibbonCheckBoxElement && ((Element)item).IsVisible)
		{
			Point point = ((Control)this.view).PointToClient(Cursor.Position);
			CheckButtonElement checkElement = ((RibbonCheckBoxElement)item).CheckElement;
			if (this.view.GetBounds(checkElement.Children[checkElement.CheckBoxIndex]).Contains(point))
			{
				return true;
			}
		}
		return false;
	}

	/// <summary>
	/// Fails for null input, for an element with no visible items, and when the owner element is
	/// missing or hidden. Otherwise it hit-tests the owner's bounds.
	/// </summary>
	internal bool IsCursorOverSelectable(DropDownElementBase item)
	{
		if (item != null && !item.HasNoVisibleItems)
		{
			Element owner = item.GetOwnerElement();
			if (owner != null && owner.Visible)
			{
				Point point = ((Control)this.view).PointToClient(Cursor.Position);
				if (this.view.GetBounds(owner).Contains(point))
				{
					return true;
				}
			}
		}
		return false;
	}

	internal bool IsCursorOverLink(ContextualTabGroupElement group)
	{
		if (((Element)group).IsVisible && ((Element)group.TitleElement).Visible)
		{
			Point point = ((Control)this.view).PointToClient(Cursor.Position);
			return this.view.GetBounds((Element)group.TitleElement).Contains(point);
		}
		return false;
	}

	internal bool IsCursorOverTarget(RibbonTabElement tab)
	{
		if (((Element)tab).IsVisible && ((Element)tab.TextElement).Visible)
		{
			Point point = ((Control)this.view).PointToClient(Cursor.Position);
			return this.view.GetBounds((Element)tab.TextElement).Contains(point);
		}
		return false;
	}

	/// <summary>
	/// Tests only the group's label text area. Unlike the tab and link checks, this one does not
	/// check that the label is visible on its own.
	/// </summary>
	internal bool IsCursorOverPart(RibbonGroupElement group)
	{
		if (((Element)group).IsVisible)
		{
			Point point = ((Control)this.view).PointToClient(Cursor.Position);
			return this.view.GetBounds((Element)group.LabelTextElement).Contains(point);
		}
		return false;
	}

	/// <summary>
	/// Glyph bounds are in adorner coordinates, so the client-space cursor is offset into the
	/// adorner window first. A glyph with zero width or height is never hit.
	/// </summary>
	internal bool IsCursorOverGlyph(Glyph glyph)
	{
		if (glyph != null)
		{
			Rectangle bounds = glyph.Bounds;
			if (bounds.Width > 0 && bounds.Height > 0)
			{
				Point point = ((Control)this.view).PointToClient(Cursor.Position);
				point.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
				return bounds.Contains(point);
			}
		}
		return false;
	}

	/// <summary>
	/// Glyphs that are missing use Rectangle.Empty, which contains no point, so they cannot produce
	/// a false hit. The cursor conversion runs only when at least one glyph has a non-empty size.
	/// </summary>
	internal bool IsCursorOverAnyGlyph()
	{
		Rectangle toolBarBounds = this.selectionGlyph != null ? this.selectionGlyph.Bounds : Rectangle.Empty;
		Rectangle toggleGroupBounds = this.insertionGlyph != null ? this.insertionGlyph.Bounds : Rectangle.Empty;
		Rectangle qatBounds = this.resizeGlyph != null ? this.resizeGlyph.Bounds : Rectangle.Empty;
		Rectangle configBounds = this.dragGlyph != null ? this.dragGlyph.Bounds : Rectangle.Empty;
		Rectangle topBounds = this.contextGlyph != null ? this.contextGlyph.Bounds : Rectangle.Empty;
		Rectangle bottomBounds = this.markerGlyph != null ? this.markerGlyph.Bounds : Rectangle.Empty;
		Rectangle stateBounds = this.focusGlyph != null ? this.focusGlyph.Bounds : Rectangle.Empty;

		if ((toolBarBounds.Width > 0 && toolBarBounds.Height > 0) || (toggleGroupBounds.Width > 0 && toggleGroupBounds.Height > 0) || (qatBounds.Width > 0 && qatBounds.Height > 0) ||
			(configBounds.Width > 0 && configBounds.Height > 0) || (topBounds.Width > 0 && topBounds.Height > 0) || (bottomBounds.Width > 0 && bottomBounds.Height > 0) ||
			(stateBounds.Width > 0 && stateBounds.Height > 0))
		{
			Point point = ((Control)this.view).PointToClient(Cursor.Position);
			point.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));

			return toolBarBounds.Contains(point) || toggleGroupBounds.Contains(point) || qatBounds.Contains(point) || configBounds.Contains(point) ||
				topBounds.Contains(point) || bottomBounds.Contains(point) || stateBounds.Contains(point);
		}

		return false;
	}

	/// <summary>
	/// Builds a 15x15 grip square up and to the left of the tool bar. For example, a tool bar at
	/// (40,20) gives (38,15,15,15). When toAdorner is true, the square is moved into adorner
	/// coordinates.
	/// </summary>
	internal Rectangle GetToolBarGripBounds(RibbonToolBar toolBar, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)toolBar.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 5, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	/// <summary>
	/// The square sits 7 pixels above the element. If the toggle group is the first item (d returns
	/// 0) of a tool bar, QAT, config, top or bottom tool bar, it moves 17 pixels right. For
	/// example, a group at (40,20) gives (38,13) normally, or (55,13) when it is first.
	/// </summary>
	internal Rectangle GetToggleGroupGripBounds(RibbonToggleGroup toggleGroup, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)toggleGroup.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 7, 15, 15);
		IRibbonElement parent = ((IRibbonElement)toggleGroup).Parent2;
		if (parent is RibbonToolBar || parent is RibbonQat || parent is RibbonConfigToolBar || parent is RibbonTopToolBar || parent is RibbonBottomToolBar)
		{
			if (((RibbonItemContainer)parent).Items.d(toggleGroup) == 0)
			{
				bounds.X += 17;
			}
		}
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	internal Rectangle GetQatGripBounds(RibbonQat qat, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)qat.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 5, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	internal Rectangle GetConfigToolBarGripBounds(RibbonConfigToolBar toolBar, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)toolBar.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 7, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	internal Rectangle GetTopToolBarGripBounds(RibbonTopToolBar toolBar, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)toolBar.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 7, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	internal Rectangle GetBottomToolBarGripBounds(RibbonBottomToolBar toolBar, bool toAdorner)
	{
		Rectangle bounds = this.view.GetBounds((Element)toolBar.Elem);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 7, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	/// <summary>
	/// Requires the view to be a C1StatusBar; the cast fails otherwise. When rightPanel is true the
	/// grip is placed beside ViewControlsArea, otherwise beside NotificationsArea.
	/// </summary>
	internal Rectangle GetStatusBarGripBounds(bool rightPanel, bool toAdorner)
	{
		StatusBarPanel panel = ((C1.Win.C1Ribbon.C1StatusBar)(object)this.view).RootElement;
		Rectangle bounds = this.view.GetBounds(!rightPanel ? panel.NotificationsArea : panel.ViewControlsArea);
		bounds = new Rectangle(bounds.X - 2, bounds.Y - 5, 15, 15);
		if (toAdorner)
		{
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
		}
		return bounds;
	}

	internal PropertyDescriptor FindProperty(Component component, string name)
    {
		return TypeDescriptor.GetProperties(component).Find(name, false);
	}

	/// <summary>
	/// Returns false, and shows the error through the floatie, when the change service raises
	/// InvalidOperationException. Callers must skip the change in that case. Other exception types
	/// propagate.
	/// </summary>
	internal bool NotifyComponentChanging(Component component, PropertyDescriptor propertyDescriptor)
	{
		try
		{
			componentChangeService.OnComponentChanging(component, propertyDescriptor);
			return true;
		}
		catch (InvalidOperationException ex)
		{
			floatie.ShowError(ex);
		}
		return false;
	}

	/// <summary>
	/// A null name counts as allowed and sends no notification. Otherwise the named property of the
	/// view is looked up; a name that does not match gives a null descriptor, which is still
	/// reported.
	/// </summary>
	internal bool NotifyPropertyChanging(string propertyName)
    {
		if (propertyName == null)
		{
			return true;
		}
		PropertyDescriptor descriptor = System.ComponentModel.TypeDescriptor.GetProperties(this.view).Find(propertyName, false);
		return this.NotifyComponentChanging(this.view, descriptor);
	}

	/// <summary>
	/// Old and new values are passed as null, so listeners learn which property changed but not its
	/// values.
	/// </summary>
	internal void NotifyComponentChanged(Component component, PropertyDescriptor propertyDescriptor)
	{
		componentChangeService.OnComponentChanged(component, propertyDescriptor, null, null);
	}

	/// <summary>
	/// Does nothing for a null name, which matches NotifyPropertyChanging treating null as allowed
	/// without any notification.
	/// </summary>
	internal void NotifyPropertyChanged(string propertyName)
	{
		if (propertyName != null)
        {
			PropertyDescriptor descriptor = System.ComponentModel.TypeDescriptor.GetProperties(this.view).Find(propertyName, false);
			componentChangeService.OnComponentChanged(this.view, descriptor, null, null);
		}
	}

	internal bool IsTextEditing
	{
		get
		{
			return isTextEditing;
		}
		set
		{
			isTextEditing = value;
		}
	}

	/// <summary>
	/// Repaints only when the text actually changes. The area invalidated is the rectangle returned
	/// by UpdateBounds. captionGlyph must be set before this is called.
	/// </summary>
	internal void SetCaptionText(string text)
    {
		if (this.captionGlyph.Text != text)
		{
			this.captionGlyph.Text = text;

			this.InvalidateBounds(this.captionGlyph.UpdateBounds());
		}
	}

	/// <summary>
	/// Hit-tests and repaints the resolved surface, not the item itself. The bounds are moved into
	/// adorner coordinates and grown by 3 pixels on every side. For example, (10,10,100,20) becomes
	/// (7,7,106,26). Hidden surfaces are skipped.
	/// </summary>
	internal void InvalidateElement(IRibbonElement item)
	{
		Element element = this.ResolveElement(item.Surface);
		if (element.IsVisible)
		{
			Rectangle bounds = this.view.GetBounds(element);
			bounds.Offset(this.behaviorService.ControlToAdornerWindow((Control)this.view));
			bounds.Inflate(3, 3);
			this.behaviorService.Invalidate(bounds);
		}
	}

	/// <summary>
	/// Swaps the first matching entry back to its counterpart at the same index in oldElements,
	/// then repaints both the replaced element and the restored one. Null input or an element not
	/// in the list changes nothing.
	/// </summary>
	internal void ReplaceElement(IRibbonElement toolBarButton)
	{
		if (toolBarButton != null)
		{
			for (int index = 0; index < this.elements.Count; index++)
			{
				if (this.elements[index] == toolBarButton)
				{
					IRibbonElement oldElement = this.oldElements[index];
					this.elements[index] = oldElement;

					this.InvalidateElement(toolBarButton);
					this.InvalidateElement(oldElement);

					break;
				}
			}
		}
	}

	/// <summary>
	/// Grows the rectangle by one pixel in width and height, so the right and bottom edge pixels
	/// are repainted as well. For example, a 10x10 area is invalidated as 11x11.
	/// </summary>
	internal void InvalidateBounds(Rectangle rect)
    {
		rect.Width += 1;
		rect.Height += 1;
		
		this.behaviorService.Invalidate(rect);
	}

	/// <summary>
	/// A RibbonGroupElement hosted in a RibbonPanelBase whose OwnerControl is a GroupButtonElement
	/// resolves to that button. Every other element is returned unchanged.
	/// </summary>
	internal Element ResolveElement(Element element)
    {
		if (element is RibbonGroupElement && element.Parent is RibbonPanelBase)
		{
			GroupButtonElement groupButton = ((RibbonPanelBase)element.Parent).OwnerControl as GroupButtonElement;
			if (groupButton != null)
			{
				return groupButton;
			}
		}
		return element;
	}

	/// <summary>
	/// Every item is told about the floatie host before the group's Items change is announced. If
	/// the change is refused, the method returns and the group's items stay in place.
	/// </summary>
	internal void ClearGroupItems(C1.Win.C1Ribbon.RibbonGroup group)
	{
		foreach (object item in group.Items)
        {
			((RibbonItem)item).OnFloatieHostChanged((ChangeNotifier)(object)this.floatie);
        }

		PropertyDescriptor descriptor = TypeDescriptor.GetProperties(group).Find("Items", false);
		if (!this.NotifyComponentChanging(group, descriptor))
			return;

		group.Items.j();

		this.NotifyComponentChanged(group, descriptor);
	}

	/// <summary>
	/// Each group's items are cleared first, each within its own change notification, and then the
	/// Groups collection is cleared and its groups disposed. A refusal at the tab level leaves the
	/// tab's groups in place but their items already cleared.
	/// </summary>
	internal void ClearTabGroups(RibbonTab tab)
	{
		foreach (C1.Win.C1Ribbon.RibbonGroup group in tab.Groups)
		{
			this.ClearGroupItems(group);
		}

		PropertyDescriptor descriptor = TypeDescriptor.GetProperties(tab).Find("Groups", false);
		if (!this.NotifyComponentChanging(tab, descriptor))
			return;

		tab.Groups.ClearAndDisposeGroups();
		this.NotifyComponentChanged(tab, descriptor);
	}

	/// <summary>
	/// The top of a three-level clear: contextual group, then tabs, then groups, then items. Each
	/// level is reported as a separate change, so each level can be refused independently.
	/// </summary>
	internal void ClearContextualTabs(RibbonContextualTabGroup tabGroup)
	{
		foreach (RibbonTab tab in tabGroup.Tabs)
        {
			this.ClearTabGroups(tab);
        }

		PropertyDescriptor descriptor = TypeDescriptor.GetProperties(tabGroup).Find("Tabs", false);
		if (!this.NotifyComponentChanging(tabGroup, descriptor))
			return;

		tabGroup.Tabs.ClearAndDisposeTabs();
		this.NotifyComponentChanged(tabGroup, descriptor);
	}

}

using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Drawing;
using System.Threading;
using System.Windows.Forms;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon;

internal abstract partial class RibbonElement : StackPanel, IRibbonElementHolder, IToolTipElement, IAccessibleElement
{
	private class ThreadEntry
	{
		internal int ThreadId;

		internal SynchronizationContext SyncContext;

		internal RibbonElement Element;

		internal long LastSeenTicks;
	}

	private BitVector32 stateFlags;

	internal bool IsExpanded
	{
		get
		{
			return stateFlags[1];
		}
		set
		{
			stateFlags[1] = value;
		}
	}

	internal bool IsPressed
	{
		get
		{
			return stateFlags[4];
		}
		set
		{
			stateFlags[4] = value;
		}
	}

	internal bool IsHiddenByRibbon
	{
		get
		{
			return stateFlags[2];
		}
		set
		{
			stateFlags[2] = value;
		}
	}

	internal bool IsSelectedInGroup
	{
		get
		{
			return stateFlags[8];
		}
		set
		{
			stateFlags[8] = value;
		}
	}

	private BitVector32 layoutFlags;

	internal bool IsDropDownOpen
	{
		get
		{
			return stateFlags[32];
		}
		set
		{
			stateFlags[32] = value;
		}
	}

	internal bool StateFlag64
	{
		get
		{
			return stateFlags[64];
		}
		set
		{
			stateFlags[64] = value;
		}
	}

	internal bool StateFlag128
	{
		get
		{
			return stateFlags[128];
		}
		set
		{
			stateFlags[128] = value;
		}
	}

	internal bool StateFlag256
	{
		get
		{
			return stateFlags[256];
		}
		set
		{
			stateFlags[256] = value;
		}
	}

	internal bool StateFlag512
	{
		get
		{
			return stateFlags[512];
		}
		set
		{
			stateFlags[512] = value;
		}
	}

	internal bool StateFlag1024
	{
		get
		{
			return stateFlags[1024];
		}
		set
		{
			stateFlags[1024] = value;
		}
	}

	internal bool StateFlag2048
	{
		get
		{
			return stateFlags[2048];
		}
		set
		{
			stateFlags[2048] = value;
		}
	}

	internal bool StateFlag4096
	{
		get
		{
			return stateFlags[4096];
		}
		set
		{
			stateFlags[4096] = value;
		}
	}

	internal bool StateFlag8192
	{
		get
		{
			return stateFlags[8192];
		}
		set
		{
			stateFlags[8192] = value;
		}
	}

	internal bool StateFlag16384
	{
		get
		{
			return stateFlags[16384];
		}
		set
		{
			stateFlags[16384] = value;
		}
	}

	internal bool StateFlag32768
	{
		get
		{
			return stateFlags[32768];
		}
		set
		{
			stateFlags[32768] = value;
		}
	}

	internal bool StateFlag65536
	{
		get
		{
			return stateFlags[65536];
		}
		set
		{
			stateFlags[65536] = value;
		}
	}

	internal bool StateFlag131072
	{
		get
		{
			return stateFlags[131072];
		}
		set
		{
			stateFlags[131072] = value;
		}
	}

	internal bool StateFlag262144
	{
		get
		{
			return stateFlags[262144];
		}
		set
		{
			stateFlags[262144] = value;
		}
	}

	internal bool StateFlag524288
	{
		get
		{
			return stateFlags[524288];
		}
		set
		{
			stateFlags[524288] = value;
		}
	}

	internal bool StateFlag1048576
	{
		get
		{
			return stateFlags[1048576];
		}
		set
		{
			stateFlags[1048576] = value;
		}
	}

	internal bool StateFlag2097152
	{
		get
		{
			return stateFlags[2097152];
		}
		set
		{
			stateFlags[2097152] = value;
		}
	}

	internal bool StateFlag4194304
	{
		get
		{
			return stateFlags[4194304];
		}
		set
		{
			stateFlags[4194304] = value;
		}
	}

	internal bool StateFlag8388608
	{
		get
		{
			return stateFlags[8388608];
		}
		set
		{
			stateFlags[8388608] = value;
		}
	}

	private bool HotNotified
	{
		get
		{
			return stateFlags[16777216];
		}
		set
		{
			stateFlags[16777216] = value;
		}
	}

	private bool ContextPressPending
	{
		get
		{
			return stateFlags[33554432];
		}
		set
		{
			stateFlags[33554432] = value;
		}
	}

	internal bool StateFlag67108864
	{
		get
		{
			return stateFlags[67108864];
		}
		set
		{
			stateFlags[67108864] = value;
		}
	}

	internal bool StateFlag134217728
	{
		get
		{
			return stateFlags[134217728];
		}
		set
		{
			stateFlags[134217728] = value;
		}
	}

	internal bool StateFlag268435456
	{
		get
		{
			return stateFlags[268435456];
		}
		set
		{
			stateFlags[268435456] = value;
		}
	}

	internal bool StateFlag536870912
	{
		get
		{
			return stateFlags[536870912];
		}
		set
		{
			stateFlags[536870912] = value;
		}
	}

	internal bool StateFlag1073741824
	{
		get
		{
			return stateFlags[1073741824];
		}
		set
		{
			stateFlags[1073741824] = value;
		}
	}

	internal bool IsDefaultSize
	{
		get
		{
			return layoutFlags[1];
		}
		set
		{
			layoutFlags[1] = value;
		}
	}

	internal bool IsLargeLayout
	{
		get
		{
			return layoutFlags[2];
		}
		set
		{
			layoutFlags[2] = value;
		}
	}

	internal bool IsCompactLayout
	{
		get
		{
			return layoutFlags[4];
		}
		set
		{
			layoutFlags[4] = value;
		}
	}

	internal bool IsFocusPending
	{
		get
		{
			return layoutFlags[8];
		}
		set
		{
			layoutFlags[8] = value;
		}
	}

	internal bool IsImageScaled
	{
		get
		{
			return layoutFlags[65536];
		}
		set
		{
			layoutFlags[65536] = value;
		}
	}

	internal bool IsTextWrapped
	{
		get
		{
			return layoutFlags[131072];
		}
		set
		{
			layoutFlags[131072] = value;
		}
	}

	internal bool IsImageAboveText
	{
		get
		{
			return layoutFlags[262144];
		}
		set
		{
			layoutFlags[262144] = value;
		}
	}

	internal bool HasScaledImage
	{
		get
		{
			return layoutFlags[16];
		}
		set
		{
			layoutFlags[16] = value;
		}
	}

	internal bool HasLargeImage
	{
		get
		{
			return layoutFlags[32];
		}
		set
		{
			layoutFlags[32] = value;
		}
	}

	internal bool HasSmallImage
	{
		get
		{
			return layoutFlags[64];
		}
		set
		{
			layoutFlags[64] = value;
		}
	}

	internal bool IsDrawnWithBorder
	{
		get
		{
			return layoutFlags[128];
		}
		set
		{
			layoutFlags[128] = value;
		}
	}

	internal bool IsMeasuredOnce
	{
		get
		{
			return layoutFlags[256];
		}
		set
		{
			layoutFlags[256] = value;
		}
	}

	internal bool IsLayoutDirty
	{
		get
		{
			return layoutFlags[512];
		}
		set
		{
			layoutFlags[512] = value;
		}
	}

	internal bool IsOverflowing
	{
		get
		{
			return layoutFlags[1024];
		}
		set
		{
			layoutFlags[1024] = value;
		}
	}

	internal bool StretchImages
	{
		get
		{
			return layoutFlags[4096];
		}
		set
		{
			layoutFlags[4096] = value;
		}
	}

	internal bool LayoutFlag8192
	{
		get
		{
			return layoutFlags[8192];
		}
		set
		{
			layoutFlags[8192] = value;
		}
	}

	internal bool LayoutFlag16384
	{
		get
		{
			return layoutFlags[16384];
		}
		set
		{
			layoutFlags[16384] = value;
		}
	}

	internal bool LayoutFlag32768
	{
		get
		{
			return layoutFlags[32768];
		}
		set
		{
			layoutFlags[32768] = value;
		}
	}

	private static List<ThreadEntry> hoverEntries = new List<ThreadEntry>();

	private static System.Threading.Timer hoverTimer;

	private static bool trackHot = true;

	private IRibbonElement owner;

	private TabAccessibleObject accessibleObject;

	private PopupWindow popup;

	private SupportedGroupSizing groupSizing;

	private object tagData;

	private string text = string.Empty;

	private string toolTip = string.Empty;

	internal event EventHandler ElementClicked;

	internal event EventHandler HotChanged;

	internal virtual bool CanBeAddedToQat => false;

	internal virtual bool IsAlwaysInQat => true;

	/// <summary>
	/// Runs on a thread-pool thread every 100 ms. A hover entry is due once its element has stayed
	/// hot for more than 4,000,000 ticks, which is 0.4 s at 100 ns per tick. Its LastSeenTicks is
	/// then reset to zero, so it fires only once until it is registered or touched again. The popup
	/// work is posted to the UI thread's SynchronizationContext because controls must not be
	/// touched from this thread.
	/// </summary>
	private static void OnHoverTimer(object state)
	{
		long now = DateTime.UtcNow.Ticks;
		RibbonUtilities.NotifyLayoutPass(9);
		lock (RibbonUtilities.SyncRoot)
		{
			RibbonUtilities.NotifyStateChange(9);
			for (int i = 0; i < hoverEntries.Count; i++)
			{
				ThreadEntry entry = hoverEntries[i];
				// Math.Abs means a clock step backwards by more than 0.4 s also counts as due. It
				// does not leave the entry waiting.
				if (entry.LastSeenTicks != 0L && Math.Abs(now - entry.LastSeenTicks) > 4000000)
				{
					entry.LastSeenTicks = 0L;
					entry.SyncContext.Post(OpenPopupAfterHover, entry.Element);
				}
			}
		}
		RibbonUtilities.NotifyRenderPass(9);
	}

	/// <summary>
	/// Runs on the UI thread through the posted callback. It acts only while the host control is
	/// alive and visible and the element is still visible, because the element may have been hidden
	/// or disposed after the post.
	/// </summary>
	private static void OpenPopupAfterHover(object obj)
	{
		RibbonElement element = (RibbonElement)obj;
		Control hostControl = element.HostControl;
		if (hostControl != null && !hostControl.IsDisposed && hostControl.Visible && element.IsVisible)
		{
			// A split button opens only when its popup is closed and nothing in the way blocks it.
			// RibbonButton3 and gallery elements follow the same rule. Any other element only
			// closes the popups stacked above its own, so hovering it closes a sibling submenu.
			if (!(element is SplitButtonElement splitButton))
			{
				if (element is RibbonButton3 || element is RibbonGalleryElement)
				{
					DropDownElementBase dropDown = (DropDownElementBase)element;
					if (!dropDown.IsPopupOpen && DismissPopupsAbove(element))
					{
						dropDown.TogglePopup();
					}
				}
				else
				{
					DismissPopupsAbove(element);
				}
			}
			else if (!((DropDownElementBase)splitButton).IsPopupOpen && DismissPopupsAbove(element) && !splitButton.SplitButton.f)
			{
				splitButton.TogglePopup();
			}
		}
	}

	/// <summary>
	/// Dismisses popups from the top of the stack until the element's own popup, or none, is
	/// active, and then returns true. It stops and returns false at a text drop-down or context
	/// menu so that these are never closed by hover. Each Dismiss is expected to change
	/// ActivePopup, and the loop relies on that to end.
	/// </summary>
	private static bool DismissPopupsAbove(RibbonElement element)
	{
		PopupWindow elementPopup = element.ParentContainerAccessor;
		while (true)
		{
			PopupWindow active = PopupWindow.ActivePopup;
			if (active == null || active == elementPopup)
			{
				return true;
			}
			if (active is TextDropDownPopup || active is ContextMenuPopup)
			{
				return false;
			}
			active.Dismiss();
		}
	}

	/// <summary>
	/// Each thread has at most one hover entry. The entry is removed only when its element has no
	/// host control or belongs to this view, so another view on the same thread keeps its pending
	/// hover.
	/// </summary>
	internal static void UnregisterView(XView view)
	{
		int managedThreadId = Thread.CurrentThread.ManagedThreadId;
		RibbonUtilities.NotifyLayoutPass(10);
		lock (RibbonUtilities.SyncRoot)
		{
			RibbonUtilities.NotifyStateChange(10);
			int index = -1;
			for (int i = 0; i < hoverEntries.Count; i++)
			{
				ThreadEntry entry = hoverEntries[i];
				if (entry.ThreadId == managedThreadId)
				{
					Control hostControl = entry.Element.HostControl;
					if (hostControl != null && hostControl != (object)view)
					{
						break;
					}
					index = i;
					break;
				}
			}
			if (index >= 0)
			{
				hoverEntries.RemoveAt(index);
			}
		}
		RibbonUtilities.NotifyRenderPass(10);
	}

	/// <summary>
	/// Removes the thread's entry only when it still refers to this element. If hover has already
	/// moved to another element, that newer entry stays.
	/// </summary>
	private static void RemoveHoverEntry(RibbonElement element)
	{
		int managedThreadId = Thread.CurrentThread.ManagedThreadId;
		RibbonUtilities.NotifyLayoutPass(11);
		lock (RibbonUtilities.SyncRoot)
		{
			RibbonUtilities.NotifyStateChange(11);
			int index = -1;
			for (int i = 0; i < hoverEntries.Count; i++)
			{
				ThreadEntry entry = hoverEntries[i];
				if (entry.ThreadId == managedThreadId)
				{
					if (entry.Element != element)
					{
						break;
					}
					index = i;
					break;
				}
			}
			if (index >= 0)
			{
				hoverEntries.RemoveAt(index);
			}
		}
		RibbonUtilities.NotifyRenderPass(11);
	}

	/// <summary>
	/// Reuses the calling thread's single entry, or creates one, and points it at this element with
	/// a fresh timestamp. Hovering a new element therefore restarts the 0.4 s wait. A thread
	/// without a SynchronizationContext gets no entry, because the timer would have no way to post
	/// back to it.
	/// </summary>
	private static void RegisterHoverEntry(RibbonElement element)
	{
		int managedThreadId = Thread.CurrentThread.ManagedThreadId;
		RibbonUtilities.NotifyLayoutPass(12);
		lock (RibbonUtilities.SyncRoot)
		{
			RibbonUtilities.NotifyStateChange(12);
			ThreadEntry entry = null;
			for (int i = 0; i < hoverEntries.Count; i++)
			{
				ThreadEntry candidate = hoverEntries[i];
				if (candidate.ThreadId == managedThreadId)
				{
					entry = candidate;
					break;
				}
			}
			if (entry == null)
			{
				SynchronizationContext current = SynchronizationContext.Current;
				if (current == null)
				{
					return;
				}
				entry = new ThreadEntry();
				entry.ThreadId = managedThreadId;
				entry.SyncContext = current;
				hoverEntries.Add(entry);
			}
			entry.LastSeenTicks = DateTime.UtcNow.Ticks;
			entry.Element = element;
		}
		RibbonUtilities.NotifyRenderPass(12);
	}

	/// <summary>
	/// Refreshes the timestamp only if this element is still the thread's hover target. This pushes
	/// the auto-open back while the left button is held, as called from PollMouseLeft.
	/// </summary>
	private static void TouchHoverEntry(RibbonElement element)
	{
		int managedThreadId = Thread.CurrentThread.ManagedThreadId;
		RibbonUtilities.NotifyLayoutPass(13);
		lock (RibbonUtilities.SyncRoot)
		{
			RibbonUtilities.NotifyStateChange(13);
			for (int i = 0; i < hoverEntries.Count; i++)
			{
				ThreadEntry entry = hoverEntries[i];
				if (entry.ThreadId == managedThreadId && entry.Element == element)
				{
					entry.LastSeenTicks = DateTime.UtcNow.Ticks;
					break;
				}
			}
		}
		RibbonUtilities.NotifyRenderPass(13);
	}

	/// <summary>
	/// One process-wide timer serves all ribbons and threads. It starts after 100 ms and repeats
	/// every 100 ms, so the real hover delay is 0.4 to 0.5 s.
	/// </summary>
	static RibbonElement()
	{
		hoverTimer = new System.Threading.Timer(OnHoverTimer, null, 100, 100);
	}

	/// <summary>
	/// Sets IsHot without hover tracking. With trackHot false, UpdateHotState trusts IsHot,
	/// registers no hover entry and raises no item enter or leave callbacks. The previous value is
	/// restored so nested calls stay consistent.
	/// </summary>
	internal static void SetHotQuietly(Element element, bool isHot)
	{
		bool previous = trackHot;
		trackHot = false;
		element.IsHot = isHot;
		trackHot = previous;
	}

	internal RibbonElement(IRibbonElement owner)
	{
		this.owner = owner;
		CreateChildren();
	}

	protected virtual void CreateChildren()
	{
		base.Orientation = Orientation.Horizontal;
		base.Focusable = false;
		base.ShowFocusRectangle = false;
		base.HitTestable = true;
		StretchImages = true;
	}

	internal virtual bool ShouldHideWhenEmpty()
	{
		return false;
	}

	internal virtual bool CanRespondToInput()
	{
		return true;
	}

	internal virtual bool HasDropDownContent()
	{
		return false;
	}

	internal virtual bool IsCollapsible()
	{
		return false;
	}

	internal virtual void Dispose()
	{
	}

	string IToolTipElement.ToolTipText => ToolTip;

	Element IAccessibleElement.Element => this;

	AccessibleObject IAccessibleElement.AccessibilityObject => AccessibilityObject2;

	AccessibleRole IAccessibleElement.Role => AccessibilityRole;

	string IAccessibleElement.Label2
	{
		get
		{
			// The owner's caption is used first, except when the owner is the ribbon itself. The
			// tooltip-derived name is the fallback.
			string label = ((!(owner is C1Ribbon)) ? owner.Caption : null);
			if (string.IsNullOrEmpty(label))
			{
				label = AccessibleNameText;
			}
			return label;
		}
	}

	string IAccessibleElement.Value
	{
		get
		{
			return AccessibleValueText;
		}
		set
		{
			AccessibleValueText = value;
		}
	}

	AccessibleStates IAccessibleElement.AccessibilityState => AccessibilityStates;

	ArrayList IAccessibleElement.AccessibleChildren => AccessibilityChildren;

	string IAccessibleElement.Description => AccessibilityDescription;

	void IAccessibleElement.Activate()
	{
		NotifyAccessibilityChanged();
	}

	void IAccessibleElement.Deactivate()
	{
	}

	protected virtual AccessibleObject AccessibilityObject2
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

	protected virtual AccessibleRole AccessibilityRole => AccessibleRole.Default;

	/// <summary>
	/// Uses the tooltip as the accessible name only when it has at least one letter or digit and no
	/// symbol, control or punctuation character. Whitespace is ignored. For example, "Paste
	/// Special" is kept, but "Ctrl+V" becomes empty because '+' is a symbol. An empty tooltip also
	/// gives an empty name.
	/// </summary>
	protected virtual string AccessibleNameText
	{
		get
		{
			string name = toolTip;
			bool hasLetters = false;
			for (int i = 0; i < name.Length; i++)
			{
				char c = name[i];
				if (char.IsLetterOrDigit(c))
				{
					hasLetters = true;
				}
				else if (char.IsSymbol(c) || char.IsControl(c) || char.IsPunctuation(c))
				{
					hasLetters = false;
					break;
				}
			}
			if (!hasLetters)
			{
				name = string.Empty;
			}
			return name;
		}
	}

	protected virtual string AccessibleValueText
	{
		get
		{
			return string.Empty;
		}
		set
		{
		}
	}

	protected virtual AccessibleStates AccessibilityStates
	{
		get
		{
			AccessibleStates accessibleStates = AccessibleStates.None;
			if (!IsEnabled)
			{
				accessibleStates |= AccessibleStates.Unavailable;
			}
			return accessibleStates;
		}
	}

	protected virtual ArrayList AccessibilityChildren => null;

	protected virtual string AccessibilityDescription => string.Empty;

	protected virtual void NotifyAccessibilityChanged()
	{
	}

	public IRibbonElement Element2 => owner;

	internal bool IsRibbonCollapsed
	{
		get
		{
			RibbonHost host = owner.Renderer;
			return host != null && host.dm;
		}
	}

	internal RibbonStyle RibbonStyleValue
	{
		get
		{
			RibbonHost host = owner.Renderer;
			return host?.RibbonStyle;
		}
	}

	internal PopupWindow ParentContainerAccessor
	{
		get
		{
			return popup;
		}
		set
		{
			popup = value;
		}
	}

	internal bool IsRibbonRightToLeft
	{
		get
		{
			RibbonHost host = owner.Renderer;
			return host != null && host.eh;
		}
	}

	internal bool IsRibbonFlagged()
	{
		RibbonHost host = owner.Renderer;
		return host != null && host.dk;
	}

	internal virtual bool IsInApplicationMenu
	{
		get
		{
			if (owner.Renderer is C1Ribbon ribbon && ribbon.HasRootElement())
			{
				return ribbon.ApplicationMenu.MenuSettings.IsInApplicationMenu;
			}
			return false;
		}
	}

	internal RibbonLayout RibbonPanelOwner
	{
		get
		{
			if (owner.Renderer is C1Ribbon ribbon)
			{
				return ribbon.RootElementLazy;
			}
			return null;
		}
	}

	internal RibbonTabElement RibbonTabItem
	{
		get
		{
			return RibbonTabAncestor?.TabStyle;
		}
	}

	internal RibbonGroupElement RibbonTabAncestor
	{
		get
		{
			if (base.GetParentOfType(typeof(RibbonGroupElement)) is RibbonGroupElement result)
			{
				return result;
			}
			if (popup != null)
			{
				return popup.Owner.RibbonTabAncestor;
			}
			return null;
		}
	}

	internal string TextValue
	{
		get
		{
			return text;
		}
		set
		{
			text = value;
		}
	}

	internal virtual Element ElementSelf => this;

	internal virtual Element ElementAlias => ElementSelf;

	internal virtual string ToolTip
	{
		get
		{
			return toolTip;
		}
		set
		{
			toolTip = value;
		}
	}

	internal object TagData
	{
		get
		{
			return tagData;
		}
		set
		{
			tagData = value;
		}
	}

	internal bool IsShown
	{
		get
		{
			return base.Visible || IsHiddenByRibbon;
		}
		// Hiding an element that the ribbon already hid only clears the remembered flag, so
		// RestoreHidden will not bring it back. There is no layout pass, because nothing visible
		// changes. A layout pass runs only when Visible actually flips.
		set
		{
			bool changed = false;
			if (value)
			{
				if (!base.Visible && !IsHiddenByRibbon)
				{
					base.Visible = true;
					changed = true;
				}
			}
			else if (IsHiddenByRibbon)
			{
				IsHiddenByRibbon = false;
			}
			else if (base.Visible)
			{
				base.Visible = false;
				changed = true;
			}
			if (changed)
			{
				ApplyLayoutChange();
			}
		}
	}

	/// <summary>
	/// Hides the element and remembers that the ribbon did so. IsShown then still reports true, and
	/// RestoreHidden can undo it. The result is false if the element was already invisible.
	/// </summary>
	internal bool HideWithMemory()
	{
		bool result = false;
		if (base.Visible)
		{
			IsHiddenByRibbon = true;
			base.Visible = false;
			result = true;
		}
		return result;
	}

	internal virtual bool RestoreHidden()
	{
		bool result = false;
		if (IsHiddenByRibbon)
		{
			IsHiddenByRibbon = false;
			base.Visible = true;
			result = true;
		}
		return result;
	}

	internal bool IsStyleResolved => RibbonUtilities.HasFontPadding(owner);

	internal Style GetNormalStyle(Style style)
	{
		return RibbonUtilities.CreateItemStyle(style, owner, false, false, false);
	}

	internal Style GetHotStyle(Style style)
	{
		return RibbonUtilities.CreateItemStyle(style, owner, false, true, false);
	}

	internal Style GetPressedStyle(Style style)
	{
		return RibbonUtilities.CreateItemStyle(style, owner, true, false, false);
	}

	internal Style GetDisabledStyle(Style style)
	{
		return RibbonUtilities.CreateTextBoxStyle(style, owner);
	}

	internal Style GetSelectedStyle(Style style)
	{
		return RibbonUtilities.CreateMenuItemStyle(style, owner, false);
	}

	internal Style GetCheckedStyle(Style style)
	{
		return RibbonUtilities.CreateMenuItemStyle(style, owner, true);
	}

	/// <summary>
	/// When stretching, the image is resampled to the new size. Otherwise it is drawn unscaled and
	/// centred on a new canvas; for example, 16x16 into 20x20 lands at offset (2,2). Before
	/// drawing, the canvas resolution is matched to the source so that DrawImage keeps the source
	/// pixel size. Afterwards it is set back to the bitmap's default.
	/// </summary>
	internal Image ScaleImage(Image image, int width, int height, int newWidth, int newHeight)
	{
		if (StretchImages)
		{
			return new Bitmap(image, new Size(newWidth, newHeight));
		}
		Bitmap bitmap = new Bitmap(newWidth, newHeight);
		float horizontalResolution = bitmap.HorizontalResolution;
		float verticalResolution = bitmap.VerticalResolution;
		bitmap.SetResolution(image.HorizontalResolution, image.VerticalResolution);
		using (Graphics graphics = Graphics.FromImage(bitmap))
		{
			graphics.DrawImage(image, (newWidth - width) / 2, (newHeight - height) / 2);
		}
		bitmap.SetResolution(horizontalResolution, verticalResolution);
		return bitmap;
	}

	/// <summary>
	/// Returns an image of 16 logical pixels, converted to device pixels. The image list lookup
	/// prefers the key over the index, and an index out of range falls back to the group's image.
	/// </summary>
	internal Image LoadSmallImage(RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		Image image = null;
		HasLargeImage = false;
		if (!(owner is RibbonItem ribbonItem))
		{
			return null;
		}
		if (ribbonItem.StateValue is RibbonItemGroup group)
		{
			int imageIndex = group.LargeImageIndex;
			string imageKey = group.LargeImageKey;
			if (imageIndex >= 0 || imageKey.Length > 0)
			{
				ImageList imageList = null;
				RibbonHost host = owner.Renderer;
				if (host != null)
				{
					imageList = host.LargeImages;
				}
				if (imageList != null)
				{
					if (imageKey.Length > 0)
					{
						image = imageList.Images[imageKey];
					}
					else if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
					{
						image = imageList.Images[imageIndex];
					}
				}
			}
			if (image == null)
			{
				image = group.LargeImage;
			}
			if (image != null)
			{
				int height = image.Height;
				int width = image.Width;
				if (style != null)
				{
					// style.b may replace the image. The result records whether the current image
					// is one created here, so it is the only case where the original may be
					// disposed.
					HasLargeImage = style.b(ref image, slot, width, height);
				}
				int size = DpiHelper.ToDevice(16);
				if (width != size || height != size)
				{
					Image original = image;
					image = ScaleImage(image, width, height, size, size);
					// The intermediate image is disposed only when this method created it. The
					// caller's or image list's image is never disposed. The scaled result is
					// always owned, so the flag is set afterwards.
					if (HasLargeImage)
					{
						original.Dispose();
					}
					HasLargeImage = true;
				}
			}
		}
		return image;
	}

	internal Image LoadLargeImage(RibbonStyle style, SlotKind slot = SlotKind.Slot1, bool forceIconSize = false)
	{
		Image image = null;
		// Cleared first so a call that finds no image does not leave the flag from an earlier
		// call.
		HasSmallImage = false;
		HasScaledImage = false;
		if (!(owner is RibbonItem ribbonItem))
		{
			return null;
		}
		if (ribbonItem.StateValue is RibbonItemGroup group)
		{
			int imageIndex = group.SmallImageIndex;
			string imageKey = group.SmallImageKey;
			if (imageIndex >= 0 || imageKey.Length > 0)
			{
				ImageList imageList = null;
				RibbonHost host = owner.Renderer;
				if (host != null)
				{
					imageList = host.SmallImages;
				}
				if (imageList != null)
				{
					if (imageKey.Length > 0)
					{
						image = imageList.Images[imageKey];
					}
					else if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
					{
						image = imageList.Images[imageIndex];
					}
				}
			}
			if (image == null)
			{
				image = group.SmallImage;
			}
			if (image != null)
			{
				int height = image.Height;
				int width = image.Width;
				// Resolution is the mean of the horizontal and vertical dpi. Bitmaps below 96 dpi
				// are forced to 96, so that images with little or no resolution data are not
				// enlarged by the 96/dpi factor below.
				float dpi = (image.HorizontalResolution + image.VerticalResolution) * 0.5f;
				if (dpi < 95.99f && image is Bitmap bitmap)
				{
					bitmap.SetResolution(96f, 96f);
					dpi = 96f;
				}
				if (style != null)
				{
					HasScaledImage = style.b(ref image, slot, width, height);
				}
				Image original = image;
				// Images taller than 0.34 inch keep their physical size, rescaled from the image's
				// dpi to 96 and then to device pixels. For example, 48 px at 96 dpi is 0.5 inch
				// and stays 48 logical pixels. A 32 px image at 96 dpi is 0.333 inch, or any image
				// when forceIconSize is set, and goes to the fixed 32-pixel size.
				if ((float)height / dpi > 0.34 && !forceIconSize)
				{
					HasSmallImage = true;
					int scaledWidth = DpiHelper.ToDeviceFloat(96f * (float)width / dpi);
					int scaledHeight = DpiHelper.ToDeviceFloat(96f * (float)height / dpi);
					if (width != scaledWidth || height != scaledHeight)
					{
						image = ScaleImage(image, width, height, scaledWidth, scaledHeight);
						if (HasScaledImage)
						{
							original.Dispose();
						}
						HasScaledImage = true;
					}
				}
				else
				{
					int size = DpiHelper.ToDevice(32);
					if (width != size || height != size)
					{
						image = ScaleImage(image, width, height, size, size);
						if (HasScaledImage)
						{
							original.Dispose();
						}
						HasScaledImage = true;
					}
				}
			}
		}
		return image;
	}

	internal Image LoadLargeImageAlternate(RibbonStyle style)
	{
		Image image = null;
		if (!(owner is RibbonItem ribbonItem))
		{
			return null;
		}
		if (ribbonItem.StateValue is RibbonItemGroup group)
		{
			int imageIndex = group.SmallImageIndex;
			string imageKey = group.SmallImageKey;
			if (imageIndex >= 0 || imageKey.Length > 0)
			{
				ImageList imageList = null;
				RibbonHost host = owner.Renderer;
				if (host != null)
				{
					imageList = host.SmallImages;
				}
				if (imageList != null)
				{
					if (imageKey.Length > 0)
					{
						image = imageList.Images[imageKey];
					}
					else if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
					{
						image = imageList.Images[imageIndex];
					}
				}
			}
			if (image == null)
			{
				image = group.SmallImage;
			}
			if (image != null)
			{
				int height = image.Height;
				int width = image.Width;
				float dpi = (image.HorizontalResolution + image.VerticalResolution) * 0.5f;
				if (dpi < 95.99f && image is Bitmap bitmap)
				{
					bitmap.SetResolution(96f, 96f);
					dpi = 96f;
				}
				if (style != null)
				{
					HasScaledImage = style.b(ref image, SlotKind.Slot2, width, height);
				}
				// Unlike LoadLargeImage, this path always keeps the physical size and never snaps
				// to 32 pixels. For example, 64 px at 192 dpi becomes 32 logical pixels.
				int scaledWidth = DpiHelper.ToDeviceFloat(96f * (float)width / dpi);
				int scaledHeight = DpiHelper.ToDeviceFloat(96f * (float)height / dpi);
				if (width != scaledWidth || height != scaledHeight)
				{
					Image original = image;
					image = ScaleImage(image, width, height, scaledWidth, scaledHeight);
					if (HasScaledImage)
					{
						original.Dispose();
					}
					HasScaledImage = true;
				}
			}
		}
		return image;
	}

	internal virtual C1.Win.C1Ribbon.TextImageRelation TextImageRelation
	{
		get
		{
			return C1.Win.C1Ribbon.TextImageRelation.Automatic;
		}
		set
		{
		}
	}

	internal virtual bool IsSelectable
	{
		get
		{
			return false;
		}
		set
		{
		}
	}

	internal LayoutFlags ResolvedRenderer
	{
		get
		{
			if (base.GetParentOfType(typeof(RibbonGroupElement)) is RibbonGroupElement group)
			{
				return group.State;
			}
			return LayoutFlags.a;
		}
	}

	internal SupportedGroupSizing GroupSizingMode
	{
		get
		{
			return groupSizing;
		}
		set
		{
			if (groupSizing != value)
			{
				groupSizing = value;
				if (IsInGroup && TryRenderFromOwner(ResolvedRenderer))
				{
					RequestRepaint();
				}
			}
		}
	}

	internal virtual void PrepareLayout()
	{
	}

	internal virtual bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler)
	{
		return false;
	}

	internal virtual bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet themeSet)
	{
		return false;
	}

	internal virtual bool CanMeasure()
	{
		return true;
	}

	internal virtual bool CanArrange()
	{
		return true;
	}

	internal bool IsOnSelectedTab
	{
		get
		{
			if (owner.Renderer is C1Ribbon ribbon)
			{
				return ribbon.SelectedTab == RibbonTabItem?.AsRibbonTab;
			}
			return false;
		}
	}

	internal bool IsInRibbonRoot => owner.Parent2 is C1Ribbon && !(owner is RibbonApplicationMenu);

	internal bool IsInAppMenuList => owner.Parent2 is RibbonApplicationMenu && owner.Parent2.GetItemCollection(ItemCollectionKind.a).l().Contains(owner);

	internal bool IsInWholeFormAppMenu => owner.Parent2 is RibbonApplicationMenu && owner.Parent2.GetItemCollection(ItemCollectionKind.a).l().Contains(owner) && ((RibbonApplicationMenu)owner.Parent2).Appearance == AppMenuAppearance.WholeForm;

	internal bool IsInAppMenuFooter => owner.Parent2 is RibbonApplicationMenu && owner.Parent2.GetItemCollection(ItemCollectionKind.c).l().Contains(owner);

	internal bool IsInListItem => owner.Parent2 is RibbonListItem;

	/// <summary>
	/// Drop-downs whose large-item width is at least 100 count as large, as do menus and split
	/// buttons that sit in the application menu's main list.
	/// </summary>
	internal bool IsLargeMenuEntry
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			if (parent is RibbonMenu)
			{
				if (((RibbonMenu)parent).LargeItemDropDownWidth >= 100)
				{
					return true;
				}
				if (parent.Parent2 is RibbonApplicationMenu)
				{
					return parent.Parent2.GetItemCollection(ItemCollectionKind.a).l().Contains(parent);
				}
			}
			if (parent is RibbonSplitButton)
			{
				if (((RibbonSplitButton)parent).LargeItemDropDownWidth >= 100)
				{
					return true;
				}
				if (parent.Parent2 is RibbonApplicationMenu)
				{
					return parent.Parent2.GetItemCollection(ItemCollectionKind.a).l().Contains(parent);
				}
			}
			return false;
		}
	}

	internal bool HasSeparatorChild
	{
		get
		{
			ElementList children = base.Root.Children;
			if (children != null && ((ArrayList)children).Count > 0 && children[0] is StatusBarPanel)
			{
				return true;
			}
			return false;
		}
	}

	internal bool IsInGroup
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonGroup)
			{
				return true;
			}
			return parent is RibbonToggleGroup && parent.Parent2 is RibbonGroup;
		}
	}

	internal bool IsInQatContext => popup is RibbonPanelPopup;

	internal bool IsInQuickAccess
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			return parent is RibbonQat || parent is RibbonConfigToolBar || parent is RibbonTopToolBar || parent is RibbonBottomToolBar;
		}
	}

	internal bool IsInDropDownMenu
	{
		get
		{
			if (popup is GalleryPopup2)
			{
				return true;
			}
			IRibbonElement item = owner;
			IRibbonElement parent = item.Parent2;
			if (parent is RibbonToggleGroup)
			{
				item = parent;
				parent = parent.Parent2;
			}
			if (parent is RibbonMenu || parent is RibbonSplitButton)
			{
				return true;
			}
			if ((parent is RibbonComboBox || parent is RibbonGallery) && parent.GetItemCollection(ItemCollectionKind.c).l().Contains(item))
			{
				return true;
			}
			return false;
		}
	}

	internal bool IsInComboBox
	{
		get
		{
			RibbonComboBox ribbonComboBox = owner.Parent2 as RibbonComboBox;
			if (ribbonComboBox != null)
			{
				return ribbonComboBox.GetItemCollection(ItemCollectionKind.a).l().Contains(owner);
			}
			return false;
		}
	}

	internal bool IsInConfigToolBar
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			return parent is RibbonConfigToolBar;
		}
	}

	internal bool IsInTopOrBottomToolBar => owner.Parent2 is RibbonTopToolBar || owner.Parent2 is RibbonBottomToolBar;

	internal bool IsInToolBarOrConfig
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			return parent is RibbonToolBar || parent is RibbonConfigToolBar;
		}
	}

	internal bool IsInToolBar
	{
		get
		{
			if (owner.Parent2 is RibbonToolBar)
			{
				return true;
			}
			if (owner.Parent2 is RibbonToggleGroup && owner.Parent2.Parent2 is RibbonToolBar)
			{
				return true;
			}
			return false;
		}
	}

	internal bool HasToolBarBorders
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			RibbonToolBar ribbonToolBar = parent as RibbonToolBar;
			return ribbonToolBar != null && !ribbonToolBar.HasBorders;
		}
	}

	internal bool IsInCustomizableArea
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonQat || popup is RibbonPanelPopup)
			{
				return true;
			}
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			return parent is RibbonConfigToolBar || parent is RibbonTopToolBar || parent is RibbonBottomToolBar;
		}
	}

	internal bool IsTopToolBarVisible
	{
		get
		{
			if (owner.Parent2 is RibbonTopToolBar && owner.Renderer is C1Ribbon { IsFormExpanded: not false })
			{
				return true;
			}
			return false;
		}
	}

	internal bool IsConfigToolBarStyled
	{
		get
		{
			IRibbonElement parent = owner.Parent2;
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			if (parent is RibbonConfigToolBar && owner.Renderer is C1Ribbon ribbon && RibbonUtilities.IsOffice2010Style(ribbon.VisualStyle) && ribbon.IsFormExpanded)
			{
				return true;
			}
			return false;
		}
	}

	internal bool IsInQat => owner.Parent2 is RibbonQat;

	internal bool IsQatBelowRibbon
	{
		get
		{
			if (owner.Parent2 is RibbonQat { Visible: not false, BelowRibbon: false } && owner.Renderer is C1Ribbon { IsFormExpanded: not false })
			{
				return true;
			}
			return false;
		}
	}

	internal bool IsInGalleryContext
	{
		get
		{
			if (popup is GalleryPopup2)
			{
				return popup.Owner is CustomizeQatItem || popup.Owner is RibbonQatContextMenu;
			}
			return false;
		}
	}

	private bool IsInWindowButtons
	{
		get
		{
			Element parent = base.Parent;
			if (!(parent is FormWindowButtons))
			{
				return parent is MdiWindowButtons;
			}
			return true;
		}
	}

	private void UpdatePressState(MouseEventArgs e)
	{
		// The pending right-click press is cancelled when the pointer leaves the element's bounds.
		// It is also cancelled when the element is not hot, unless it is disabled and sits under a
		// hot ancestor; this keeps disabled items able to show the menu.
		if (ContextPressPending && (!IsHot && (IsEnabled || !RibbonUtilities.HasHotAncestor(this)) || !((XView)base.HostControl).GetBounds(this).Contains(e.Location)))
		{
			ContextPressPending = false;
		}
	}

	internal void BeginPress(MouseEventArgs e)
	{
		ContextPressPending = true;
		UpdatePressState(e);
	}

	/// <summary>
	/// The menu is shown only if the press started and ended on this element. Clearing the flag
	/// first stops a repeated release from showing it twice.
	/// </summary>
	internal void EndPressAndShowMenu(MouseEventArgs e)
	{
		UpdatePressState(e);
		if (!ContextPressPending)
		{
			return;
		}
		ContextPressPending = false;
		if (!(owner.Renderer is C1Ribbon ribbon) || IsInListItem || IsInGalleryContext || IsInWindowButtons || IsInTopOrBottomToolBar)
		{
			return;
		}
		// The application menu button and group buttons get the quick-access menu for their own
		// item or their group. Items that can go into the toolbar get a menu that knows whether
		// they are already in it. All others, or all items when context menus are turned off, go
		// to OnShowContextMenu with screen coordinates.
		if (ribbon.AllowContextMenu)
		{
			if (this is AppMenuButton)
			{
				ribbon.RootElementLazy.KeyTipOverlay.ShowQatMenu(owner, false, true, base.HostControl.PointToScreen(e.Location), base.HostControl);
				return;
			}
			if (this is GroupButtonElement groupButton)
			{
				RibbonGroupElement group = groupButton.ButtonData;
				ribbon.RootElementLazy.KeyTipOverlay.ShowQatMenu(group.Element2, false, false, base.HostControl.PointToScreen(e.Location), base.HostControl);
				return;
			}
			if (CanBeAddedToQat || owner is RibbonQatGroupButton)
			{
				ribbon.RootElementLazy.KeyTipOverlay.ShowQatMenu(owner, IsInQat, false, base.HostControl.PointToScreen(e.Location), null);
				return;
			}
		}
		Point point = base.HostControl.PointToScreen(e.Location);
		OnShowContextMenu(new MouseEventArgs(e.Button, e.Clicks, point.X, point.Y, e.Delta));
	}

	internal virtual void OnShowContextMenu(MouseEventArgs e)
	{
	}

	internal virtual string GetKeyTipText()
	{
		return string.Empty;
	}

	internal virtual string GetFallbackText()
	{
		return string.Empty;
	}

	internal virtual void PropagateStyleRequest(RibbonStyler styler)
	{
		foreach (object child in (ArrayList)base.Children)
		{
			if (child is RibbonElement element)
			{
				element.PropagateStyleRequest(styler);
			}
		}
	}

	internal virtual void PropagateLayoutRequest(RibbonThemeSet themeSet)
	{
		foreach (object child in (ArrayList)base.Children)
		{
			if (child is RibbonElement element)
			{
				element.PropagateLayoutRequest(themeSet);
			}
		}
	}

	internal virtual void OnEnabledChanged(bool enabled)
	{
	}

	internal virtual void OnAttached()
	{
	}

	internal virtual bool IsChildOf(RibbonElement element)
	{
		return false;
	}

	internal virtual void OnDetached()
	{
	}

	internal virtual void RaiseClick()
	{
		InvokeClicked();
	}

	internal virtual void InvokeClicked()
	{
		if (ElementClicked != null)
		{
			ElementClicked(this, EventArgs.Empty);
		}
	}

	internal virtual void OnActivated()
	{
	}

	internal virtual void InvokeHotChanged()
	{
		if (HotChanged != null)
		{
			HotChanged(this, EventArgs.Empty);
		}
	}

	/// <summary>
	/// HotNotified remembers whether the hot change has been announced. Enter is raised once while
	/// the element is hot and under the pointer, and leave is raised once after it stops being hot.
	/// Only items inside menus, combo lists and the application menu register for hover auto-open.
	/// </summary>
	internal virtual void UpdateHotState()
	{
		bool isOver = (trackHot ? RibbonUtilities.IsPointerOverElement(this) : IsHot);
		if (IsHot)
		{
			if (isOver)
			{
				if (!HotNotified)
				{
					HotNotified = true;
					if (trackHot && (IsInDropDownMenu || IsInComboBox || IsInAppMenuList || IsInAppMenuFooter))
					{
						RegisterHoverEntry(this);
					}
					InvokeHotChanged();
					if (trackHot)
					{
						NotifyItemHot();
					}
				}
			}
			else
			{
				HotNotified = false;
			}
		}
		else if (!isOver && HotNotified)
		{
			HotNotified = false;
			if (trackHot)
			{
				RemoveHoverEntry(this);
			}
			InvokeHotChanged();
			if (trackHot)
			{
				NotifyItemCold();
			}
		}
		else if (isOver)
		{
			// The pointer is over the element, but it is not hot yet. The flag is set without
			// raising events so that a later loss of hover still reports a leave.
			HotNotified = true;
		}
	}

	internal virtual Rectangle GetFullBounds(XView view)
	{
		return Rectangle.Empty;
	}

	internal virtual Rectangle GetContentBounds(XView view)
	{
		return Rectangle.Empty;
	}

	internal virtual Font GetDisplayFont()
	{
		return RibbonUtilities.GetFont(owner);
	}

	internal virtual Font GetAlternateFont()
	{
		return RibbonUtilities.GetFont(owner);
	}

	public override bool IsEnabled
	{
		get
		{
			// An item placed in the quick-access toolbar takes its enabled state from the other
			// placements of the same item group. It is enabled if any attached placement outside
			// the toolbar is enabled and sits on an enabled tab. If there are no other placements,
			// the item's own state stands.
			bool isEnabled = base.IsEnabled;
			if (isEnabled && IsInQat)
			{
				RibbonItemGroup group = null;
				RibbonItem ribbonItem = owner as RibbonItem;
				if (ribbonItem != null)
				{
					group = ribbonItem.StateValue;
				}
				if (group != null)
				{
					foreach (RibbonElement item in group.items)
					{
						if (item.Element2.Parent2 != null && !item.IsInQat)
						{
							isEnabled = item.IsEnabled;
							if (isEnabled && item.RibbonTabItem is RibbonTabElement tabElement)
							{
								isEnabled = ((RibbonTab)tabElement.Element2).Enabled;
							}
							if (isEnabled)
							{
								break;
							}
						}
					}
				}
			}
			return isEnabled;
		}
	}

	/// <summary>
	/// With the ribbon flag set, children are tested from last to first so that the topmost drawn
	/// child wins. The point is moved into child coordinates and then restored before this element
	/// is tested against its bounds minus margins.
	/// </summary>
	public override Element HitTest(Point point)
	{
		if (!IsRibbonFlagged())
		{
			return base.HitTest(point);
		}
		if (!base.Visible || !Bounds.Contains(point))
		{
			return null;
		}
		if (base.HasChildren && ShouldHideWhenEmpty())
		{
			point.Offset(-Bounds.X, -Bounds.Y);
			for (int i = ((ArrayList)base.Children).Count - 1; i >= 0; i--)
			{
				if (base.Children[i] is RibbonElement child)
				{
					Element element = child.HitTest(point);
					if (element != null)
					{
						return element;
					}
				}
			}
			point.Offset(Bounds.X, Bounds.Y);
		}
		if (!base.HitTestable)
		{
			return null;
		}
		Rectangle rectangle = base.RenderStyle.MarginsRtl.Deflate(Bounds);
		if (!rectangle.Contains(point))
		{
			return null;
		}
		return this;
	}

	internal void NotifyItemHot()
	{
		(owner as RibbonItem)?.RaiseMouseEnter();
	}

	internal void NotifyItemCold()
	{
		(owner as RibbonItem)?.ContainerRef();
	}

	internal virtual string GetToolTipContent()
	{
		string content = string.Empty;
		if (base.IsVisible)
		{
			if (Element2.Parent2 is RibbonQat)
			{
				content = RibbonUtilities.GetQatKeyTip(Element2);
			}
			else
			{
				content = GetKeyTipText();
				if (content.Length == 0)
				{
					content = RibbonUtilities.GetMnemonicFromText(GetFallbackText());
				}
			}
		}
		return content;
	}

	/// <summary>
	/// Key tip anchor relative to the item bounds, mirrored for right-to-left. For example, a
	/// non-selectable group item at X=100, width 60 and size 20x16 gets x=110 in left-to-right and
	/// x=100+60-20-10=130 in right-to-left. Its y is two thirds down the height.
	/// </summary>
	internal virtual Point ComputeOffset(Size size, Rectangle bounds)
	{
		int x;
		int y;
		bool rightToLeft = IsRibbonRightToLeft;
		if (IsInGroup || IsInToolBar)
		{
			if (IsSelectable)
			{
				x = (bounds.Width - size.Width) / 2 + bounds.X;
				// Selectable items centre the tip on their bottom edge: half the tip's height
				// hangs below, minus one pixel.
				y = bounds.Bottom - size.Height / 2 - 1;
			}
			else
			{
				x = ((!rightToLeft) ? (bounds.X + 10) : (bounds.Right - size.Width - 10));
				y = bounds.Height * 2 / 3 + bounds.Y;
			}
		}
		else if (IsInAppMenuList || IsLargeMenuEntry)
		{
			x = ((!rightToLeft) ? (bounds.X + 12) : (bounds.Right - size.Width - 12));
			y = bounds.Y + bounds.Height / 3;
		}
		else if (IsInDropDownMenu)
		{
			x = ((!rightToLeft) ? (bounds.X + 9) : (bounds.Right - size.Width - 9));
			y = bounds.Y + bounds.Height / 3;
		}
		else if (IsInListItem)
		{
			x = ((!rightToLeft) ? (bounds.X - 9) : (bounds.Right - size.Width + 9));
			y = bounds.Y - bounds.Height / 3;
		}
		else
		{
			x = (bounds.Width - size.Width) / 2 + bounds.X;
			y = bounds.Height * 2 / 3 + bounds.Y;
		}
		return new Point(x, y);
	}

	/// <summary>
	/// Moves focus off a ribbon text box to the host, if the host can be selected. Otherwise it
	/// goes to the next tab-order control in the form that is not a ribbon host or inside one. It
	/// searches backwards next, and falls back to the host. Nothing happens while this element's
	/// popup is shown or a pending focus was taken.
	/// </summary>
	internal void MoveFocusAway(TextBox textBox)
	{
		RibbonHost host = owner.Renderer;
		if (!textBox.Focused || host == null || (popup != null && popup.Visible) || DpiHelper.TakePendingFocus(host))
		{
			return;
		}
		Control hostControl = (Control)host;
		if (host.Selectable)
		{
			hostControl.Focus();
			return;
		}
		Control container = hostControl.FindForm();
		if (container == null)
		{
			container = hostControl.Parent;
		}
		if (container == null)
		{
			return;
		}
		Control next = container.GetNextControl(hostControl, forward: true);
		while (next != null && (next is RibbonHost || next.Parent is RibbonHost))
		{
			next = container.GetNextControl(next, forward: true);
		}
		if (next == null)
		{
			next = container.GetNextControl(hostControl, forward: false);
			while (next != null && (next is RibbonHost || next.Parent is RibbonHost))
			{
				next = container.GetNextControl(next, forward: false);
			}
		}
		if (next == null)
		{
			next = hostControl;
		}
		next.Focus();
	}

	/// <summary>
	/// Takes focus back to the host only when the focused text box belongs to an element outside
	/// this element's subtree. Text boxes inside it keep focus. No action is taken while a popup
	/// blocks dismissal or this element's popup is visible.
	/// </summary>
	internal void FocusHostControl()
	{
		RibbonHost host = owner.Renderer;
		if (host == null || (PopupWindow.ActivePopup != null && PopupWindow.SuppressDismiss) || (popup != null && popup.Visible))
		{
			return;
		}
		IntPtr focus = Win32.GetFocus();
		if (!(focus != IntPtr.Zero) || !(Control.FromHandle(focus) is TextBox textBox))
		{
			return;
		}
		Element element = textBox.Tag as Element;
		if (element != null)
		{
			while (element != null && element != this)
			{
				element = element.Parent;
			}
			if (element == null && !DpiHelper.TakePendingFocus(host))
			{
				((Control)host).Focus();
			}
		}
	}

	/// <summary>
	/// IsFocusPending is true only during the Focus call. Handlers fired by that call can tell the
	/// focus change comes from here.
	/// </summary>
	internal bool TryFocusTextBox(TextBox textBox)
	{
		bool result = false;
		if (textBox.Focused)
		{
			result = true;
		}
		else if (textBox.CanFocus)
		{
			IsFocusPending = true;
			result = textBox.Focus();
			IsFocusPending = false;
		}
		return result;
	}

	/// <summary>
	/// Asks this element to re-render its style or layout, depending on the host mode. It does this
	/// only while the owner is not visible and the ribbon has a root element. The result is true
	/// when the request was accepted and a repaint is needed.
	/// </summary>
	internal bool TryRenderFromOwner(LayoutFlags flags)
	{
		bool result = false;
		if (!owner.IsVisible)
		{
			RibbonHost host = owner.Renderer;
			if (host is C1Ribbon ribbon && ribbon.HasRootElement())
			{
				RibbonUtilities.NotifyLayoutPass(7);
				lock (RibbonUtilities.SyncRoot)
				{
					RibbonUtilities.NotifyStateChange(7);
					result = ((!host.dm) ? AcceptsLayoutRequest(flags, host.ThemeSet) : AcceptsStyleRequest(flags, host.Styler));
				}
				RibbonUtilities.NotifyRenderPass(7);
			}
		}
		return result;
	}

	internal void PollMouseLeft()
	{
		if ((Control.MouseButtons & MouseButtons.Left) == MouseButtons.Left)
		{
			TouchHoverEntry(this);
		}
	}

	/// <summary>
	/// A host in the first mode flag redoes its whole layout. Otherwise the style or layout request
	/// is pushed down this element's subtree under the shared lock, and then a repaint is
	/// requested.
	/// </summary>
	internal void RefreshLayout()
	{
		if (owner.Renderer is RibbonHost host)
		{
			if (host.dj)
			{
				host.InvalidateLayout(true, true);
				return;
			}
			RibbonUtilities.NotifyLayoutPass(8);
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(8);
				if (host.dm)
				{
					PropagateStyleRequest(host.Styler);
				}
				else
				{
					PropagateLayoutRequest(host.ThemeSet);
				}
			}
			RibbonUtilities.NotifyRenderPass(8);
			RequestRepaint();
		}
	}

	internal void RequestRepaint()
	{
		if (base.IsVisible)
		{
			ApplyLayoutChange();
		}
	}

	/// <summary>
	/// Elements inside a popup never trigger a host layout here. On the ribbon, a layout runs only
	/// when the owner sits, directly or through a toggle group and toolbar, in a group or one of
	/// the toolbars.
	/// </summary>
	internal void ApplyLayoutChange()
	{
		IRibbonElement parent = owner.Parent2;
		if (parent == null || popup != null)
		{
			return;
		}
		RibbonHost host = parent.Renderer;
		if (host == null)
		{
			return;
		}
		if (host.dj || HasSeparatorChild)
		{
			host.InvalidateLayout(false, true);
			return;
		}
		if (host is C1Ribbon)
		{
			if (parent is RibbonToggleGroup)
			{
				parent = parent.Parent2;
			}
			if (parent is RibbonToolBar)
			{
				parent = parent.Parent2;
			}
			if (parent is RibbonGroup || parent is RibbonConfigToolBar || parent is RibbonTopToolBar || parent is RibbonBottomToolBar)
			{
				host.InvalidateLayout(false, true);
			}
		}
	}

	/// <summary>
	/// Skips hidden siblings on each side. The result is true when the nearest visible neighbour on
	/// either side is a colour picker element.
	/// </summary>
	internal bool HasVisibleSiblingGroupItem
	{
		get
		{
			if (base.Parent is Element parent)
			{
				ElementList children = parent.Children;
				int previous;
				int next = previous = ((ArrayList)children).IndexOf(this);
				do
				{
					previous--;
				}
				while (previous >= 0 && !children[previous].Visible);
				do
				{
					next++;
				}
				while (next < ((ArrayList)children).Count && !children[next].Visible);
				if ((previous >= 0 && children[previous] is RibbonColorPickerElement) || (next < ((ArrayList)children).Count && children[next] is RibbonColorPickerElement))
				{
					return true;
				}
			}
			return false;
		}
	}

	/// <summary>
	/// Inside a toggle group, visible neighbours in the group count as neighbours. The group's own
	/// position in its parent is then checked, but only for sides still unset. Separators and
	/// hidden items do not count as neighbours. The flags stay false when the item is not found in
	/// its parent.
	/// </summary>
	internal void GetNeighbourFlags(out bool hasPrevious, out bool hasNext)
	{
		IRibbonElement item = owner;
		IRibbonElement parent = owner.Parent2;
		hasPrevious = false;
		hasNext = false;
		if (parent is RibbonToggleGroup)
		{
			ArrayList groupItems = parent.GetItemCollection(ItemCollectionKind.a).l();
			int groupIndex = groupItems.IndexOf(item);
			int i = groupIndex;
			while (--i >= 0 && !((RibbonItem)groupItems[i]).Visible)
			{
			}
			if (i >= 0)
			{
				hasPrevious = true;
			}
			i = groupIndex;
			while (++i < groupItems.Count && !((RibbonItem)groupItems[i]).Visible)
			{
			}
			if (i < groupItems.Count)
			{
				hasNext = true;
			}
			item = parent;
			parent = parent.Parent2;
		}
		ArrayList items = parent.GetItemCollection(ItemCollectionKind.a).l();
		int index = items.IndexOf(item);
		if (index < 0)
		{
			return;
		}
		if (!hasPrevious)
		{
			int i = index;
			while (--i >= 0 && !((RibbonItem)items[i]).Visible)
			{
			}
			if (i >= 0 && !(items[i] is RibbonSeparator))
			{
				hasPrevious = true;
			}
		}
		if (!hasNext)
		{
			int i = index;
			while (++i < items.Count && !((RibbonItem)items[i]).Visible)
			{
			}
			if (i < items.Count && !(items[i] is RibbonSeparator))
			{
				hasNext = true;
			}
		}
	}
}

/*
 * Drives a ribbon combo box. A label and an image sit beside a hover panel that holds a text box,
 * or a read-only text label in list-only mode, plus the drop-down arrow button. Items are read
 * from the drop-down panel and loaded lazily by EnsureItemsLoaded, which fills the enabled-item
 * list and the suggestion source. Keyboard, wheel, typing and click handlers all funnel into
 * SelectItem, which updates the owning combo box model, writes item text through CommitSelection
 * and raises the owner's notifications. Focus events bracket an edit: the text at focus is saved,
 * edits set TextEdited, and EndEdit commits it while OnPopupOpening restores it. Styling runs
 * either from a styler (PropagateStyleRequest) or from a theme set (PropagateLayoutRequest).
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class RibbonComboBoxElement : DropDownElementBase, IFocusableItem
{
	/// <summary>
	/// Created only by CreateMenuLayout, so it is null until the element is laid out as a menu
	/// entry. Each use below is guarded by fj_ or follows a CreateMenuLayout call.
	/// </summary>
	private RowPanel imagePanel;

	/// <summary>
	/// Parent of the text panel and the check button. It is also returned as ElementSelf and by
	/// ActivateDropDown.
	/// </summary>
	private HoverRowPanel hoverPanel;

	/// <summary>
	/// Holds the text box and the text label; SetEditable keeps exactly one of the two visible.
	/// </summary>
	private ClickRowPanel textPanel;

	private ImageElement imageElement;

	private RibbonLabel2 labelElement;

	private RibbonTextBox2 textBoxElement;

	/// <summary>
	/// Shown in place of the text box in list-only mode. SetText writes both so that switching mode
	/// shows the same text.
	/// </summary>
	private RibbonLabel2 textLabel;

	private Element arrowElement;

	private XView tooltipView;

	private HorizontalAlignment textAlignment = HorizontalAlignment.Left;

	private int labelIndent;

	/// <summary>
	/// Baseline text, saved when the text box gets focus and again when an edit is committed.
	/// OnPopupOpening restores it when an edit is abandoned.
	/// </summary>
	private string originalText;

	/// <summary>
	/// Search prefix typed in list-only mode. HandleKeyPress extends or trims it, and
	/// SelectByTypedText stores it only when an item matches.
	/// </summary>
	private string typedText = string.Empty;

	/// <summary>
	/// Number of enabled items that PageUp and PageDown move. It is also the Ctrl+wheel multiplier
	/// and the item count that IsRibbonFlagged measures.
	/// </summary>
	private int pageStep = 8;

	/// <summary>
	/// References into dropDownPanel.ItemElements. Indexes are recomputed with IndexOf on each
	/// request rather than stored.
	/// </summary>
	private RibbonButtonElement selectedItem;

	private RibbonButtonElement hoveredItem;

	/// <summary>
	/// Visible, enabled button items in panel order, rebuilt by RebuildItems. Navigation indexes
	/// this list rather than ItemElements, so disabled and non-button entries are never stepped
	/// onto.
	/// </summary>
	private List<RibbonButtonElement> enabledItems = new List<RibbonButtonElement>();

	/// <summary>
	/// In Append mode a matched item's remaining text is filled in place by TryAutoAppend. In
	/// Suggest mode the Windows suggestion list is attached instead through EnableAutoComplete.
	/// </summary>
	private ComboBoxAutoCompleteMode autoCompleteMode = ComboBoxAutoCompleteMode.Append;

	private AutoCompleteStringCollection autoCompleteSource = new AutoCompleteStringCollection();

	/// <summary>
	/// First and last visible elements of any kind, labels included. They serve as the top and
	/// bottom edges in the height measurements.
	/// </summary>
	private Element firstVisibleElement;

	private Element lastVisibleElement;

	/// <summary>
	/// Set by CreateElementGroup. Most members dereference it without a null check, so that call
	/// must have happened before them.
	/// </summary>
	private RibbonDropDownPanel dropDownPanel;

	internal RibbonComboBoxElement(IRibbonElement element)
		: base(element)
	{
	}

	protected override void CreateChildren()
	{
		base.CreateChildren();
		// Raised before the parts exist, so a new combo starts in editable mode with the text
		// label hidden.
		IsDropDownOpen = true;
		imageElement = new ImageElement();
		labelElement = new RibbonLabel2(null);
		textBoxElement = new RibbonTextBox2(this);
		textLabel = new RibbonLabel2(this);
		arrowElement = new Element();
		hoverPanel = new HoverRowPanel(this);
		textPanel = new ClickRowPanel(this);
		((ArrayList)base.Children).Add(imageElement);
		((ArrayList)base.Children).Add(labelElement);
		((ArrayList)base.Children).Add(hoverPanel);
		((ArrayList)hoverPanel.Children).Add(textPanel);
		((ArrayList)hoverPanel.Children).Add(base.CheckButton);
		((ArrayList)textPanel.Children).Add(textBoxElement);
		((ArrayList)textPanel.Children).Add(textLabel);
		((ArrayList)base.CheckButton.Children).Add(arrowElement);
		imageElement.Visible = false;
		labelElement.Visible = false;
		textLabel.Text = string.Empty;
		// Placeholder width until TextWidth overwrites it.
		textLabel.Width = DpiHelper.ToDevice(80);
		textLabel.Visible = false;
		TextBox textBox = textBoxElement.TextBox;
		textBox.KeyDown += OnTextBoxKeyDown;
		textBox.KeyPress += OnTextBoxKeyPress;
		textBox.KeyUp += OnTextBoxKeyUp;
		textBox.GotFocus += OnTextBoxGotFocus;
		textBox.LostFocus += OnTextBoxLostFocus;
		// Leave and LostFocus share one handler, so a single loss of focus can run it twice. The
		// first run clears HasTextFocus, and EndEdit clears TextEdited, so the second run raises
		// no notifications.
		textBox.Leave += OnTextBoxLostFocus;
		textBox.TextChanged += OnTextBoxTextChanged;
		textBox.MouseWheel += OnTextBoxMouseWheel;
		textBox.MouseDown += OnTextBoxMouseDown;
		textBox.MouseUp += OnTextBoxMouseUp;
		textBox.ParentChanged += OnTextBoxParentChanged;
	}

	/// <summary>
	/// The large image belongs to this element only while HasLargeImage is true. Clearing the flag
	/// after disposal keeps CanMeasure and ApplyItemImage from disposing it again.
	/// </summary>
	internal override void Dispose()
	{
		if (base.HasLargeImage)
		{
			imageElement.Image.Dispose();
			base.HasLargeImage = false;
		}
		base.Dispose();
	}

	internal override bool CanBeAddedToQat => true;

	internal override bool IsFocusPending => base.fj_;

	internal override bool HasDropDownContent()
	{
		return true;
	}

	bool IFocusableItem.Focused => base.Focused;

	RibbonItem IFocusableItem.Element2 => (RibbonItem)Element2;

	internal override void CollectEntries(List<AccessibleChild> entries)
	{
		RibbonUtilities.CollectVisibleInViewport(entries, dropDownPanel.GetElementList(ItemCollectionKind.c));
	}

	protected override AccessibleRole AccessibilityRole => AccessibleRole.ComboBox;

	protected override string AccessibleNameText
	{
		get
		{
			// Uses the label with access-key markers stripped. An empty label falls back to the
			// base name.
			if (Label.Length <= 0)
			{
				return base.AccessibleNameText;
			}
			return DpiHelper.RemoveAccessKeyMarkers(Label);
		}
	}

	protected override string AccessibleValueText
	{
		get
		{
			return ((RibbonComboBox)Element2).Text;
		}
		set
		{
			// A write is accepted only while the combo is editable, enabled, and visible or hidden
			// only by the ribbon; otherwise the value is dropped.
			if (IsDropDownOpen && base.IsEnabled && (base.IsVisible || IsHiddenByRibbon))
			{
				((RibbonComboBox)Element2).Text = value;
			}
		}
	}

	protected override AccessibleStates AccessibilityStates => base.AccessibilityStates & ~AccessibleStates.HasPopup;

	protected override ArrayList AccessibilityChildren
	{
		get
		{
			ArrayList arrayList = new ArrayList();
			// Exposes whichever text element mode makes visible (the text box when editable, the
			// label when list-only), followed by the arrow button.
			if (IsDropDownOpen)
			{
				arrayList.Add(textBoxElement);
			}
			else
			{
				arrayList.Add(textLabel);
			}
			arrayList.Add(base.CheckButton);
			return arrayList;
		}
	}

	protected override string AccessibilityDescription => string.Empty;

	protected override void NotifyAccessibilityChanged()
	{
	}

	internal RibbonDropDownPanel ListState => dropDownPanel;

	internal ElementList ItemElements => dropDownPanel.ItemElements;

	internal ElementList HiddenElements => dropDownPanel.ExtraElements;

	internal List<RibbonButtonElement> Items => enabledItems;

	internal RibbonComboBoxStyle ComboStyle
	{
		get
		{
			// IsDropDownOpen doubles as the editable flag: true reads as DropDown and false as
			// DropDownList. The setter goes through SetEditable so the visible text element is
			// swapped too.
			if (!IsDropDownOpen)
			{
				return RibbonComboBoxStyle.DropDownList;
			}
			return RibbonComboBoxStyle.DropDown;
		}
		set
		{
			SetEditable(!(value == RibbonComboBoxStyle.DropDownList));
		}
	}

	internal ComboBoxAutoCompleteMode AutoCompleteMode
	{
		get
		{
			return autoCompleteMode;
		}
		set
		{
			// Detaches any suggestion list before the mode changes. EnableAutoComplete re-attaches
			// it only when the new mode is Suggest.
			if (autoCompleteMode != value)
			{
				DisableAutoComplete();
				autoCompleteMode = value;
				EnableAutoComplete();
			}
		}
	}

	internal int SelectedIndex
	{
		get
		{
			// Loads and text-syncs items on first use. The result is a position in ItemElements,
			// which includes non-button entries, not in enabledItems. For example, with a header
			// label at 0 and the first button at 1, selecting that button reports 1.
			EnsureItemsLoaded(true);
			if (selectedItem != null)
			{
				return dropDownPanel.ItemElements.IndexOf(selectedItem);
			}
			return -1;
		}
	}

	internal void SetSelectedIndex(int index)
	{
		// Sets the field only, with no highlight, model update, text write or notification. If a
		// non-button element sits at the index, the selection becomes null.
		EnsureItemsLoaded(false);
		if (index < 0)
		{
			selectedItem = null;
			return;
		}
		selectedItem = dropDownPanel.ItemElements[index] as RibbonButtonElement;
	}

	internal RibbonButtonElement SelectedItem
	{
		get
		{
			EnsureItemsLoaded(true);
			return selectedItem;
		}
	}

	internal int HoveredIndex
	{
		get
		{
			EnsureItemsLoaded(true);
			if (hoveredItem != null)
			{
				return dropDownPanel.ItemElements.IndexOf(hoveredItem);
			}
			return -1;
		}
	}

	internal void SetHoveredIndex(int index)
	{
		// Like SetSelectedIndex, this only stores the field: nothing is highlighted, scrolled or
		// reported.
		EnsureItemsLoaded(false);
		if (index < 0)
		{
			hoveredItem = null;
			return;
		}
		hoveredItem = dropDownPanel.ItemElements[index] as RibbonButtonElement;
	}

	internal RibbonButtonElement HoveredItem
	{
		get
		{
			EnsureItemsLoaded(true);
			return hoveredItem;
		}
		set
		{
			// Assigning the current item does nothing. Otherwise the old item is unhighlighted,
			// and the new one is stored and, while the popup is open, scrolled to and highlighted
			// without its header, before the owner is told.
			if (hoveredItem != value)
			{
				if (hoveredItem != null)
				{
					hoveredItem.SetHighlighted(false);
				}
				SetHoveredItem(value, false);
				OwnerComboBox.NotifyHighlightedIndexChanged();
			}
		}
	}

	internal TextBox TextBox => textBoxElement.TextBox;

	internal bool IsReadOnly
	{
		get
		{
			return textBoxElement.ReadOnly;
		}
		set
		{
			textBoxElement.ReadOnly = value;
		}
	}

	internal override string ToolTip
	{
		get
		{
			return base.ToolTip;
		}
		set
		{
			// Assigning the current value returns early.
			if (!(base.ToolTip != value))
			{
				return;
			}
			base.ToolTip = value;
			// The text box is a separate Windows control, so its tip is registered with the
			// hosting view. If the host changed, the old view's registration is removed first.
			// tooltipView remembers the view holding a non-empty tip so it can be cleared later.
			XView xView = base.HostControl as XView;
			if (xView != tooltipView && tooltipView != null)
			{
				if (tooltipView.ShowToolTips)
				{
					tooltipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
				}
				tooltipView = null;
			}
			if (xView != null && xView.ShowToolTips)
			{
				xView.EffectiveTooltip.SetToolTipInt(TextBox, value);
				if (!string.IsNullOrEmpty(value))
				{
					tooltipView = xView;
				}
				else
				{
					tooltipView = null;
				}
			}
		}
	}

	internal RowPanel ImagePanel => imagePanel;

	internal string Label
	{
		get
		{
			return labelElement.Text;
		}
		set
		{
			if (labelElement.Text != value)
			{
				labelElement.Text = value;
				// An empty label hides the label element. The layout refresh is skipped once fj_
				// is set.
				labelElement.Visible = value.Length > 0;
				if (!base.fj_)
				{
					RefreshLayout();
				}
			}
		}
	}

	internal RowPanel ActivateDropDown()
	{
		return hoverPanel;
	}

	internal string Text => TextBox.Text;

	internal HorizontalAlignment TextAlignment
	{
		get
		{
			return textAlignment;
		}
		set
		{
			if (textAlignment != value)
			{
				textAlignment = value;
				RefreshLayout();
			}
		}
	}

	internal int LabelWidth
	{
		get
		{
			// Reads -1 while the label sizes itself (AutoWidth), otherwise its fixed width. The
			// setter compares against this reading.
			if (!labelElement.AutoWidth)
			{
				return labelElement.Width;
			}
			return -1;
		}
		set
		{
			if (LabelWidth != value)
			{
				labelElement.Width = value;
				RequestRepaint();
			}
		}
	}

	internal int LabelIndent
	{
		get
		{
			return labelIndent;
		}
		set
		{
			if (labelIndent != value)
			{
				labelIndent = value;
				RequestRepaint();
			}
		}
	}

	internal int TextWidth
	{
		get
		{
			return textBoxElement.WidthChars;
		}
		set
		{
			// The text box width is counted in characters, while the list-only label receives a
			// device width converted from the same number.
			if (textBoxElement.WidthChars != value)
			{
				textBoxElement.WidthChars = value;
				textLabel.Width = DpiHelper.ToDevice(value);
				RequestRepaint();
			}
		}
	}

	internal string TextBoxTag
	{
		get
		{
			return textBoxElement.CueText;
		}
		set
		{
			textBoxElement.CueText = value;
		}
	}

	internal int PageStep
	{
		get
		{
			return pageStep;
		}
		set
		{
			// No range check is done. A value of 0 makes PageUp and PageDown stay on the current
			// item, and IsRibbonFlagged treats 0 or less as the whole list.
			pageStep = value;
		}
	}

	internal void SetText(string text)
	{
		// InternalTextChange is raised around the text change so OnTextBoxTextChanged ignores it and does not
		// treat the programmatic text as user input.
		base.InternalTextChange = true;
		TextBox.Text = text;
		textLabel.Text = text;
		base.InternalTextChange = false;
	}

	/// <summary>
	/// Central selection path for keyboard moves, typing, auto-append and clicks. A different item
	/// is highlighted (only while the popup is open), stored, and sent to the model as an
	/// ItemElements index (-1 for null). Its text is then written by CommitSelection before
	/// SelectedIndexChanged fires, so handlers see the new text. Re-selecting the same item only
	/// rewrites differing text, or, when committing an edited text, ends the edit.
	/// </summary>
	internal void SelectItem(RibbonButtonElement item, bool commit)
	{
		EnsureItemsLoaded(false);
		// SelectByTypedText raises IsPressed around its call so the typed prefix survives here.
		// Every other caller resets the prefix.
		if (!IsPressed)
		{
			ClearTypedText();
		}
		if (selectedItem != item)
		{
			if (hoveredItem != item && base.IsPopupOpen)
			{
				if (hoveredItem != null)
				{
					hoveredItem.SetHighlighted(false);
				}
				SetHoveredItem(item, true);
				OwnerComboBox.NotifyHighlightedIndexChanged();
			}
			selectedItem = item;
			int index = -1;
			if (item != null)
			{
				index = dropDownPanel.ItemElements.IndexOf(item);
			}
			OwnerComboBox.Model.SetSelectedIndex(index, this);
			SelectionTextApplied = false;
			CommitSelection(commit, true);
			OwnerComboBox.NotifySelectedIndexChanged();
			return;
		}
		// Same item: its text (empty for null) is compared with the box to decide whether anything
		// needs writing.
		string text = ((item == null) ? string.Empty : item.Text);
		if (TextBox.Text != text)
		{
			SelectionTextApplied = false;
			CommitSelection(commit, true);
		}
		else if (commit && TextEdited)
		{
			EndEdit(false);
			MoveFocusAway(TextBox);
		}
	}

	/// <summary>
	/// Loads at most once until ItemsLoaded is cleared, which OnStateChanged does on a visibility
	/// flip. With syncText, the selection is re-derived from the current text without raising
	/// SelectedIndexChanged.
	/// </summary>
	internal void EnsureItemsLoaded(bool syncText)
	{
		if (!base.ItemsLoaded && !base.LoadingItems)
		{
			// LoadingItems guards against re-entry: SyncTextWithSelection raises notifications whose
			// handlers may read SelectedIndex and would otherwise rebuild again in the middle of
			// this call.
			base.LoadingItems = true;
			RebuildItems();
			if (syncText)
			{
				SyncTextWithSelection(false);
			}
			base.LoadingItems = false;
			// The prefix is dropped because the item list it was matched against may have changed.
			ClearTypedText();
		}
	}

	/// <summary>
	/// All derived state (visible bounds, image flag, enabled list, suggestion source) is reset
	/// before the walk, so nothing from an older list remains. Auto-complete is detached first and
	/// re-attached after, so the text box is not bound to the source while it is refilled.
	/// </summary>
	internal void RebuildItems()
	{
		firstVisibleElement = (lastVisibleElement = null);
		base.ItemsHaveImages = false;
		enabledItems.Clear();
		DisableAutoComplete();
		autoCompleteSource.Clear();
		RibbonStyle ribbonStyle = null;
		RibbonHost host = Element2.Renderer;
		// Images are reloaded with the applied style only when a host exists and its dm flag is
		// set. Otherwise the style passed stays null.
		if (host != null && host.dm)
		{
			ribbonStyle = host.Styler.AppliedStyle;
		}

		foreach (Element child in dropDownPanel.ItemElements)
		{
			// Invisible elements are skipped entirely. Visible non-button elements count for the
			// first and last bounds but not for enabledItems. Disabled buttons can still set
			// ItemsHaveImages but are neither selectable nor suggested.
			if(child.Visible)
			{
				if(firstVisibleElement == null)
				{
					firstVisibleElement = child;
				}
				lastVisibleElement = child;
				RibbonButtonElement buttonChild = child as RibbonButtonElement;
				if(buttonChild != null)
				{
					if(host != null)
					{
						buttonChild.ReloadImages(ribbonStyle, SlotKind.Slot3);
					}
					buttonChild.PrepareLayout();
					if(buttonChild.Icon != null)
					{
						base.ItemsHaveImages = true;
					}
					if(buttonChild.Enabled)
					{
						enabledItems.Add(buttonChild);
						autoCompleteSource.Add(buttonChild.Text);
					}
				}

			}
		}

		EnableAutoComplete();
		// With no host, the load is not marked done, so the next EnsureItemsLoaded rebuilds again.
		base.ItemsLoaded = host != null;
	}

	/// <summary>
	/// Returns the popup pixel height from the top of the first visible element down to the bottom
	/// of enabledItems[pageStep - 1]. When pageStep is outside 1..Count-1, it measures to the last
	/// visible element instead. For example, pageStep 8 with 20 enabled items measures through
	/// enabledItems[7], while with 5 items the whole list is measured. Returns 0 when nothing is
	/// visible.
	/// </summary>
	internal int IsRibbonFlagged()
	{
		XView view = base.Popup.View;
		if (firstVisibleElement != null && lastVisibleElement != null)
		{
			int top = view.GetBounds(firstVisibleElement).Top;
			int num = ((pageStep <= 0 || pageStep >= enabledItems.Count) ? view.GetBounds(lastVisibleElement).Bottom : view.GetBounds(enabledItems[pageStep - 1]).Bottom);
			return num - top;
		}
		return 0;
	}

	/// <summary>
	/// Full height of the visible items in the popup view, from the first one's top to the last
	/// one's bottom; 0 when there are none.
	/// </summary>
	internal int HideWithMemory()
	{
		XView view = base.Popup.View;
		if (firstVisibleElement != null && lastVisibleElement != null)
		{
			int top = view.GetBounds(firstVisibleElement).Top;
			return view.GetBounds(lastVisibleElement).Bottom - top;
		}
		return 0;
	}

	/// <summary>
	/// Derives the selection from the text. Any hover is cleared first, then the first enabled item
	/// whose text equals the box text (ignoring case) is hovered, with its header, and selected.
	/// Empty text or no match leaves the model at -1. A hover change is always reported, but a
	/// selection change is reported only when notify is true.
	/// </summary>
	internal void SyncTextWithSelection(bool notify)
	{
		RibbonButtonElement previousSelected = selectedItem;
		RibbonButtonElement previousHovered = hoveredItem;
		if (hoveredItem != null)
		{
			hoveredItem.SetHighlighted(false);
			OwnerComboBox.Model.SetHoveredIndex(-1, this);
			hoveredItem = null;
		}
		string text = Text;
		selectedItem = null;
		if (!string.IsNullOrEmpty(text))
		{
			foreach (RibbonButtonElement item in enabledItems)
			{
				if (string.Compare(item.Text, text, ignoreCase: true) == 0)
				{
					SetHoveredItem(item, true);
					selectedItem = item;
					break;
				}
			}
		}
		int num = -1;
		if (selectedItem != null)
		{
			num = dropDownPanel.ItemElements.IndexOf(selectedItem);
		}
		OwnerComboBox.Model.SetSelectedIndex(num, this);
		if (previousHovered != hoveredItem)
		{
			OwnerComboBox.NotifyHighlightedIndexChanged();
		}
		if (notify && previousSelected != selectedItem)
		{
			OwnerComboBox.NotifySelectedIndexChanged();
		}
	}

	/// <summary>
	/// Steps from the hovered item while the popup is open, otherwise from the selected one. With
	/// neither, or if that item is not in enabledItems (IndexOf gives -1, so 0), the first item is
	/// chosen. At the end it stays on the last item. Each keyboard move stamps LastUpdateTicks with
	/// the UTC time.
	/// </summary>
	internal void SelectNext()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			int num = 0;
			RibbonButtonElement current = (base.IsPopupOpen ? hoveredItem : selectedItem);
			if (current != null)
			{
				int num2 = enabledItems.IndexOf(current) + 1;
				if (num2 < enabledItems.Count)
				{
					num = num2;
				}
				else if (num2 == enabledItems.Count)
				{
					num = enabledItems.Count - 1;
				}
			}
			SelectItem(enabledItems[num], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	/// <summary>
	/// Mirror of SelectNext. From the first item, with no current item, or with one not in the
	/// list, it lands on index 0.
	/// </summary>
	internal void SelectPrevious()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			int num = 0;
			RibbonButtonElement current = (base.IsPopupOpen ? hoveredItem : selectedItem);
			if (current != null)
			{
				int num2 = enabledItems.IndexOf(current) - 1;
				if (num2 >= 0)
				{
					num = num2;
				}
			}
			SelectItem(enabledItems[num], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	internal void SelectFirst()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			SelectItem(enabledItems[0], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	internal void SelectLast()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			SelectItem(enabledItems[enabledItems.Count - 1], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	/// <summary>
	/// Moves pageStep items forward, clamped to the last. For example, at index 15 of 20 with
	/// pageStep 8, 23 is past the end, so it lands on 19.
	/// </summary>
	internal void PageDown()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			int num = 0;
			RibbonButtonElement current = (base.IsPopupOpen ? hoveredItem : selectedItem);
			if (current != null)
			{
				int num2 = enabledItems.IndexOf(current) + pageStep;
				if (num2 < enabledItems.Count)
				{
					num = num2;
				}
				else if (num2 >= enabledItems.Count)
				{
					num = enabledItems.Count - 1;
				}
			}
			SelectItem(enabledItems[num], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	/// <summary>
	/// Moves pageStep items back, clamped at 0. For example, index 5 with pageStep 8 goes to 0.
	/// </summary>
	internal void PageUp()
	{
		EnsureItemsLoaded(true);
		if (!IsReadOnly && enabledItems.Count > 0)
		{
			int num = 0;
			RibbonButtonElement current = (base.IsPopupOpen ? hoveredItem : selectedItem);
			if (current != null)
			{
				int num2 = enabledItems.IndexOf(current) - pageStep;
				if (num2 >= 0)
				{
					num = num2;
				}
			}
			SelectItem(enabledItems[num], false);
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	internal void ClearTypedText()
	{
		typedText = string.Empty;
	}

	/// <summary>
	/// Case-insensitive prefix search over enabledItems. With fromSelected the search starts at the
	/// selected item itself, otherwise at 0. For example, "ap" matches "Apple" but "apples" does
	/// not. An empty prefix or no match returns null.
	/// </summary>
	protected RibbonButtonElement FindItem(string prefix, bool fromSelected)
	{
		if (!string.IsNullOrEmpty(prefix))
		{
			EnsureItemsLoaded(true);
			int num = 0;
			if (fromSelected && selectedItem != null)
			{
				num = enabledItems.IndexOf(selectedItem);
			}
			for (int i = num; i < enabledItems.Count; i++)
			{
				RibbonButtonElement item = enabledItems[i];
				if (string.Compare(item.Text, 0, prefix, 0, prefix.Length, ignoreCase: true) == 0)
				{
					return item;
				}
			}
		}
		return null;
	}

	internal void HandleKeyDown(KeyEventArgs e)
	{
		switch (e.KeyCode)
		{
		// Enter without modifiers writes the selected text if not yet applied, keeping free text
		// because clearIfNone is false. It then ends the edit and raises the click.
		case Keys.Return:
			if (e.Modifiers == Keys.None)
			{
				CommitSelection(true, false);
				InvokeClicked();
				e.Handled = true;
			}
			break;
		// Escape discards the uncommitted edit through OnPopupOpening, which restores the saved
		// text, and closes the popup. Focus then goes back to the enclosing menu when fj_ is set;
		// otherwise the click is raised.
		case Keys.Escape:
			if (e.Modifiers == Keys.None)
			{
				OnPopupOpening();
				base.IsPopupOpen = false;
				if (base.fj_)
				{
					ReturnFocusToMenu();
				}
				else
				{
					InvokeClicked();
				}
				e.Handled = true;
			}
			break;
		case Keys.F4:
			if (e.Modifiers == Keys.None)
			{
				ToggleDropDown();
				e.Handled = true;
			}
			break;
		// Left only closes an open popup of a list-only combo inside a menu and returns focus
		// there. In every other case the key is left unhandled.
		case Keys.Left:
			if (!IsDropDownOpen && base.fj_ && base.IsPopupOpen)
			{
				base.IsPopupOpen = false;
				ReturnFocusToMenu();
				e.Handled = true;
			}
			break;
		case Keys.Up:
		case Keys.Down:
			// Alt+Up or Alt+Down toggles the popup, while a plain arrow moves the selection.
			// Either way the key is consumed.
			if ((e.Modifiers & Keys.Alt) == Keys.Alt)
			{
				ToggleDropDown();
			}
			else if (e.KeyCode == Keys.Up)
			{
				SelectPrevious();
			}
			else
			{
				SelectNext();
			}
			e.Handled = true;
			break;
		case Keys.Prior:
			PageUp();
			e.Handled = true;
			break;
		case Keys.Next:
			PageDown();
			e.Handled = true;
			break;
		// Home and End navigate only in list-only mode. In editable mode they stay unhandled.
		case Keys.Home:
			if (!IsDropDownOpen)
			{
				SelectFirst();
				e.Handled = true;
			}
			break;
		case Keys.End:
			if (!IsDropDownOpen)
			{
				SelectLast();
				e.Handled = true;
			}
			break;
		}
	}

	internal void HandleKeyPress(KeyPressEventArgs e)
	{
		if (e.KeyChar == '\u263B')
		{
			e.Handled = true;
		}
		// Backspace in list-only mode trims the search prefix. An emptied prefix jumps to the
		// first item; otherwise the shorter prefix is searched again, so "ban" becomes a search
		// for "ba".
		if (e.KeyChar == '\b')
		{
			if (!IsReadOnly && !IsDropDownOpen && typedText.Length > 0)
			{
				typedText = typedText.Substring(0, typedText.Length - 1);
				if (typedText.Length == 0)
				{
					SelectFirst();
				}
				else
				{
					SelectByTypedText(typedText);
				}
				e.Handled = true;
			}
		}
		else
		{
			// When read-only, and for control characters other than Backspace, nothing is done
			// here.
			if (IsReadOnly || e.KeyChar < ' ')
			{
				return;
			}
			if (IsDropDownOpen)
			{
				// Removes the selected, auto-appended tail before the typed character is inserted;
				// InternalTextChange keeps this removal from being handled as an edit.
				InternalTextChange = true;
				TextBox.SelectedText = string.Empty;
				InternalTextChange = false;
				// In Append mode, IsPressed tells the following TextChanged to try auto-append
				// instead of treating the change as a plain edit.
				IsPressed = autoCompleteMode == ComboBoxAutoCompleteMode.Append;
			}
			else
			{
				// In list-only mode the character extends the search prefix and is marked handled.
				// If nothing matches, typedText keeps its old value, so the character is dropped
				// from the prefix.
				SelectByTypedText(typedText + e.KeyChar.ToString());
				e.Handled = true;
			}
		}
	}

	internal override string GetFallbackText()
	{
		return Label;
	}

	internal override Element ElementSelf => hoverPanel;

	internal override RibbonPanelBase CreateElementGroup()
	{
		// This panel is the source of every item list the class reads.
		dropDownPanel = new RibbonDropDownPanel(this);
		return dropDownPanel;
	}

	internal override PopupWindow CreatePopupWindow()
	{
		return new TextDropDownPopup(this);
	}

	/// <summary>
	/// Does nothing before CreateChildren has run. While the ribbon is not collapsed the theme
	/// images are refreshed, which repaints only if an image changed; while collapsed it just
	/// invalidates when asked.
	/// </summary>
	internal override void OnEnabledChanged(bool invalidate)
	{
		if (textBoxElement != null)
		{
			if (!IsRibbonCollapsed)
			{
				UpdateThemeImages(invalidate);
			}
			else if (invalidate)
			{
				Invalidate();
			}
		}
	}

	internal override bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler)
	{
		// The label shows unless the layout asks for compact sizing in a group; when hidden, the
		// label text is used as the tooltip, and ToolTipFromLabel marks that tooltip as generated so it is
		// removed again once the label returns.
		bool flag = (flags & LayoutFlags.h) == 0 || GroupSizingMode != 0;
		labelElement.Visible = flag && Label.Length > 0;
		if (flag)
		{
			if (ToolTipFromLabel)
			{
				ToolTip = string.Empty;
				ToolTipFromLabel = false;
			}
		}
		else if (ToolTipFromLabel || ToolTip.Length == 0)
		{
			ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
			ToolTipFromLabel = true;
		}
		Style style = hoverPanel.Style;
		// The indent applies only while the label shows. The panel is marked dirty only when the
		// left margin actually changes, so repeated requests cost nothing.
		Thickness margins = (flag ? new Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0) : Thickness.Empty);
		if (style != null && style.Margins.Left != margins.Left)
		{
			style.Margins = margins;
			hoverPanel.SetDirty();
		}
		return true;
	}

	/// <summary>
	/// Resolves state-dependent colors for named dynamic styles. Each text style takes its normal
	/// or disabled color, the panel and drop-down button take border and background by state, and
	/// the arrow glyph is recolored. Any other name returns false.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle style, Element element)
	{
		var ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		var colorSet = ribbonStyle.ColorSet;
		switch (style.Name)
		{
			case "OuterText":
			case "OuterTextWithHotKey":
				if (IsEnabled)
				{
					style.ForeColor = colorSet[StyleColor.StatusBarText];
				}
				else
				{
					style.ForeColor = colorSet[StyleColor.StatusBarDisabledText];
				}
				return true;
			case "NormalText":
				if (IsEnabled)
				{
					style.ForeColor = colorSet[StyleColor.Text];
				}
				else
				{
					style.ForeColor = colorSet[StyleColor.DisabledText];
				}
				return true;
			case "ConfigText":
				if (IsEnabled)
				{
					style.ForeColor = colorSet[StyleColor.ToolBarText];
				}
				else
				{
					style.ForeColor = colorSet[StyleColor.ToolBarDisabledText];
				}
				return true;
			case "QatText":
				if (IsEnabled)
				{
					style.ForeColor = colorSet[StyleColor.FormItemText];
				}
				else
				{
					style.ForeColor = colorSet[StyleColor.FormItemDisabledText];
				}
				return true;
			case "ComboPanel":
				style.Border = DpiHelper.ToDeviceThickness(1);
				if (!IsEnabled)
				{
					style.BorderBrush = colorSet.GetBrush(StyleColor.BoxDisabledBorder);
					style.BackBrushProvider = colorSet.b(StyleColor.BoxDisabledBackground);
				}
				else if (hoverPanel.IsHot || base.IsPopupOpen || (IsDropDownOpen && base.HasTextFocus && (!base.fj_ || IsHot)))
				{
					// Hot appearance applies when the panel is hot, the popup is open, or the
					// editable box has focus. With fj_ set, focus alone is not enough and the
					// element must also be hot.
					style.BorderBrush = colorSet.GetBrush(StyleColor.BoxHotBorder);
					style.BackBrushProvider = colorSet.b(StyleColor.BoxBackground);
				}
				else
				{
					style.BorderBrush = colorSet.GetBrush(StyleColor.BoxBorder);
					style.BackBrushProvider = colorSet.b(StyleColor.BoxBackground);
				}
				return true;
			case "BoxText":
				if (IsEnabled)
				{
					style.ForeColor = colorSet[StyleColor.BoxText];
					style.BackBrushProvider = colorSet.b(StyleColor.BoxBackground);
				}
				else
				{
					style.ForeColor = colorSet[StyleColor.BoxDisabledText];
					style.BackBrushProvider = colorSet.b(StyleColor.BoxDisabledBackground);
				}
				return true;
			case "ComboDropDown":
				if (IsEnabled)
				{
					// With the popup closed and the button not hot, the drop-down style is left as
					// it was.
					if (base.IsPopupOpen)
					{
						style.Border = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
						style.BorderBrush = colorSet.GetBrush(StyleColor.BoxHotBorder);
						style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Pressed);
					}
					else if (CheckButton.IsHot)
					{
						style.Border = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
						style.BorderBrush = colorSet.GetBrush(StyleColor.BoxHotBorder);
						style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
					}
				}
				return true;
			case "DropDownArrow":
				{
					DynamicStyle obj = style;
					var colorGlyphSet = ribbonStyle.GlyphSet;
					Image backImage;
					if (!base.IsPopupOpen)
					{
						if (IsEnabled)
						{
							if (!CheckButton.IsHot && (!IsDropDownOpen || !base.HasTextFocus))
							{
								backImage = colorGlyphSet.GetColored(StyleGlyph.SmallArrowDown, colorSet[StyleColor.SlateText], false);
							}
							else
							{
								backImage = colorGlyphSet.GetColored(StyleGlyph.SmallArrowDown, colorSet[StyleColor.PaleText], false);
							}
						}
						else
						{
							backImage = colorGlyphSet.GetColored(StyleGlyph.SmallArrowDown, colorSet[StyleColor.GrayText], false);
						}
					}
					else
					{
						backImage = colorGlyphSet.GetColored(StyleGlyph.SmallArrowDown, colorSet[StyleColor.BlackText], false);
					}
					obj.BackImage = backImage;
					return true;
				}
			case "MenuComboBox":
				if (base.IsPopupOpen)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.DropDownPressedItem);
				}
				else if (IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.DropDownHotItem);
				}
				return true;
			default:
				return false;
		}
	}

	/// <summary>
	/// Once measured, this always returns true. Otherwise the small image is reloaded, and true is
	/// returned only when an image appeared or disappeared (XOR of the before and after), for
	/// example an item gaining its first icon.
	/// </summary>
	internal override bool CanMeasure()
	{
		if (IsMeasuredOnce)
		{
			return true;
		}
		Image image = imageElement.Image;
		if (base.HasLargeImage)
		{
			base.HasLargeImage = false;
			image.Dispose();
		}
		imageElement.Image = LoadSmallImage(null, SlotKind.Slot1);
		if ((image != null) ^ (imageElement.Image != null))
		{
			return true;
		}
		return false;
	}

	/// <summary>
	/// Disposes an owned large image before replacing it. The image element is hidden when the slot
	/// yields no image.
	/// </summary>
	private void ApplyItemImage(RibbonStyle ribbonStyle, SlotKind slot = SlotKind.Slot1)
	{
		if (base.HasLargeImage)
		{
			base.HasLargeImage = false;
			imageElement.Image.Dispose();
		}
		Image image = LoadSmallImage(ribbonStyle, slot);
		imageElement.Image = image;
		imageElement.Visible = image != null;
	}

	/// <summary>
	/// Styler path. The shared text and arrow styles are set first. Then one layout is chosen by
	/// the first matching container: top or bottom toolbar, group or toolbar/config,
	/// HasSeparatorChild, QAT, then drop-down menu. Each layout has its own image slot, heights and
	/// label style; any other container returns after the shared part.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler styler)
	{
		RibbonStyle ribbonStyle = styler.AppliedStyle;
		labelElement.UseVisualStyles = false;
		Style style = styler[XComboEditStyles.BoxText];
		// The styler's shared style is cloned before its alignment is changed, so the shared
		// instance is not altered.
		if (textAlignment == HorizontalAlignment.Center)
		{
			style = style.Clone();
			style.HorizontalAlignment = Alignment.Center;
		}
		else if (textAlignment == HorizontalAlignment.Right)
		{
			style = style.Clone();
			style.HorizontalAlignment = Alignment.Far;
		}
		textBoxElement.Style = style;
		textLabel.Style = style;
		textLabel.Height = textLabel.Style.InflateHeight(styler.TextFontHeight);
		textLabel.UseVisualStyles = false;
		arrowElement.Style = styler[XCommonStyles.DropDownArrow];
		arrowElement.Size = arrowElement.Style.Inflate(ribbonStyle.GlyphSet.GetSize(StyleGlyph.SmallArrowDown));
		textPanel.Style = styler[XComboEditStyles.ComboTextPanel];
		base.CheckButton.Width = -1;
		base.CheckButton.Style = styler[XComboEditStyles.ComboDropDown];
		bool inGroup = base.IsInGroup;
		if (IsInTopOrBottomToolBar)
		{
			ApplyItemImage(ribbonStyle, SlotKind.Slot0);
			Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			labelElement.Style = styler[XQatStyles.QatText];
			labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
			base.Style = styler[XComboEditStyles.ComboEdit];
			imageElement.Style = styler[base.IsOverflowing ? XCommonStyles.NormalPaleHighlight : XCommonStyles.NormalHighlight];
			int num = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(num, num);
			hoverPanel.Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			hoverPanel.Style = styler[XComboEditStyles.ComboPanel];
			return;
		}
		if (inGroup || IsInToolBarOrConfig)
		{
			if (IsInConfigToolBar)
			{
				ApplyItemImage(ribbonStyle, SlotKind.Slot0);
				labelElement.Style = styler[XCommonStyles.ConfigText];
			}
			else
			{
				ApplyItemImage(ribbonStyle, SlotKind.Slot1);
				labelElement.Style = styler[XCommonStyles.NormalText];
			}
			Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
			base.Style = styler[XComboEditStyles.ComboEdit];
			imageElement.Style = styler[base.IsOverflowing ? XCommonStyles.ToolBarPaleHighlight : XCommonStyles.ToolBarHighlight];
			int num2 = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(num2, num2);
			hoverPanel.Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
			style = styler[XComboEditStyles.ComboPanel];
			if (inGroup)
			{
				// Cloned in a group because AcceptsStyleRequest then writes this style's margins.
				style = style.Clone();
			}
			hoverPanel.Style = style;
			if (inGroup)
			{
				AcceptsStyleRequest(ResolvedRenderer, styler);
			}
			return;
		}
		if (HasSeparatorChild)
		{
			ApplyItemImage(ribbonStyle, SlotKind.Slot4);
			Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];
			if (Element2.Renderer is C1StatusBar c1StatusBar && c1StatusBar.CompactMode)
			{
				labelElement.Style = styler[XCommonStyles.OuterTextWithHotKey];
			}
			else
			{
				labelElement.Style = styler[XCommonStyles.OuterText];
			}
			labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
			base.Style = styler[XComboEditStyles.ComboEdit];
			imageElement.Style = styler[base.IsOverflowing ? XCommonStyles.NormalPaleHighlight : XCommonStyles.NormalHighlight];
			int num3 = DpiHelper.ToDevice(16);
			imageElement.Size = imageElement.Style.Inflate(num3, num3);
			hoverPanel.Height = ribbonStyle.ConstSet[StyleConst.StatusBarHeight];
			hoverPanel.Style = styler[XComboEditStyles.ComboPanel];
			return;
		}
		if (IsInQat)
		{
			ApplyItemImage(ribbonStyle, SlotKind.Slot0);
			Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			base.Style = styler[XComboEditStyles.ComboEdit];
			hoverPanel.Height = ribbonStyle.ConstSet[StyleConst.QatItemHeight];
			hoverPanel.Style = styler[XComboEditStyles.ComboPanel];
			imageElement.Visible = false;
			labelElement.Visible = false;
			// Image and label are hidden in the QAT. The label text becomes the tooltip unless a
			// tooltip that was not generated from the label is already set.
			if (ToolTipFromLabel || ToolTip.Length == 0)
			{
				ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
				ToolTipFromLabel = true;
			}
			return;
		}
		if (!IsInDropDownMenu)
		{
			return;
		}
		// The menu layout is built once, before imagePanel is used below.
		if (!base.fj_)
		{
			CreateMenuLayout();
		}
		ApplyItemImage(ribbonStyle, SlotKind.Slot3);
		Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
		base.Style = styler[XComboEditStyles.MenuComboBox];
		labelElement.Style = styler[XCommonStyles.NormalText];
		labelElement.Height = labelElement.Style.InflateHeight(styler.TextFontHeight);
		if (IsLargeMenuEntry)
		{
			imagePanel.Visible = false;
			Style style2 = labelElement.Style.Clone();
			style2.Margins = DpiHelper.ToDeviceThicknessSides(6, 1, 0, 0);
			labelElement.Style = style2;
		}
		else
		{
			imagePanel.Visible = true;
			imagePanel.Style = styler[XMenuStyles.MenuImageCell];
			int num4 = DpiHelper.ToDevice(16);
			imagePanel.Size = imagePanel.Style.Inflate(num4, num4);
			imageElement.Style = styler[base.IsOverflowing ? XCommonStyles.NormalPaleHighlight : XCommonStyles.NormalHighlight];
			imageElement.Size = imageElement.Style.Inflate(num4, num4);
		}
		// Cloned so the margin derived from this element's labelIndent does not leak into the
		// shared style.
		style = styler[XComboEditStyles.ComboPanel].Clone();
		Thickness thickness = new Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0);
		if (style.Margins.Left != thickness.Left)
		{
			style.Margins = thickness;
			hoverPanel.SetDirty();
		}
		hoverPanel.Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
		hoverPanel.Style = style;
	}

	internal override bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet theme)
	{
		// Same rule as AcceptsStyleRequest, applied on the theme path: label and indent show
		// unless flag h is set while GroupSizingMode is zero.
		bool flag = (flags & LayoutFlags.h) == 0 || GroupSizingMode != 0;
		labelElement.Visible = flag && Label.Length > 0;
		if (flag)
		{
			if (ToolTipFromLabel)
			{
				ToolTip = string.Empty;
				ToolTipFromLabel = false;
			}
		}
		else if (ToolTipFromLabel || ToolTip.Length == 0)
		{
			ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
			ToolTipFromLabel = true;
		}
		Style style = hoverPanel.Style;
		Thickness margins = (flag ? new Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0) : Thickness.Empty);
		if (style != null && style.Margins.Left != margins.Left)
		{
			style.Margins = margins;
			hoverPanel.SetDirty();
		}
		return true;
	}

	/// <summary>
	/// Theme path. Sizes are reset to automatic (-1) and every part is restyled from the theme.
	/// Arrow images are picked by HasSeparatorChild, the outer style by container, and the text
	/// alignment is applied to all states. It ends with OnEnabledChanged(false), so hot or normal
	/// back images match the current state without a repaint.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet theme)
	{
		Height = -1;
		imageElement.Width = -1;
		imageElement.Height = -1;
		ApplyItemImage(null, SlotKind.Slot1);
		imageElement.Style = theme[base.IsOverflowing ? RibbonStyles.NormalPaleHighlight : RibbonStyles.NormalHighlight];
		labelElement.InsetEnabled = false;
		labelElement.UseVisualStyles = false;
		textLabel.UseVisualStyles = false;
		labelElement.Height = DpiHelper.ToDevice(20);
		labelElement.Style = RibbonUtilities.SelectContentStyle(theme, this).Clone();
		textLabel.Height = DpiHelper.ToDevice(20);
		// The theme is read with a normal state so the label matches the text box, and FontPadding
		// is set below only once the style is resolved.
		textLabel.Style = GetNormalStyle(theme[ComboTextStyles.ComboText]);
		if (IsStyleResolved)
		{
			labelElement.Style.FontPadding = true;
			textLabel.Style.FontPadding = true;
		}
		hoverPanel.Style = theme[ComboTextStyles.ComboBoxOuterPanel].Clone();
		textBoxElement.Style = GetDisabledStyle(theme[ComboTextStyles.TextBoxInner]);
		arrowElement.Style = theme[ComboTextStyles.DropDownArrow];
		arrowElement.Size = DpiHelper.ScaleSize(RibbonSizes.ComboArrowSize);
		// Cloned because its back images are replaced below depending on the layout.
		Style style = theme[ComboTextStyles.DropDownButton].Clone();
		base.CheckButton.Style = style;
		base.CheckButton.Width = DpiHelper.ToDevice(14);
		if (HasSeparatorChild)
		{
			hoverPanel.Height = DpiHelper.ToDevice(20);
			textPanel.Style = theme[ComboTextStyles.ComboBoxInnerPanelQS].Clone();
			style.BackImage = theme.ComboBoxArrow;
			style.Hot.BackImage = theme.ComboBoxArrowHot;
			style.Pressed.BackImage = theme.ComboBoxArrowPressed;
			style.Disabled.BackImage = theme.ComboBoxArrowDisabled;
		}
		else
		{
			if (IsInCustomizableArea)
			{
				hoverPanel.Height = DpiHelper.ToDevice(22);
				if (IsTopToolBarVisible)
				{
					labelElement.Style.ForeBrush = theme[RibbonStyles.ButtonInner].ForeBrush;
					labelElement.UseVisualStyles = true;
					labelElement.InsetEnabled = true;
					textLabel.UseVisualStyles = true;
				}
				else if (IsConfigToolBarStyled)
				{
					labelElement.UseVisualStyles = true;
					textLabel.UseVisualStyles = true;
				}
				else if (IsQatBelowRibbon)
				{
					textLabel.UseVisualStyles = true;
				}
			}
			else
			{
				hoverPanel.Height = DpiHelper.ToDevice(24);
			}
			textPanel.Style = theme[ComboTextStyles.ComboBoxInnerPanel].Clone();
			style.BackImage = theme.ComboBoxDropDown;
			style.Hot.BackImage = theme.ComboBoxDropDownHot;
			style.Pressed.BackImage = theme.ComboBoxDropDownPressed;
			style.Disabled.BackImage = theme.ComboBoxDropDownDisabled;
		}
		if (IsInGroup)
		{
			base.Style = GetNormalStyle(theme[ComboTextStyles.ComboEditBox]);
			AcceptsLayoutRequest(ResolvedRenderer, theme);
		}
		else if (IsInDropDownMenu || IsInAppMenuList)
		{
			if (!base.fj_)
			{
				CreateMenuLayout();
			}
			base.Style = GetSelectedStyle(theme[ComboTextStyles.MenuComboBox]);
			hoverPanel.Style.Margins = new Thickness(DpiHelper.ToDevice(labelIndent), 0, 0, 0);
			if (IsLargeMenuEntry || IsInAppMenuList)
			{
				imagePanel.Visible = false;
				labelElement.Style.Margins = DpiHelper.ToDeviceThicknessSides(6, 0, 0, 0);
			}
			else
			{
				imagePanel.Visible = true;
				style = theme[ComboTextStyles.MenuImageCell];
				imagePanel.Size = style.BackImage.Size;
				imagePanel.Style = style;
			}
		}
		else
		{
			style = null;
			if (HasSeparatorChild)
			{
				style = GetHotStyle(theme[ComboTextStyles.ComboEditBoxOuter]);
			}
			else if (IsInToolBar)
			{
				if (HasToolBarBorders)
				{
					style = theme[ComboTextStyles.ComboEditBox];
				}
				else
				{
					// A toolbar without borders joins the box to its neighbours, choosing the
					// center, right end, left end or standalone style.
					GetNeighbourFlags(out var hasPrevious, out var hasNext);
					if (hasPrevious)
					{
						if (hasNext)
						{
							style = theme[ToolBarStyles.ItemCenter];
						}
						else
						{
							style = theme[ToolBarStyles.ItemRight];
						}
					}
					else if (hasNext)
					{
						style = theme[ToolBarStyles.ItemLeft];
					}
					else
					{
						style = theme[ToolBarStyles.Item];
					}
				}
				style = GetNormalStyle(style);
			}
			else if (IsInCustomizableArea)
			{
				textBoxElement.IsHighlighted = true;
				if (IsInQat)
				{
					imageElement.Visible = false;
					labelElement.Visible = false;
					if (ToolTipFromLabel || ToolTip.Length == 0)
					{
						ToolTip = DpiHelper.RemoveAccessKeyMarkers(Label);
						ToolTipFromLabel = true;
					}
				}
				style = GetHotStyle(theme[ComboTextStyles.ComboEditBoxOuter]);
			}
			if (style != null)
			{
				// A small scaled left padding separates the box from a visible image or label. The
				// disabled padding copies it so the box does not shift when disabled.
				if (imageElement.Visible || labelElement.Visible)
				{
					style.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
				}
				else
				{
					style.Padding = DpiHelper.ToDeviceThickness(0);
				}
				style.Disabled.Padding = style.Padding;
				base.Style = style;
			}
		}
		// The text box style is changed in place for the normal, hot and disabled states, and the
		// label gets the same alignment, so text stays aligned in each state.
		style = textBoxElement.Style;
		if (textAlignment == HorizontalAlignment.Center)
		{
			style.HorizontalAlignment = Alignment.Center;
			style.Hot.HorizontalAlignment = Alignment.Center;
			style.Disabled.HorizontalAlignment = Alignment.Center;
			textLabel.Style.HorizontalAlignment = Alignment.Center;
		}
		else if (textAlignment == HorizontalAlignment.Right)
		{
			style.HorizontalAlignment = Alignment.Far;
			style.Hot.HorizontalAlignment = Alignment.Far;
			style.Disabled.HorizontalAlignment = Alignment.Far;
			textLabel.Style.HorizontalAlignment = Alignment.Far;
		}
		else
		{
			style.HorizontalAlignment = Alignment.Near;
			style.Hot.HorizontalAlignment = Alignment.Near;
			style.Disabled.HorizontalAlignment = Alignment.Near;
			textLabel.Style.HorizontalAlignment = Alignment.Near;
		}
		OnEnabledChanged(false);
	}

	/// <summary>
	/// Switches the text-area image, the text brush and the arrow image between hot and normal
	/// theme images. Each branch first checks the current back image, so nothing is written and
	/// nothing repaints when the state is unchanged. It does nothing without a host, any of the
	/// three styles, or a text box back brush.
	/// </summary>
	private void UpdateThemeImages(bool invalidate)
	{
		Style backStyle = textPanel.Style;
		Style style = textBoxElement.Style;
		Style style2 = base.CheckButton.Style;
		RibbonHost host = Element2.Renderer;
		if (host != null && backStyle != null && style != null && style2 != null && style.BackBrushProvider != null)
		{
			RibbonThemeSet theme = host.ThemeSet;
			bool flag = false;
			if (hoverPanel.IsHot || base.IsPopupOpen || (IsDropDownOpen && base.HasTextFocus && (!base.fj_ || base.IsHot)))
			{
				if (HasSeparatorChild)
				{
					if (backStyle.BackImage != theme.TextAreaOuterActive)
					{
						backStyle.BackImage = theme.TextAreaOuterActive;
						style.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextAreaHot);
						if (IsDropDownOpen)
						{
							style2.BackImage = theme.ComboBoxArrowEditorHot;
						}
						else
						{
							style2.BackImage = theme.ComboBoxArrowHot;
						}
						flag = true;
					}
				}
				else if (backStyle.BackImage != theme.StyleSpacing)
				{
					backStyle.BackImage = theme.StyleSpacing;
					style.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextAreaHot);
					if (IsDropDownOpen)
					{
						style2.BackImage = theme.ComboBoxDropDownEditorHot;
					}
					else
					{
						style2.BackImage = theme.ComboBoxDropDownHot;
					}
					flag = true;
				}
			}
			else if (HasSeparatorChild)
			{
				if (backStyle.BackImage != theme.TextAreaOuterNormal)
				{
					backStyle.BackImage = theme.TextAreaOuterNormal;
					style.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextArea);
					style2.BackImage = theme.ComboBoxArrow;
					flag = true;
				}
			}
			else if (backStyle.BackImage != theme.TextAreaNormal)
			{
				backStyle.BackImage = theme.TextAreaNormal;
				style.BackBrush = theme.GetTextBrush(ThemeTextBrush.TextArea);
				style2.BackImage = theme.ComboBoxDropDown;
				flag = true;
			}
			// With fj_ set, the row background follows the popup. When open it takes the hot back
			// image, and the image cell is cloned without a background; when closed the image is
			// cleared and the shared cell style is restored.
			if (base.fj_ && base.Style != null)
			{
				if (base.IsPopupOpen)
				{
					base.Style.BackImage = base.Style.Hot.BackImage;
					imagePanel.Style = theme[ComboTextStyles.MenuImageCell].Clone();
					imagePanel.Style.BackImage = null;
				}
				else
				{
					base.Style.BackImage = null;
					imagePanel.Style = theme[ComboTextStyles.MenuImageCell];
				}
			}
			if (flag && invalidate)
			{
				Invalidate();
			}
		}
	}

	public override void OnMouseDown(MouseEventArgs e)
	{
		// Only when fj_ is set does a left press act here, followed by a theme refresh unless the
		// ribbon is collapsed.
		if (base.fj_ && e.Button == MouseButtons.Left)
		{
			OnDetached();
			if (!IsRibbonCollapsed)
			{
				OnEnabledChanged(true);
			}
		}
	}

	/// <summary>
	/// When editable, the text is focused and selected, and SelectAllOnMouseUp is cleared so the
	/// following mouse-up does not select again. In list-only mode the popup is toggled. When
	/// disabled nothing happens.
	/// </summary>
	internal override void OnDetached()
	{
		if (IsEnabled)
		{
			if (IsDropDownOpen)
			{
				textBoxElement.FocusAndSelectAll();
				SelectAllOnMouseUp = false;
			}
			else
			{
				TogglePopup();
			}
		}
	}

	/// <summary>
	/// Switching mode swaps the visible text element and drops any typed prefix. Setting the
	/// current mode does nothing.
	/// </summary>
	private void SetEditable(bool editable)
	{
		if (IsDropDownOpen != editable)
		{
			IsDropDownOpen = editable;
			textBoxElement.Visible = editable;
			textLabel.Visible = !editable;
			ClearTypedText();
		}
	}

	internal override Rectangle GetFullBounds(XView view)
	{
		if (!labelElement.Visible)
		{
			return Rectangle.Empty;
		}
		return view.GetBounds(labelElement);
	}

	internal override Rectangle GetContentBounds(XView view)
	{
		if (!IsDropDownOpen)
		{
			return Rectangle.Empty;
		}
		return view.GetBounds(textBoxElement);
	}

	internal override Element GetOwnerElement()
	{
		// Font combo boxes get null here, and every other combo gets the arrow element.
		if (!(Element2 is RibbonFontComboBox))
		{
			return arrowElement;
		}
		return null;
	}

	protected override void OnStateChanged(ElementFlags oldFlags)
	{
		base.OnStateChanged(oldFlags);
		// A visibility flip forces a rebuild on next access. A hot-state flip updates hover
		// visuals and, with fj_ set, the image cell.
		if (base.Visible ^ ((oldFlags & ElementFlags.Visible) == ElementFlags.Visible))
		{
			base.ItemsLoaded = false;
		}
		if (IsHot ^ ((oldFlags & ElementFlags.IsHot) == ElementFlags.IsHot))
		{
			UpdateHotState();
			if (base.fj_)
			{
				imagePanel.IsHot = IsHot;
			}
		}
	}

	internal override void RaiseClick()
	{
		OnDetached();
	}

	internal override void OnItemClicked(Element element)
	{
		// Clicks on disabled or non-button entries are ignored; a valid one is selected and
		// committed.
		if (element is RibbonButtonElement item && enabledItems.IndexOf(item) >= 0)
		{
			SelectItem(item, true);
		}
	}

	internal override void OnPopupOpening()
	{
		// TextEdited means the text was edited since the last commit. Escape or closing restores the text
		// saved at focus and reports the change as canceled; SelectionTextApplied is set so no later commit
		// rewrites the text.
		if (TextEdited)
		{
			if (TextBox.Text != originalText)
			{
				SetText(originalText);
				OwnerComboBox.NotifyTextChanged();
				SyncTextWithSelection(true);
			}
			TextEdited = false;
			SelectionTextApplied = true;
			OwnerComboBox.NotifyChangeCanceled();
		}
		// Focus leaves the text box and the typed prefix is cleared even when nothing was edited.
		MoveFocusAway(TextBox);
		ClearTypedText();
	}

	/// <summary>
	/// Items load after the base shows the popup, without a text sync. Mouse opening selects all
	/// text, while keyboard opening through ToggleDropDown leaves the selection alone.
	/// </summary>
	internal override void ShowPopup()
	{
		base.ShowPopup();
		EnsureItemsLoaded(false);
		if (!OpeningFromKeyboard && !IsReadOnly)
		{
			textBoxElement.SelectAllText();
		}
	}

	internal override void HideTooltips()
	{
		base.HideTooltips();
		// The suggestion list is suspended here, and OnPopupClosed resumes it. A list-only combo
		// also refreshes its theme images.
		SuspendAutoComplete();
		if (!IsDropDownOpen)
		{
			OnEnabledChanged(true);
		}
	}

	internal override void OnPopupClosed()
	{
		base.OnPopupClosed();
		ResumeAutoComplete();
		OnEnabledChanged(true);
	}

	internal override Control GetFocusControl()
	{
		// Only editable mode has a focusable control.
		if (IsDropDownOpen)
		{
			return TextBox;
		}
		return null;
	}

	/// <summary>
	/// Reacts to user edits only, because SetText's InternalTextChange stops this handler from
	/// re-entering when SelectItem writes text. When a keypress set IsPressed in Append mode,
	/// auto-append is tried first; a match has already notified through SelectItem, so the plain
	/// path is skipped. Otherwise the owner hears the change and the selection is re-derived from
	/// the text. Either way the text counts as edited.
	/// </summary>
	private void OnTextBoxTextChanged(object sender, EventArgs e)
	{
		if (!InternalTextChange)
		{
			bool flag = false;
			if (IsPressed)
			{
				IsPressed = false;
				flag = TryAutoAppend();
			}
			if (!flag)
			{
				OwnerComboBox.NotifyTextChanged();
				SyncTextWithSelection(true);
				SelectionTextApplied = false;
			}
			TextEdited = true;
		}
	}

	private void OnTextBoxGotFocus(object sender, EventArgs e)
	{
		// InGotFocus blocks re-entry; focus that arrives while a popup is requested, while the text box
		// is detached, or during popup chaining is ignored and does not start a new edit.
		if (InGotFocus || base.IsPopupRequested || TextBox.Parent == null || (base.Popup != null && base.Popup.ChainVisited))
		{
			return;
		}
		InGotFocus = true;
		base.HasTextFocus = true;
		ClearTypedText();
		// Saved as the baseline that OnPopupOpening restores.
		originalText = Text;
		OnEnabledChanged(true);
		OwnerComboBox.NotifyGotFocus();
		EnsureItemsLoaded(true);
		// With the popup open nothing is selected. Keyboard focus selects all immediately. A click
		// inside defers select-all to the mouse handlers through SelectAllOnMouseUp.
		if (base.IsPopupOpen)
		{
			SelectAllOnMouseUp = false;
		}
		else if (!DpiHelper.IsMouseDownInside(TextBox))
		{
			TextBox.SelectAll();
		}
		else
		{
			SelectAllOnMouseUp = true;
		}
		InGotFocus = false;
	}

	private void OnTextBoxLostFocus(object sender, EventArgs e)
	{
		if (!InGotFocus)
		{
			// When focus moves into the requested or chained popup, the edit stays open: only the
			// focus flag and notification change, without a repaint.
			if (base.IsPopupRequested || (base.Popup != null && base.Popup.ChainVisited))
			{
				if (base.HasTextFocus)
				{
					base.HasTextFocus = false;
					OnEnabledChanged(false);
					OwnerComboBox.NotifyLostFocus();
				}
			}
			else
			{
				// Any other loss ends the edit. When Element.ThreadHasFocus reports true,
				// keepFocus leaves the popup open and nothing is committed. The caret selection is
				// collapsed afterwards.
				EndEdit(Element.ThreadHasFocus(TextBox.Handle));
				TextBox.Select(0, 0);
				if (base.HasTextFocus)
				{
					base.HasTextFocus = false;
					OnEnabledChanged(true);
					OwnerComboBox.NotifyLostFocus();
				}
			}
		}
	}

	private void OnTextBoxKeyDown(object sender, KeyEventArgs e)
	{
		OwnerComboBox.NotifyKeyDown(e);
		if (!e.Handled)
		{
			// Delete with an empty selection before the end first selects the one character after
			// the caret, so the deletion removes a selection.
			if (IsDropDownOpen && e.KeyData == Keys.Delete)
			{
				TextBox textBox = TextBox;
				if (textBox.SelectionLength == 0 && textBox.SelectionStart < textBox.Text.Length)
				{
					textBox.Select(textBox.SelectionStart, 1);
				}
			}
			HandleKeyDown(e);
		}
	}

	private void OnTextBoxKeyPress(object sender, KeyPressEventArgs e)
	{
		OwnerComboBox.NotifyKeyPress(e);
		if (!e.Handled)
		{
			HandleKeyPress(e);
			int keyChar = e.KeyChar;
			// Enter (13) and Escape (27) are marked handled after HandleKeyPress, so the text box
			// does not process them.
			if (keyChar == 13 || keyChar == 27)
			{
				e.Handled = true;
			}
		}
	}

	private void OnTextBoxKeyUp(object sender, KeyEventArgs e)
	{
		OwnerComboBox.NotifyKeyUp(e);
	}

	/// <summary>
	/// Scrolls the open popup by a fixed 20 pixels whatever the size of Delta, with the sign taken
	/// from Delta. Ctrl multiplies the step by pageStep, so 20 × 8 = 160.
	/// </summary>
	private void OnTextBoxMouseWheel(object sender, MouseEventArgs e)
	{
		TextDropDownPopup popup = (TextDropDownPopup)base.Popup;
		if (popup != null && popup.Visible && enabledItems.Count > 0)
		{
			int num = ((e.Delta < 0) ? (-20) : 20);
			if ((Control.ModifierKeys & Keys.Control) == Keys.Control)
			{
				num *= pageStep;
			}
			dropDownPanel.ScrollablePanel.ScrollPosition = new Point(0, dropDownPanel.ScrollablePanel.ScrollPosition.Y + num);
		}
	}

	private void OnTextBoxMouseDown(object sender, MouseEventArgs e)
	{
		if (e.Button == MouseButtons.Left && base.SelectAllOnMouseUp)
		{
			textBoxElement.SelectAllText();
		}
	}

	private void OnTextBoxMouseUp(object sender, MouseEventArgs e)
	{
		if (e.Button == MouseButtons.Left && base.SelectAllOnMouseUp)
		{
			SelectAllOnMouseUp = false;
			textBoxElement.SelectAllText();
		}
	}

	/// <summary>
	/// After the text box moves, its tooltip is unregistered from the previous view and registered
	/// with the current host view. Auto-complete is recomputed because attaching it requires a
	/// parent.
	/// </summary>
	private void OnTextBoxParentChanged(object sender, EventArgs e)
	{
		if (ToolTip.Length != 0)
		{
			if (tooltipView != null)
			{
				if (tooltipView.ShowToolTips)
				{
					tooltipView.EffectiveTooltip.SetToolTipInt(TextBox, null);
				}
				tooltipView = null;
			}
			XView xView = base.HostControl as XView;
			if (xView != null && xView.ShowToolTips)
			{
				xView.EffectiveTooltip.SetToolTipInt(TextBox, ToolTip);
				tooltipView = xView;
			}
		}
		UpdateAutoComplete();
	}

	private RibbonComboBox OwnerComboBox => (RibbonComboBox)Element2;

	private void UpdateAutoComplete()
	{
		TextBox textBox = textBoxElement.TextBox;
		// The suggestion list is attached only when suggest mode is enabled, it is not suspended
		// while the popup is shown, and the text box has a parent; AutoCompleteApplied records what was applied so
		// the TextBox properties are written only on a change.
		bool flag = AutoCompleteEnabled && !AutoCompleteSuspended && textBox.Parent != null;
		if (flag != AutoCompleteApplied)
		{
			if (flag)
			{
				AutoCompleteApplied = true;
				textBox.AutoCompleteCustomSource = autoCompleteSource;
				textBox.AutoCompleteSource = AutoCompleteSource.CustomSource;
				textBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest;
			}
			else
			{
				AutoCompleteApplied = false;
				textBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None;
				textBox.AutoCompleteSource = AutoCompleteSource.None;
				textBox.AutoCompleteCustomSource = null;
			}
		}
	}

	private void SuspendAutoComplete()
	{
		if (!AutoCompleteSuspended)
		{
			AutoCompleteSuspended = true;
			UpdateAutoComplete();
		}
	}

	private void ResumeAutoComplete()
	{
		if (AutoCompleteSuspended)
		{
			AutoCompleteSuspended = false;
			UpdateAutoComplete();
		}
	}

	/// <summary>
	/// Only Suggest mode attaches the Windows suggestion list; Append is handled by TryAutoAppend
	/// instead.
	/// </summary>
	private void EnableAutoComplete()
	{
		if (!AutoCompleteEnabled && autoCompleteMode == ComboBoxAutoCompleteMode.Suggest)
		{
			AutoCompleteEnabled = true;
			UpdateAutoComplete();
		}
	}

	private void DisableAutoComplete()
	{
		if (AutoCompleteEnabled)
		{
			AutoCompleteEnabled = false;
			UpdateAutoComplete();
		}
	}

	/// <summary>
	/// Looks for an item starting with the typed text, first from the selected item onward, then
	/// from the top. Selecting it writes the full item text, and the appended tail is selected so
	/// the next keystroke replaces it. For example, "ap" with "Apple" listed gives "Apple" with
	/// "ple" selected (start 2, length 3). This overrides the select-all done inside SelectItem.
	/// </summary>
	private bool TryAutoAppend()
	{
		string text = TextBox.Text;
		RibbonButtonElement item = FindItem(text, true);
		if (item == null)
		{
			item = FindItem(text, false);
		}
		if (item != null)
		{
			int length = text.Length;
			SelectItem(item, false);
			TextBox.Select(length, Text.Length - length);
			return true;
		}
		return false;
	}

	/// <summary>
	/// Only a prefix that matches is stored. IsPressed around SelectItem keeps typedText from being
	/// cleared there.
	/// </summary>
	private void SelectByTypedText(string text)
	{
		RibbonButtonElement item = FindItem(text, false);
		if (item != null)
		{
			typedText = text;
			IsPressed = true;
			SelectItem(item, false);
			IsPressed = false;
			dropDownPanel.LastUpdateTicks = DateTime.UtcNow.Ticks;
		}
	}

	private void ToggleDropDown()
	{
		if (!base.IsPopupOpen)
		{
			// OpeningFromKeyboard is raised while opening from the keyboard so ShowPopup leaves the current text
			// selection as it is.
			OpeningFromKeyboard = true;
			base.IsPopupOpen = true;
			OpeningFromKeyboard = false;
		}
		else
		{
			// Closing hands focus back to the menu only when fj_ is set.
			base.IsPopupOpen = false;
			ReturnFocusToMenu();
		}
	}

	/// <summary>
	/// The model is always updated, but scrolling and highlighting happen only while the popup is
	/// open. With includeHeader, the nearest visible element above the item is added to the scroll
	/// rectangle if it is a MenuLabelElement, so a header scrolls into view with its first item.
	/// Any other visible element stops the search.
	/// </summary>
	private void SetHoveredItem(RibbonButtonElement item, bool includeHeader)
	{
		hoveredItem = item;
		int num = -1;
		if (item != null)
		{
			num = dropDownPanel.ItemElements.IndexOf(item);
		}
		OwnerComboBox.Model.SetHoveredIndex(num, this);
		if (item != null && base.IsPopupOpen)
		{
			Rectangle rectangle = item.GetBounds(dropDownPanel.ScrollablePanel);
			if (includeHeader)
			{
				while (num > 0)
				{
					num--;
					Element element = dropDownPanel.ItemElements[num];
					if (element.Visible)
					{
						if (!(element is MenuLabelElement))
						{
							break;
						}
						rectangle = Rectangle.Union(rectangle, element.GetBounds(dropDownPanel.ScrollablePanel));
						break;
					}
				}
			}
			dropDownPanel.ScrollablePanel.ScrollIntoView(rectangle);
			hoveredItem.SetHighlighted(true);
		}
	}

	/// <summary>
	/// Rebuilds the children as imagePanel, label, hoverPanel, with the image moved into
	/// imagePanel. It then sets fj_, so callers that check it do not build the layout again.
	/// </summary>
	private void CreateMenuLayout()
	{
		imagePanel = new RowPanel();
		((ArrayList)base.Children).Clear();
		((ArrayList)base.Children).Add(imagePanel);
		((ArrayList)base.Children).Add(labelElement);
		((ArrayList)base.Children).Add(hoverPanel);
		((ArrayList)imagePanel.Children).Add(imageElement);
		base.fj_ = true;
	}

	/// <summary>
	/// Gives focus back to the host control and re-selects this entry in whichever of the three
	/// container kinds holds it. Nothing happens when fj_ is not set.
	/// </summary>
	private void ReturnFocusToMenu()
	{
		if (base.fj_)
		{
			base.HostControl.Focus();
			if (base.ParentContainerAccessor is GalleryPopup2 galleryPopup2)
			{
				galleryPopup2.SelectItem(this);
			}
			else if (base.ParentContainerAccessor is AppMenuNavigator navigator)
			{
				navigator.FocusItem(this);
			}
			else if (base.ParentContainerAccessor is GalleryPopup galleryPopup)
			{
				galleryPopup.SetSelectedItem(this);
			}
		}
	}

	private void CommitSelection(bool endEdit, bool clearIfNone)
	{
		// SelectionTextApplied makes the text update happen at most once per selection change; SelectItem clears it
		// before calling here.
		if (!SelectionTextApplied)
		{
			SelectionTextApplied = true;
			// A selected item's text is written only if it differs. With no selection, the box is
			// cleared only when clearIfNone is set; Enter passes false, so typed free text
			// survives.
			if (selectedItem != null)
			{
				string text = selectedItem.Text;
				if (Text != text)
				{
					TextEdited = true;
					SetText(text);
					OwnerComboBox.NotifyTextChanged();
				}
			}
			else if (clearIfNone && TextBox.Text != string.Empty)
			{
				TextEdited = true;
				SetText(string.Empty);
				OwnerComboBox.NotifyTextChanged();
			}
		}
		// When endEdit is false, editing continues with all text selected. When true, the edit is
		// committed and focus moves away.
		if (!endEdit)
		{
			textBoxElement.SelectAllText();
			return;
		}
		EndEdit(false);
		MoveFocusAway(TextBox);
	}

	/// <summary>
	/// When keepFocus is false, the popup closes and, if the text was edited, the current text
	/// becomes the new baseline and a commit is reported. The typed prefix is cleared in both
	/// cases.
	/// </summary>
	private void EndEdit(bool keepFocus)
	{
		if (!keepFocus)
		{
			base.IsPopupOpen = false;
			if (TextEdited)
			{
				TextEdited = false;
				originalText = Text;
				OwnerComboBox.NotifyChangeCommitted();
			}
		}
		ClearTypedText();
	}
}

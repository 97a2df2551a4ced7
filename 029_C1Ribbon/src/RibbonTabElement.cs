/*
 * Implements a ribbon tab's header as a radio-style element with an image child and a text child,
 * plus a content panel that shows the tab's groups while the tab is selected. RebuildTabContent
 * fills that panel from GroupItems. When the layout is hidden, the groups go into an overflow
 * panel instead, and groups in one layout state are wrapped in GroupButtonElement hosts. Styling
 * comes either from a custom RibbonStyler or from a RibbonThemeSet, and both paths also restyle
 * the shown groups when the tab is checked. Mouse handling selects the tab on left press, which
 * makes OnCheckedChanged uncheck every other tab and raise select, deselect, enter and leave
 * events on the linked RibbonTab. The class also exposes accessibility data and collects key tip
 * targets from whichever panel currently holds the groups.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using System.Globalization;
using System.Collections;
using C1.Util.Win;
using System.Diagnostics;
using System.ComponentModel.Design;
using System.ComponentModel;

internal partial class RibbonTabElement : RadioButtonElement, IRibbonElementHolder, IToolTipElement, AccessibleChild, IKeyTipSource, IAccessibleElement
{
	/// <summary>
	/// Model item this element draws. Its Renderer is the host, which is cast to C1Ribbon in many
	/// places, and AsRibbonTab casts the item itself to RibbonTab.
	/// </summary>
	private IRibbonElement ribbonItem;
	private TabAccessibleObject accessibleObject;
	private ImageElement imageElement;
	private RibbonLabel2 textElement;
	private RibbonTabColor tabColor;
	/// <summary>
	/// Holds the displayed groups, or a single overflow panel when the layout is hidden.
	/// ResetContent and RebuildTabContent empty it.
	/// </summary>
	private RibbonTabElement.TabContentPanel contentPanel;
	private Image customImage;
	/// <summary>
	/// Set by UpdateImage and used by ApplyTabStyleWithColor to size the image element.
	/// </summary>
	private Size imageSize;
	/// <summary>
	/// Non-null only after RebuildTabContent ran while the layout was hidden. It is then the only
	/// child of contentPanel, and the groups live in its Elements.
	/// </summary>
	private RibbonTabPanel overflowPanel;
	private ItemFontInfo fontInfo;
	/// <summary>
	/// Set only by a left press while hot, so OnDoubleClick acts only when the press landed on this
	/// tab.
	/// </summary>
	private bool doubleClickArmed;
	/// <summary>
	/// True while ToolTipText holds text copied in by ApplyTextPadding rather than set through
	/// SetToolTip, so it can be cleared again when the text becomes visible.
	/// </summary>
	private bool autoToolTip;
	/// <summary>
	/// Set on left press and cleared on left release or lost capture; while set, OnMouseMove keeps
	/// IsHot in line with the pointer.
	/// </summary>
	private bool mouseCaptured;
	private string upperCaseText = string.Empty;
	/// <summary>
	/// Full list of the tab's groups. RebuildTabContent reads it, and only ResetContent empties it.
	/// </summary>
	private List<RibbonGroupElement> groupItems = new List<RibbonGroupElement>();
	/// <summary>
	/// Buttons created for groups in the collapsed layout state, kept so ClearGroupElements can
	/// detach them.
	/// </summary>
	private List<GroupButtonElement> groupElements = new List<GroupButtonElement>();
	/// <summary>
	/// imageIndex and imageKey are exclusive: a non-negative index clears the key, and a non-empty
	/// key resets the index to -1.
	/// </summary>
	private int imageIndex = -1;
	private string imageKey = string.Empty;
	private bool contentEnabled = true;

	/// <summary>
	/// The image child starts hidden and stays so until UpdateImage finds an image.
	/// </summary>
	internal RibbonTabElement(IRibbonElement a)
	{
		ribbonItem = a;

		ToolTipText = string.Empty;
		contentPanel = new RibbonTabElement.TabContentPanel(this);
		imageElement = new ImageElement();
		imageElement.Visible = false;
		textElement = new RibbonLabel2(null);
		Children.Add(imageElement);
		Children.Add(textElement);
	}

	#region Misc

	/// <summary>
	/// Unlike RebuildTabContent, this also forgets groupItems, leaving the tab with nothing to
	/// rebuild from.
	/// </summary>
	internal void ResetContent()
	{
		contentPanel.Children.Clear();
		this.ClearOverflowPanel();
		this.ClearGroupElements();
		groupItems.Clear();
	}
	#endregion

	#region AccessibleChild implementation

	/// <summary>
	/// Key tip text: empty when the tab is not visible, otherwise UpperCaseText or, if that is
	/// empty, the mnemonic taken from Text.
	/// </summary>
	string AccessibleChild.bh()
    {
        string sTooltip = string.Empty;

        if (IsVisible)
        {
            sTooltip = UpperCaseText;

            if (sTooltip.Length == 0)
            {
                sTooltip = RibbonUtilities.GetMnemonicFromText(Text);
            }
        }

        return sTooltip;
    }

    /// <summary>
    /// Centers the indicator horizontally and places its top three quarters down the header.
    /// Example: header X=10, Y=0, W=60, H=24 with a 16-wide indicator gives (10 + 22, 18) = (32,
    /// 18).
    /// </summary>
    Point AccessibleChild.bi(Size sizeIndicator, Rectangle rectTabHeader)
    {
        return new Point(
            ((rectTabHeader.Width - sizeIndicator.Width) / 2) + rectTabHeader.X,
            ((rectTabHeader.Height * 3) / 4) + rectTabHeader.Y);
    }

	/// <summary>
	/// Clicks the tab and pumps pending messages so selection and content are updated before this
	/// tab is returned as the next key tip source.
	/// </summary>
	IKeyTipSource AccessibleChild.bj()
    {
        PerformClick();
        Application.DoEvents();

        return this;
    }
	#endregion

	#region IKeyTipSource interface
	/// <summary>
	/// Adds nothing unless the tab is checked. Group buttons are added themselves, groups add their
	/// own children, and other or hidden elements are skipped.
	/// </summary>
	void IKeyTipSource.ds(List<AccessibleChild> aux_tabs)
	{
		if (!Checked)
			return;

		C1Ribbon c1Ribbon = (C1Ribbon)ribbonItem.Renderer;

		ElementList source = this.ContentPanel.Children;

		// When minimized, the groups live in the overflow popup rather than directly in the
		// content panel.
		if (c1Ribbon.Minimized && OverflowPanel != null)
		{
			source = OverflowPanel.Elements.Children;
		}

		for (int i = 0; i < source.Count; i++)
		{
			Element item = source[i];

			if (!item.Visible)
				continue;

			if (item is GroupButtonElement buttonElement)
			{
				aux_tabs.Add((AccessibleChild)buttonElement);
			}
			else if (item is RibbonGroupElement groupElement)
			{
				groupElement.CollectChildren(aux_tabs);
			}
		}
	}

	/// <summary>
	/// Closes the overflow popup if one exists.
	/// </summary>
	void IKeyTipSource.dt()
	{
		if (OverflowPanel != null)
		{
			OverflowPanel.IsPopupOpen = false;
		}
	}
	#endregion

	#region Internals

	/// <summary>
	/// Stored upper-cased with the current culture; null becomes empty.
	/// </summary>
	internal string UpperCaseText
	{
		set
		{
			upperCaseText = (value != null) ? value.ToUpper(CultureInfo.CurrentCulture) : string.Empty;
		}
		get
		{
			return upperCaseText;
		}
	}
	#endregion
	#region IAccessibleElement interface

	Element IAccessibleElement.Element
	{
		get	{ return this; }
	}

	/// <summary>
	/// Created on first request and reused afterwards.
	/// </summary>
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

	AccessibleRole IAccessibleElement.Role
	{
		get { return AccessibleRole.PageTab; }
	}

	/// <summary>
	/// Prefers the item's Caption and falls back to Text with access key markers removed.
	/// </summary>
	string IAccessibleElement.Label2
	{
		get
		{
			string sName = ribbonItem.Caption;

			if (string.IsNullOrEmpty(sName))
			{
				sName = DpiHelper.RemoveAccessKeyMarkers(this.Text);
			}

			return sName;
		}
	}

	string IAccessibleElement.Value
	{
		get { return string.Empty; }
		set { }
	}

	/// <summary>
	/// Selected when checked; HasPopup while the layout is hidden.
	/// </summary>
	AccessibleStates IAccessibleElement.AccessibilityState
	{
		get
		{
			AccessibleStates states = AccessibleStates.None;
			if (Checked)	states |= AccessibleStates.Selected;
			if (((C1Ribbon)ribbonItem.Renderer).RootElementLazy.IsHidden) states	|= AccessibleStates.HasPopup;
			return states;
		}
	}

	/// <summary>
	/// Returns null unless the tab is checked and the layout is hidden. In that case the overflow
	/// panel made by RebuildTabContent is expected to exist.
	/// </summary>
	ArrayList IAccessibleElement.AccessibleChildren
	{
		get
		{
			if (!Checked || !((C1Ribbon)ribbonItem.Renderer).RootElementLazy.IsHidden)
				return null;

			return OverflowPanel.Elements.GetChildElements();
		}
	}

	string IAccessibleElement.Description { get { return "Switch"; } }

	void IAccessibleElement.Activate()
	{
		this.ActivateTab();
	}

	void IAccessibleElement.Deactivate()
	{
	}
	#endregion


	#region Properties for binding
	internal ImageElement TabImage
	{
		get { return imageElement; }
	}

	internal TextElement TextElement
	{
		get { return textElement; }
	}

	internal List<RibbonGroupElement> GroupItems
	{
		get { return groupItems; }
	}

	internal List<GroupButtonElement> GroupElements
	{
		get { return groupElements; }
	}

	public IRibbonElement Element2
	{
		get { return ribbonItem; }
	}

	internal RibbonTab AsRibbonTab
	{
		get { return (RibbonTab)ribbonItem; }
	}

	internal bool ContentEnabled
	{
		get { return contentEnabled; }
		set { contentEnabled = value; }
	}

	/// <summary>Gets or sets the tab color.</summary>
	internal RibbonTabColor TabColor
	{
		get { return tabColor; }
		set
		{
			if (tabColor != value)
			{
				tabColor = value;

				C1Ribbon r = (C1Ribbon)ribbonItem.Renderer;

				//	force applying appropriate tab hot/checked background image
				if (r != null)
					r.InvalidateVisual(false);
			}
		}
	}

	/// <summary>
	/// Null is stored as empty. The host re-lays out only when the text changes, a host exists and
	/// the tab is visible.
	/// </summary>
	internal string Text
	{
		get { return textElement.Text; }
		set
		{
			if (value == null)
				value = string.Empty;

			if (textElement.Text != value)
			{
				textElement.Text = value;

				RibbonHost owner = ribbonItem.Renderer;

				if (owner != null && IsVisible)
				{
					owner.InvalidateLayout(false, true);
				}
			}
		}
	}

	internal Image CustomImage
	{
		get { return customImage; }
		set
		{
			if (customImage != value)
			{
				customImage = value;
				InvalidateOwnerLayout();
			}
		}
	}

	/// <summary>
	/// A negative value leaves imageKey untouched. The image itself is resolved later by
	/// UpdateImage.
	/// </summary>
	internal int ImageIndex
	{
		get
		{
			return imageIndex;
		}

		set
		{
			if (value != imageIndex)
			{
				if (value >= 0)
					imageKey = string.Empty;

				imageIndex = value;
				InvalidateOwnerLayout();
			}
		}
	}

	/// <summary>
	/// A non-empty key resets imageIndex to -1, so the key wins in UpdateImage.
	/// </summary>
	internal string ImageKey
	{
		get
		{
			return imageKey;
		}

		set
		{
			if (value != imageKey)
			{
				if (value.Length > 0)
					imageIndex = -1;

				imageKey = value;
				this.InvalidateOwnerLayout();
			}
		}
	}

	internal Element ContentPanel
	{
		get { return contentPanel; }
	}

	/// <summary>
	/// Creates the font info on first write. The getters below read the field directly, so reading
	/// never allocates it.
	/// </summary>
	private ItemFontInfo FontInfo
	{
		get
		{
			if (fontInfo == null)
				fontInfo = new ItemFontInfo();

			return fontInfo;
		}
	}
	/// <summary>
	/// A change marks the whole content panel tree dirty before re-laying out the host.
	/// </summary>
	internal Font TabFont
	{
		get
		{
			if (fontInfo == null)	return null;
			return fontInfo.Font;
		}
		set
		{
			if (TabFont != value)
			{
				FontInfo.Font = value;

				RibbonUtilities.MarkDirtyRecursive(contentPanel);
				this.InvalidateOwnerLayout();
			}
		}
	}

	internal FontPadding FontPadding
	{
		get
		{
			if (fontInfo==null)	return FontPadding.Inherit;
			return fontInfo.Padding;
		}
		set
		{
			if (FontPadding != value)
			{
				FontInfo.Padding = value;

				RibbonUtilities.MarkDirtyRecursive(contentPanel);
				this.InvalidateOwnerLayout();
			}
		}
	}

	/// <summary>
	/// The color properties map onto differently named ItemFontInfo fields (BorderColor to
	/// BackColor, HotColor to ForeColor, PressedColor to BorderColor, CheckedColor to HoverColor,
	/// DisabledColor to PressedColor). Each returns Transparent while no font info exists.
	/// </summary>
	internal Color BorderColor
	{
		get
		{
			if (fontInfo==null)	return Color.Transparent;
			return fontInfo.BackColor;
		}
		set
		{
			if (BorderColor != value)
			{
				FontInfo.BackColor = value;
				InvalidateOwnerColors();
			}
		}
	}

	internal Color HotColor
	{
		get
		{
			if (fontInfo==null)	return Color.Transparent;
			return fontInfo.ForeColor;
		}
		set
		{
			if (HotColor != value)
			{
				FontInfo.ForeColor = value;
				InvalidateOwnerColors();
			}
		}
	}

	internal Color PressedColor
	{
		get
		{
			if (fontInfo==null)	return Color.Transparent;
			return fontInfo.BorderColor;
		}
		set
		{
			if (PressedColor != value)
			{
				FontInfo.BorderColor = value;
				InvalidateOwnerColors();
			}
		}
	}

	internal Color CheckedColor
	{
		get
		{
			if (fontInfo==null)	return Color.Transparent;
			return fontInfo.HoverColor;
		}
		set
		{
			if (CheckedColor != value)
			{
				FontInfo.HoverColor = value;
				InvalidateOwnerColors();
			}
		}
	}

	internal Color DisabledColor
	{
		get
		{
			if (fontInfo==null)	return Color.Transparent;
			return fontInfo.PressedColor;
		}
		set
		{
			if (DisabledColor != value)
			{
				FontInfo.PressedColor = value;
				InvalidateOwnerColors();
			}
		}
	}

	/// <summary>
	/// False when there is no host; otherwise the host's dk flag.
	/// </summary>
	internal bool IsRibbonInteractive()
	{
		RibbonHost owner = ribbonItem.Renderer;
		return owner != null && owner.dk;
	}

	internal RibbonTabPanel OverflowPanel
	{
		get { return overflowPanel; }
	}

	internal bool RibbonFlag
	{
		get
		{
			RibbonHost owner = ribbonItem.Renderer;
			return owner != null && owner.dm;
		}
	}

	internal RibbonStyle ActiveRibbonStyle
	{
		get
		{
			RibbonHost owner = ribbonItem.Renderer;
			return (owner == null) ? null : owner.RibbonStyle;
		}
	}
	#endregion

	/// <summary>
	/// Removes the first child of each button before forgetting the buttons, so each button is
	/// expected to hold at least one child here.
	/// </summary>
	internal void ClearGroupElements()
	{
		foreach (GroupButtonElement contextTab1 in groupElements)
			contextTab1.Elements.Children.RemoveAt(0);

		groupElements.Clear();
	}

	/// <summary>
	/// Empties the panel before disposing it and nulls the field so OverflowPanel reports none.
	/// </summary>
	internal void ClearOverflowPanel()
	{
		if (OverflowPanel != null)
		{
			OverflowPanel.Elements.Children.Clear();
			OverflowPanel.Dispose();
			overflowPanel = null;
		}
	}

	/// <summary>
	/// Acts only when the item's IsVisible is false: it rebuilds the quick access toolbar layout
	/// and items, then requests a full refresh.
	/// </summary>
	internal void RefreshRibbon()
	{
		if (!ribbonItem.IsVisible)
		{
			C1Ribbon r = (C1Ribbon)ribbonItem.Renderer;
			r.RootElementLazy.RefreshQatLayout();
			r.RootElementLazy.RebuildQatItems();

			//	Invalidate
			r.RequestRefresh(true, true);
		}
	}

	/// <summary>
	/// When the first content child is a RibbonTabPanel, the index is applied to the overflow
	/// panel's children instead. The index is not range-checked.
	/// </summary>
	internal Element GetChildAt(int paramInt)
	{
		ElementList visibles = contentPanel.Children;

		if (visibles.Count > 0)
		{
			if (visibles[0] is RibbonTabPanel)	visibles = OverflowPanel.Elements.Children;
		}

		return visibles[paramInt];
	}

	/// <summary>
	/// Invalidation is suppressed while the content is torn down and rebuilt, so the host does not
	/// repaint half-built content.
	/// </summary>
	internal void RebuildTabContent()
	{
		C1Ribbon r = (C1Ribbon)ribbonItem.Renderer;
		r.IsInvalidateSuppressed = true;

		contentPanel.Children.Clear();
		this.ClearOverflowPanel();
		this.ClearGroupElements();

		ElementList ltGroupPanels = contentPanel.Children;
		RibbonLayout li2 = r.RootElementLazy;

		// A hidden layout puts one overflow panel into the content panel and redirects the group
		// list into it.
		if (li2.IsHidden)
		{
			overflowPanel = new RibbonTabPanel(ribbonItem);
			ltGroupPanels.Add(overflowPanel);
			ltGroupPanels = overflowPanel.Elements.Children;
		}

		for (int i = 0; i < groupItems.Count; i++)
		{
			RibbonGroupElement ba1 = groupItems[i];
			// Groups in LayoutFlags.f are shown through a GroupButtonElement. The button is cached
			// on the group's PendingPopupHost, so later rebuilds reuse it and only rebind.
			if (ba1.State != LayoutFlags.f)
			{
				ltGroupPanels.Add(ba1);
			}
			else
			{
				GroupButtonElement cb1 = ba1.PendingPopupHost;
				if (cb1 == null)
				{
					cb1 = new GroupButtonElement(ribbonItem);
					ba1.PendingPopupHost = cb1;
				}
				cb1.Bind(ba1);
				groupElements.Add(cb1);
				ltGroupPanels.Add(cb1);
			}
		}

		// Custom styles go through the RibbonStyler path; otherwise the theme set path picks the
		// tab color.
		if (li2.IsCustomStyle)
		{
			ApplyRibbonStyle(li2.RibbonStyleSet, ltGroupPanels);
		}
		else
		{
			this.ApplyDefaultTabStyle(li2.StyleSet, ltGroupPanels);
		}

		r.IsInvalidateSuppressed = false;
	}

	/// <summary>
	/// Marks the tooltip as explicit so ApplyTextPadding will not replace a non-empty one; null
	/// becomes empty.
	/// </summary>
	internal void SetToolTip(string paramString)
	{
		autoToolTip = false;
		if (paramString == null)
			paramString = string.Empty;

		ToolTipText = paramString;
	}

	/// <summary>
	/// Precedence is key, then an in-range index into the host's LargeImages, then customImage. A
	/// key missing from the list falls back to customImage, and an out-of-range index is ignored.
	/// </summary>
	internal void UpdateImage()
    {
        Image imgNewValue = null;
        int imgIdx = imageIndex;
        string imgKey = imageKey;

        if (imgIdx >= 0 || imgKey.Length > 0)
        {
            ImageList ilst = null;
            RibbonHost owner = ribbonItem.Renderer;
            
            if (owner != null)
                ilst = owner.LargeImages;

            if (ilst != null)
            {
                if (imgKey.Length > 0)
                    imgNewValue = ilst.Images[imgKey];
                else if (imgIdx >= 0 && imgIdx < ilst.Images.Count)
                    imgNewValue = ilst.Images[imgIdx];
            }
        }

        if (imgNewValue == null)
            imgNewValue = customImage;

        imageElement.Image = imgNewValue;
        imageElement.Visible = (imgNewValue != null);

        // The size used is 16x16 with glass effects or no image; otherwise it is the image's own
        // size.
        if (C1RibbonForm.GlassEffectsEnabled || imgNewValue == null)
            imageSize = new Size(16, 16);
        else
            imageSize = imgNewValue.Size;
    }

	/// <summary>
	/// Width is raised to at least twice ToDevice(4) and split left and right, with the left
	/// getting the smaller half. Example: 11 gives 5 and 6. Top and bottom are 2.
	/// </summary>
	internal void ApplyPadding(int width)
	{
		Style s = Style;
		if (s != null)
		{
			if (width < DpiHelper.ToDevice(4) * 2)
				width = DpiHelper.ToDevice(4) * 2;

			Thickness t = new Thickness(width >> 1, 2, width - (width >> 1), 2);
			s.Padding = t;

			// State styles are set only when the style has no Owner.
			if (s.Owner == null)
			{
				s.Hot.Padding = t;
				s.Pressed.Padding = t;
				s.HotPressed.Padding = t;
			}
		}
	}

	internal void ApplyTextPadding(int textPadding, bool compact)
    {
        // Text is shown if it is non-empty and either not compact or without an image, so compact
        // tabs with an image show the image alone.
        bool flag = textElement.Text.Length > 0 && (!compact || imageElement.Image == null);
        textElement.Visible = flag;

        // Hidden text becomes the tooltip unless an explicit non-empty tooltip exists or the
        // ribbon is interactive. Otherwise, any tooltip that was auto-copied earlier is removed.
        if (!flag && textElement.Text.Length > 0 && (autoToolTip || ToolTipText.Length == 0) && !IsRibbonInteractive())
        {
            ToolTipText = textElement.Text;
            autoToolTip = true;
        }
        else if (autoToolTip)
        {
            autoToolTip = false;
            ToolTipText = string.Empty;
        }

        Style s = Style;

        if (s != null)
        {
            // Visible text gets textPadding horizontally and 2 device pixels vertically; an
            // image-only tab gets 6 by 2 device pixels.
            Thickness padding = flag ? new Thickness(textPadding, DpiHelper.ToDevice(2)) : DpiHelper.ToDeviceThicknessHV(6, 2);
            s.Padding = padding;

            if (s.Owner == null)
            {
                s.Hot.Padding = padding;
                s.Pressed.Padding = padding;
                s.HotPressed.Padding = padding;
            }
        }
    }

	/// <summary>
	/// Handles only the "Tab" and "TabText" style names and returns false for any other.
	/// </summary>
	protected override bool UpdateStyle (C1.Framework.DynamicStyle style, C1.Framework.Element child)
	{		
		StyleColorSet c = ((RibbonStyler)style.Owner).AppliedStyle.ColorSet;

		switch (style.Name)
		{
			case "Tab":
	
				// A checked tab gets a border on every side but the bottom. An unchecked hot tab
				// changes only when the color set defines HotTabBackground, and a plain unchecked
				// tab is left as is.
				if (CheckState == CheckState.Checked)
				{
					style.Border = DpiHelper.ToDeviceThicknessSides(1, 1, 1, 0);
					style.BorderBrush = c.GetBrush(StyleColor.TabBorder);
					style.BackBrushProvider = c.b(StyleColor.TabBackground);
				}
				else
				{
					if (IsHot)
					{
						if (c[StyleColor.HotTabBackground] != Color.Empty)
						{
							style.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
							style.BackBrushProvider = c.b(StyleColor.HotTabBackground);
						}
					}
				}
				return true;

			case "TabText":
	
				// Disabled text applies when either this element or the underlying RibbonTab is
				// disabled.
				if (!IsEnabled || (! AsRibbonTab.Enabled))
				{
					style.ForeColor = c[StyleColor.DisabledTabText];
				}
				else
				{
					bool flag = CheckState == CheckState.Checked;
					ContextualTabRowPanel group = Parent as ContextualTabRowPanel;

					if (flag == false)
					{
						if (!IsHot)
						{
							style.ForeColor = c[ (group != null) ? StyleColor.ContextualTabText : StyleColor.NormalTabText];
						}
						else
						{
							Color color = c[StyleColor.HotTabText];

							if (color != Color.Empty)
							{
								style.ForeColor = color;
							}
							else
							{
								// A hot tab with no HotTabText color falls through to the selected
								// text colors below.
								flag = true;
							}
						}
					}

					if (flag)
					{
						if (group == null)
						{
							style.ForeColor = c[StyleColor.SelectedTabText];
						}
						else
						{
							// A selected tab inside a contextual row takes the color-specific
							// text; any other color value leaves ForeColor unchanged.
							switch (group.ContextualTab.m)
							{
								case RibbonTabColor.Blue:
									style.ForeColor = c[StyleColor.SelectedTabText_Blue];
									break;
								case RibbonTabColor.Cyan:
									style.ForeColor = c[StyleColor.SelectedTabText_Cyan];
									break;
								case RibbonTabColor.Green:
									style.ForeColor = c[StyleColor.SelectedTabText_Green];
									break;
								case RibbonTabColor.Orange:
									style.ForeColor = c[StyleColor.SelectedTabText_Orange];
									break;
								case RibbonTabColor.Red:
									style.ForeColor = c[StyleColor.SelectedTabText_Red];
									break;
								case RibbonTabColor.Violet:
									style.ForeColor = c[StyleColor.SelectedTabText_Violet];
									break;
								case RibbonTabColor.Yellow:
									style.ForeColor = c[StyleColor.SelectedTabText_Yellow];
									break;
							}
						}
					}
				}
				return true;
		}

		return false;
	}

	/// <summary>
	/// Height comes from the style's TabAreaHeight constant. Text padding is applied only when the
	/// parent is a RibbonTabRow.
	/// </summary>
	internal void ApplyRibbonStyle(RibbonStyler styler, ElementList paramElementList)
	{
		this.UpdateImage();

		this.Height = styler.AppliedStyle.ConstSet[StyleConst.TabAreaHeight];

		this.Style = styler[XRibbonStyles.Tab].Clone();

		C1Ribbon c1Ribbon = (C1Ribbon)this.ribbonItem.Renderer;

		if (Parent is RibbonTabRow)
			ApplyTextPadding(c1Ribbon.CaptionHeight2, c1Ribbon.IsCompact);

		this.imageElement.Style = styler[XRibbonStyles.TabImage];
		this.imageElement.Size = this.imageElement.Style.Inflate(DpiHelper.ToDeviceSize(16, 16));

		this.textElement.UseVisualStyles = false;

		this.textElement.Height = -1;
		this.textElement.Style = styler[XRibbonStyles.TabText];

		this.contentPanel.Style = styler[XRibbonStyles.TabContentArea];
		
		// Children are restyled only for the checked tab. With no list passed and an overflow
		// panel present, no children are restyled.
		if (Checked)
		{
			if (paramElementList == null)
			{
				if (OverflowPanel == null)
					paramElementList = this.contentPanel.Children;
			}

			// update children style
			if (paramElementList != null)
			{
				foreach (Element child in paramElementList)
				{
					if (child is RibbonGroupElement groupElement)
					{
						groupElement.ApplyStyle(styler);
					}
					else if (child is GroupButtonElement buttonElement)
					{
						buttonElement.PropagateStyleRequest(styler);
					}
				}
			}
		}
	}

	/// <summary>
	/// The contextual group's color is used only when this tab has no color of its own.
	/// ApplyTabStyleWithColor then lets a non-default tabColor win anyway.
	/// </summary>
	internal void ApplyDefaultTabStyle(RibbonThemeSet themeSet, ElementList paramElementList)
	{
		RibbonTabColor color = RibbonTabColor.Default;

		if (this.tabColor == RibbonTabColor.Default)
		{
			RibbonContextualTabGroup rctg = this.ribbonItem.Parent2 as RibbonContextualTabGroup;

			if (rctg != null)
			{
				color = rctg.Components.m;
			}
		}

		ApplyTabStyleWithColor(themeSet, paramElementList, color);
	}

	internal void ApplyTabStyleWithColor(RibbonThemeSet themeSet, ElementList paramElementList, RibbonTabColor rt)
	{
		this.UpdateImage();

		// 25 device pixels without an image, -1 otherwise.
		this.Height = (this.imageElement.Image == null) ? DpiHelper.ToDevice(25) : -1;

		Style s = RibbonUtilities.CreateItemStyle(themeSet[RibbonStyles.Tab], ribbonItem, false, true, true);

		if (this.tabColor != RibbonTabColor.Default)
			rt = this.tabColor;

		// Non-default colors replace the hot, pressed and hot-pressed back images with the theme's
		// tab images for that color.
		if (rt != RibbonTabColor.Default)
		{
			ThemeImages ti = ThemeImages.l(themeSet.VisualStyle);

			s.Hot.BackImage = ti.GetTabImage(rt, RibbonTabState.Hot);
			s.Pressed.BackImage = ti.GetTabImage(rt, RibbonTabState.Selected);
			s.HotPressed.BackImage = ti.GetTabImage(rt, RibbonTabState.HotSelected);
		}

		this.Style = s;

		C1Ribbon c1Ribbon = (C1Ribbon)this.ribbonItem.Renderer;

		// Text padding is applied only when the item sits directly under the C1Ribbon.
		if (this.ribbonItem.Parent2 is C1Ribbon)
		{
			ApplyTextPadding(c1Ribbon.CaptionHeight2, c1Ribbon.IsCompact);
		}

		this.imageElement.Style = themeSet[RibbonStyles.TabImage];
		this.imageElement.Size = this.imageElement.Style.Inflate(DpiHelper.ToDeviceSize(this.imageSize.Width, this.imageSize.Height));

		this.textElement.UseVisualStyles = false;

		// 	Enforce standard height
		this.textElement.Height = DpiHelper.ToDevice(20);
		s = themeSet[RibbonStyles.TabText].Clone();
		this.textElement.Style = s;

		// Visual styles for the text are re-enabled only for Office 2010 styles on an expanded
		// form.
		if (c1Ribbon != null && RibbonUtilities.IsOffice2010Style(c1Ribbon.VisualStyle))
		{
			if (c1Ribbon != null && c1Ribbon.IsFormExpanded)
			{
				this.textElement.UseVisualStyles = true;
			}
		}

		// 	Support font assignment.
		if (RibbonUtilities.HasFontPadding(ribbonItem))
		{
			// Edits the clone made above, so the themeSet's own TabText entry is not changed.
			s.FontPadding = true;
			s.Disabled.FontPadding = true;
			this.textElement.Style = s;
		}

		this.contentPanel.Style = null;

		if (Checked)
		{
			if (paramElementList == null)
			{
				if (this.OverflowPanel == null)
					paramElementList = this.contentPanel.Children;
			}

			// update children style
			if (paramElementList != null)
			{
				foreach (Element child in paramElementList)
				{
					if (child is RibbonGroupElement groupElement)
					{
						groupElement.ApplyGroupStyleSet(themeSet);
					}
					else if (child is GroupButtonElement buttonElement)
					{
						buttonElement.PropagateLayoutRequest(themeSet);
					}
				}
			}
		}
	}

	/// <summary>
	/// Passes true as the second argument only when the tab is visible; with no host nothing
	/// happens.
	/// </summary>
	private void InvalidateOwnerLayout()
	{
		RibbonHost r = ribbonItem.Renderer;

		if (r != null)
		{
			if (IsVisible)
				r.InvalidateLayout(true, true);
			else
				r.InvalidateLayout(true);
		}
	}
	/// <summary>
	/// Skipped when there is no host or its di flag is set. Otherwise both this element and the
	/// content panel are marked dirty for repaint.
	/// </summary>
	private void InvalidateOwnerColors()
	{
		RibbonHost r = ribbonItem.Renderer;
		if (r != null && (! r.di))
		{
			r.InvalidateLayout(false);
			this.ContentPanel.SetDirty();
			SetDirty();
		}
	}

	internal void ActivateTab()
	{
		OnClick();
	}

	/// <summary>
	/// A click on the already-checked tab does nothing. After the base click, the method returns
	/// early when the host's IRibbonElement.IsVisible is true.
	/// </summary>
	protected override void OnClick ()
	{
		if (Checked)
		{
			return;
		}

		base.OnClick ();

		C1Ribbon c1Ribbon = (C1Ribbon)ribbonItem.Renderer;

		if (((IRibbonElement)c1Ribbon).IsVisible)
		{
			return;
		}

		ChangeNotifier surface = ((RibbonHost)c1Ribbon).dt;

		if (surface != null)
		{
			// Clears and then selects the item on the design surface, so the tab's component
			// becomes the single selection.
			surface.SelectionService.SetSelectedComponents(new IComponent [] {}, SelectionTypes.Replace);
			surface.SelectionService.SetSelectedComponents(new IComponent [] {(Component)ribbonItem}, SelectionTypes.Replace);
		}

		c1Ribbon.CloseAllPopups();
		c1Ribbon.SaveLastTabIndex();

		this.SyncRibbonTabChecked();

		// If the base click did not leave the tab checked, no popup is opened and no change event
		// is raised.
		if (!Checked)
		{
			return;
		}

		if (OverflowPanel != null)
		{
			OverflowPanel.IsPopupOpen = true;
		}

		contentPanel.SetDirty();

		// IsActivated mirrors Minimized only while SelectedTabChanged is raised and is reset in
		// finally, even if a handler throws.
		c1Ribbon.IsActivated = c1Ribbon.Minimized;

		try
		{
			c1Ribbon.RaiseSelectedTabChanged();
		}
		finally
		{
			c1Ribbon.IsActivated = false;
		}
	}

	/// <summary>
	/// Needs an armed press and an attached tab. Collapsing additionally needs AllowMinimize and
	/// closes the overflow popup first. The base handler runs in every case.
	/// </summary>
	public override void OnDoubleClick (EventArgs e)
	{
		if (doubleClickArmed)
		{
			RibbonTab rt = (RibbonTab)this.ribbonItem;

			if (! rt.IsDetached)
			{
				rt.RaiseDoubleClick();

				if (rt.Ribbon.AllowMinimize)
				{
					if (OverflowPanel != null)
					{
						OverflowPanel.IsPopupOpen = false;
					}

					rt.Ribbon.RootElementLazy.ToggleRibbonCollapsed();
				}
			}
		}

		base.OnDoubleClick (e);
	}
	protected override void OnCheckedChanged ()
	{
		// Unchecking only releases the pressed look and raises deselect.
		if (CheckState != CheckState.Checked)
		{
			IsPressed = false;

			this.SyncRibbonTabChecked();

			return;
		}

		IsPressed = true;

		C1Ribbon ribbon = (C1Ribbon)ribbonItem.Renderer;

		if (ribbon != null)
		{
			// Unchecks every other tab, contextual ones included, by comparing element references.
			foreach (RibbonTab tab in ribbon.Tabs)
				tab.TabElementInternal.Checked = (tab.TabElementInternal == this);

			foreach (RibbonContextualTabGroup group in ribbon.ContextualTabGroups)
				foreach (RibbonTab tab in group.Tabs)
					tab.TabElementInternal.Checked = (tab.TabElementInternal == this);
		}

		// If focus sits in a TextBox whose Tag is an Element, focus moves to the host unless
		// TakePendingFocus handles it.
		IntPtr currentFocusedHwnd = Win32.GetFocus();

		if (currentFocusedHwnd != IntPtr.Zero)
		{
			System.Windows.Forms.TextBox textBox = Control.FromHandle(currentFocusedHwnd) as System.Windows.Forms.TextBox;

			if (textBox != null && textBox.Tag is Element)
			{
				RibbonHost dvFrom = this.ribbonItem.Renderer;
				if (dvFrom != null && ! DpiHelper.TakePendingFocus(dvFrom))
				{
					((Control)dvFrom).Focus();
				}
			}
		}

		this.RefreshRibbon();
	}

	/// <summary>
	/// In interactive mode, a hit counts only inside the bounds deflated by the RTL-aware margins.
	/// </summary>
	public override Element HitTest (Point point)
	{
		if (!IsRibbonInteractive())
			return base.HitTest(point);

		if (!(Visible && Bounds.Contains(point)))
			return null;

		Rectangle bb = RenderStyle.MarginsRtl.Deflate(Bounds);

		if (!bb.Contains(point))
			return null;

		return this;
	}

	protected override void OnStateChanged (C1.Framework.Element.ElementFlags oldFlags)
	{
		base.OnStateChanged (oldFlags);

		// Enter or leave is raised only when IsHot differs from the 512 bit of oldFlags.
		if (IsHot != ((((int) oldFlags) & 512 ) == 512))
			SyncRibbonTabHot();
	}

	/// <summary>
	/// Presses are ignored unless the tab is hot. A left press selects on press rather than
	/// release; a right press is forwarded to the tab control.
	/// </summary>
	public override void OnMouseDown(MouseEventArgs e)
	{
		doubleClickArmed = false;

		if (IsHot)
		{
			base.OnMouseDown(e);

			if (e.Button == MouseButtons.Left)
			{
				doubleClickArmed = true;
				mouseCaptured = true;
				OnClick();
			}
			else if (e.Button == MouseButtons.Right)
			{
				C1Ribbon c1Ribbon = ribbonItem.Renderer as C1Ribbon;
				if (c1Ribbon != null)
				{
					c1Ribbon.RootElementLazy.TabControl.OnTabRightMouseDown(e);
				}
			}
		}
	}

	public override void OnMouseMove(MouseEventArgs e)
	{
		base.OnMouseMove(e);

		if (!this.mouseCaptured) 
			return;

		IsHot = RibbonUtilities.IsPointerOverElement(this);
	}

	/// <summary>
	/// A non-hot release sets hot when not interactive, or clicks on a left release when
	/// interactive. Any left release ends capture.
	/// </summary>
	public override void OnMouseUp(MouseEventArgs e)
	{
		if (IsHot)
		{
			if (e.Button == MouseButtons.Right)
			{
				C1Ribbon c1Ribbon = ribbonItem.Renderer as C1Ribbon;
				if (c1Ribbon != null)
				{
					c1Ribbon.RootElementLazy.TabControl.OnTabRightMouseUp(e);
				}
			}
		}
		else
		{
			if (!IsRibbonInteractive())
			{
				IsHot = true;
			}
			else if (e.Button == MouseButtons.Left)
			{
				OnClick();
			}
		}

		if (e.Button == MouseButtons.Left)
		{
			this.mouseCaptured = false;
		}
	}

	public override void OnMouseLostCapture(MouseEventArgs e)
    {
        this.mouseCaptured = false;
    }

    /// <summary>
    /// Raises select or deselect on the RibbonTab from the current Checked value; does nothing if
    /// the item is not a RibbonTab.
    /// </summary>
    internal void SyncRibbonTabChecked()
    {
        RibbonTab tab = this.ribbonItem as RibbonTab;
        if (tab != null)
        {
            if (base.Checked)
            {
                tab.RaiseSelect();
            }
            else
            {
                tab.RaiseDeselect();
            }
        }
    }

    /// <summary>
    /// Raises mouse enter or leave on the RibbonTab from the current IsHot value.
    /// </summary>
    internal void SyncRibbonTabHot()
    {
        RibbonTab tab = this.ribbonItem as RibbonTab;
        if (tab != null)
        {
            if (this.IsHot)
            {
                tab.RaiseMouseEnter();
            }
            else
            {
                tab.RaiseMouseLeave();
            }
        }
    }

	internal partial class TabContentPanel : RowPanel, IAccessibleElement
	{
		/// <summary>
		/// Tab this panel belongs to; the panel's accessible label is taken from it.
		/// </summary>
		private RibbonTabElement owner;
		private TabAccessibleObject accessibleObject;

		internal TabContentPanel(RibbonTabElement owner)
		{
			this.owner = owner;
		}

		Element IAccessibleElement.Element
		{
			get	{ return this; }
		}

		/// <summary>
		/// Created on first request and reused afterwards.
		/// </summary>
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

		AccessibleRole IAccessibleElement.Role
		{
			get	{ return AccessibleRole.PropertyPage; }
		}

		string IAccessibleElement.Label2
		{
			get
			{
				return ((IAccessibleElement)owner).Label2;
			}
		}

		string IAccessibleElement.Value
		{
			get	{ return string.Empty; }
			set	{ }
		}

		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get	{ return AccessibleStates.None; }
		}

		/// <summary>
		/// Builds a new list on each call, holding only the visible children.
		/// </summary>
		ArrayList IAccessibleElement.AccessibleChildren
		{
			get
			{
				ArrayList arChildren = new ArrayList();

				foreach (Element childElement in Children)
				{
					if (childElement.Visible)
						arChildren.Add(childElement);
				}

				return arChildren;
			}
		}

		string IAccessibleElement.Description { get { return string.Empty; } }

		void IAccessibleElement.Activate()
		{
		}

		void IAccessibleElement.Deactivate()
		{
		}
	}
}

/*
 * Shows a label made of an optional small image and a text child that can be cut with an ellipsis.
 * It picks its styles from where it sits: top or bottom toolbar, group or toolbar, list item,
 * status-bar area or menu header. PropagateStyleRequest (RibbonStyler) and PropagateLayoutRequest
 * (RibbonThemeSet) both reload the image through SetImage. During layout the text is cut to its
 * maximum or available width; when cut, the full text becomes an automatic tooltip that the next
 * layout clears. Mnemonics are passed to a parent list item or a later sibling.
 */
using System;
using System.Text;

using System.ComponentModel;

using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class MenuLabelElement : RibbonElement, IMnemonicElement
{
	private ImageElement m_image;
	private LabelTextElement m_text;

	internal MenuLabelElement(IRibbonElement owner) : base(owner)
	{
	}

	/// <summary>
	/// The image starts hidden and is added before the text; SetImage later decides whether it
	/// shows.
	/// </summary>
	protected override void CreateChildren()
	{
		base.CreateChildren ();

		m_image = new ImageElement ();
		m_text = new LabelTextElement ();

		m_image.Visible = false;
		Children.Add (m_image);
		Children.Add (m_text);
	}

	internal override void Dispose()
	{
		// Only an image flagged as large is disposed, and the flag is cleared so it is not
		// disposed twice.
		if (HasLargeImage)
		{
			m_image.Image.Dispose ();
			HasLargeImage = false;
		}

		base.Dispose ();
	}

	internal override bool HasDropDownContent()
	{
		return true;
	}

	bool IMnemonicElement.HandleMnemonic ()
	{
		// Labels delegate the mnemonic handling to the next element 
		// that supports it
		if (this.Parent != null)
		{
			// A label inside a list item lets the list item handle the mnemonic
			MenuListItem listItem = this.Parent as MenuListItem;
			if (listItem != null)
			{
				listItem.RaiseClick ();
				return true;
			}

			// Skip this one and search which one next in logical 
			// sequence
			ElementList children = this.Parent.Children;
			if ( children != null )
			{
				// The search starts right after this label, so earlier siblings are never tried.
				// The result of the first later IMnemonicElement is returned as is.
				int nNextPos = children.IndexOf (this)+1;
				for (int i=nNextPos; i<children.Count; i++)
				{
					IMnemonicElement next = children[i] as IMnemonicElement;
					if (next != null)
						return next.HandleMnemonic ();
				}	
			}
		}

		return false;
	}

	#region Accessibility

	protected override AccessibleRole AccessibilityRole
	{
		get
		{		
			return AccessibleRole.StaticText;
		}
	}

	protected override String AccessibleNameText
	{
		get 
		{ 
			return Text; 
		}
	}

	protected override AccessibleStates AccessibilityStates
	{
		get 
		{
			return base.AccessibilityStates | AccessibleStates.ReadOnly;
		}
	}

	internal LabelTextElement LabelElement
	{
		get {return m_text;}
	}

	internal string Text
	{
		get {return m_text.Text;}
		set 
		{
			// Assigning the text child's Text also resets its displayed text to the full string;
			// nothing is repainted when the value is unchanged.
			if (m_text.Text != value)
			{
				m_text.Text = value;
				RequestRepaint ();
			}
		}
	}

	internal int LeftOffset
	{
		// LeftOffset reads and writes the text child's MinWidth, and TopOffset its MaxWidth;
		// setting MaxWidth also restores the full displayed text.
		get {return m_text.MinWidth;}
		set 
		{
			m_text.MinWidth = value;
			RequestRepaint();
		}
	}

	internal int TopOffset
	{
		get {return m_text.MaxWidth;}
		set 
		{
			m_text.MaxWidth = value;
			RequestRepaint();
		}
	}

	#endregion Accessibility

	#region Element styles

	protected override bool UpdateStyle(DynamicStyle style, Element elem)
	{
		RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;
		StyleColorSet cs = ((RibbonStyler)style.Owner).AppliedStyle.ColorSet;

		switch (style.Name)
		{
			case "HeaderPanel":			
				// Inside a whole-form application menu, the app button brush and text colour are
				// used; elsewhere the menu header ones.
				if (IsInWholeFormAppMenu)
				{
					style.BackBrushProvider = rs.BrushSet.GetStyleBrush (StyleBrush.AppButton);
				}
				else
				{
					style.BackBrushProvider = rs.BrushSet.GetStyleBrush (StyleBrush.MenuHeader);
				}
				return true;

			case "HeaderText":
				if (IsInWholeFormAppMenu)
				{
					style.ForeColor = cs[StyleColor.AppButtonText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.MenuHeaderText];
				}
				return true;

			case "NormalText":
				if (!IsEnabled)
				{
					style.ForeColor = cs[StyleColor.DisabledText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.Text];
				}
				return true;

			case "ConfigText":
				if (!IsEnabled)
				{
					style.ForeColor = cs[StyleColor.ToolBarDisabledText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.ToolBarText];
				}
				return true;

			case "QatText":
				if (!IsEnabled)
				{
					style.ForeColor = cs[StyleColor.FormItemDisabledText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.FormItemText];
				}
				return true;

			case "OuterText":
				if (!IsEnabled)
				{
					style.ForeColor = cs[StyleColor.StatusBarDisabledText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.StatusBarText];
				}
				return true;

			case "LabelText":
			case "BoldText":
				if (!IsEnabled)
				{
					style.ForeColor = cs[StyleColor.DropDownDisabledText];
				}
				else if (Parent.HitTestable && Parent.IsHot)
				{
					style.ForeColor = cs[StyleColor.DropDownHotText];
				}
				else
				{
					style.ForeColor = cs[StyleColor.DropDownText];
				}
				return true;
		}
		return false;
	}

	#endregion Element styles

	internal override bool CanMeasure()
	{
		// Before the first measure, this disposes any large image and reloads the small one. It
		// returns true only outside combo boxes, drop-down menus and app menu lists, and only when
		// having an image changed: none before and one now, or the reverse.
		if (IsMeasuredOnce)
		{
			return true;
		}

		Image image = m_image.Image;

		if (HasLargeImage)
		{
			HasLargeImage = false;
			image.Dispose();
		}

		m_image.Image = LoadSmallImage(null, SlotKind.Slot1);

		if (!IsInComboBox && !IsInDropDownMenu && !IsInAppMenuList && (image != null) ^ (m_image.Image != null))
		{
			return true;
		}
		return false;
	}

	private void SetImage(bool bShowImage, RibbonStyle rs, SlotKind slotKind = SlotKind.Slot1)
	{
		// Disposes an owned large image before replacing it; the new image shows only when one
		// loaded and bShowImage is true.
		if (HasLargeImage)
		{
			HasLargeImage = false;
			m_image.Image.Dispose();
		}
		Image img = LoadSmallImage(rs, slotKind);
		m_image.Image = img;
		m_image.Visible = ((img != null) && bShowImage);
	}

	internal override void PropagateStyleRequest(RibbonStyler ribbon)
	{
		RibbonStyle rs = ribbon.AppliedStyle;
		
		// False inside combo boxes, drop-down menus and app menu lists; it also serves as the
		// image visibility flag passed to SetImage.
		bool bShowText = (!IsInComboBox && !IsInDropDownMenu && !IsInAppMenuList);

		m_text.UseVisualStyles = false;

		// Branches are tried in order and only the first match applies. If none matches and
		// bShowText is true, only the visual-styles flag is set.
		if (IsInTopOrBottomToolBar)
		{
			SetImage(bShowText, rs, SlotKind.Slot0);
			
			Height = rs.ConstSet[StyleConst.QatItemHeight];
			Style = ribbon[XComboEditStyles.ComboEdit];
			m_text.Style = ribbon[XQatStyles.QatText];
			// Text height is the font height inflated by the text style's insets; an overflowing
			// label uses the disabled image style.
			m_text.Height = m_text.Style.InflateHeight(ribbon.TextFontHeight);
			m_image.Style = ribbon[(IsOverflowing) 
				? XCommonStyles.SmallImageDisabled : XCommonStyles.SmallImage
				];
			int nImageSize = DpiHelper.ToDevice(16);
			m_image.Size = m_image.Style.Inflate (nImageSize, nImageSize);
		}
		else if (IsInGroup || IsInToolBarOrConfig)
		{
			if (IsInConfigToolBar)
			{
				SetImage(bShowText, rs, SlotKind.Slot0);
				m_text.Style = ribbon[XCommonStyles.ConfigText];
			}
			else
			{
				SetImage(bShowText, rs, SlotKind.Slot1);
				m_text.Style = ribbon[XCommonStyles.NormalText];
			}
			
			Height = rs.ConstSet[StyleConst.SmallItemHeight];
			Style = ribbon[XComboEditStyles.ComboEdit];
			m_text.Height = m_text.Style.InflateHeight(ribbon.TextFontHeight);
			m_image.Style = ribbon[(IsOverflowing) 
				? XCommonStyles.ImageDisabled : XCommonStyles.Image
				];
			int nImageSize = DpiHelper.ToDevice(16);
			m_image.Size = m_image.Style.Inflate (nImageSize, nImageSize);
		}
		else if (IsInListItem)
		{
			SetImage(bShowText, rs, SlotKind.Slot3);
			
			// A list item that is not hit-testable gets a bold header label with no image.
			if (!Parent.HitTestable)
			{
				Style = ribbon[XAppMenuStyles.ListItemHeaderLabel];
				m_text.Style = ribbon[XMenuStyles.BoldText];
				m_text.Height = m_text.Style.InflateHeight(ribbon.MenuBoldFontHeight);
				m_image.Visible = false;
			}
			else
			{
				Style = ribbon[XAppMenuStyles.ListItemLabel];
				m_text.Style = ribbon[XMenuStyles.LabelText];
				m_text.Height = m_text.Style.InflateHeight(ribbon.TextFontHeight);
				m_image.Style = ribbon[(IsOverflowing) 
					? XCommonStyles.SmallImageDisabled : XCommonStyles.SmallImage
					];
				int nImageSize = DpiHelper.ToDevice(16);
				m_image.Size = m_image.Style.Inflate(nImageSize, nImageSize);
			}
			// Labels inside list items never take hits themselves.
			HitTestable = false;
		}
		else if (HasSeparatorChild)
		{
			SetImage(bShowText, rs, SlotKind.Slot4);
			Height = rs.ConstSet[StyleConst.StatusBarHeight];
			Style = ribbon[XStatusBarStyles.TextArea];
			m_text.Style = ribbon[XCommonStyles.OuterText];
			m_text.Height = m_text.Style.InflateHeight(ribbon.TextFontHeight);
			m_image.Style = ribbon[(IsOverflowing) 
				? XCommonStyles.SmallImageDisabled : XCommonStyles.SmallImage
				];
			int nImageSize = DpiHelper.ToDevice(16);
			m_image.Size = m_image.Style.Inflate (nImageSize, nImageSize);
		}
		else if (!bShowText)
		{
			Style = ribbon[XMenuStyles.HeaderPanel];
			m_text.Style = ribbon[XMenuStyles.HeaderText];
			m_text.Height = m_text.Style.InflateHeight(ribbon.MenuHeaderFontHeight);
		}
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet ribbon)
	{
		bool bShowText = (!IsInComboBox && !IsInDropDownMenu && !IsInAppMenuList);

		// No ribbon style is passed here, so the image is loaded for the default Slot1.
		SetImage(bShowText, null);
		m_image.Style = ribbon[(IsOverflowing) 
			? RibbonStyles.ImageDisabled : RibbonStyles.Image
			];

		m_text.UseVisualStyles = false;
		m_text.Height = DpiHelper.ToDevice (20);

		// Cloned so that FontPadding and the list-item padding below change only this label's text
		// style.
		Style contentStyle = ribbon[RibbonStyles.Content].Clone ();

		if (IsStyleResolved)
			contentStyle.FontPadding = true;

		m_text.Style = contentStyle;

		// Branch order differs from PropagateStyleRequest: group, separator, header, list item,
		// toolbar, then customizable area.
		if (IsInGroup)			
		{
			Style = GetNormalStyle (ribbon[RibbonStyles.Label]);
		}
		else if (HasSeparatorChild)
		{
			Height = -1;
			Style = GetHotStyle (ribbon[StatusBarStyles.TextArea]);
		}
		else if (!bShowText)
		{
			Style = GetCheckedStyle (ribbon[DropDownStyles.Label]);
		}
		else if (IsInListItem)
		{
			Style rs = ribbon[ListItemStyles.Label];
			if (!Parent.HitTestable)
			{
				Style = GetCheckedStyle (rs);
				m_image.Visible = false;
			}
			else
			{	
				Style = GetSelectedStyle (rs);
			}
			m_text.Style.Padding = DpiHelper.ToDeviceThicknessSides(2,0,0,0);

			HitTestable = false;			
		}
		else if (IsInToolBar)
		{
			if (HasToolBarBorders)
			{
				Style = GetNormalStyle (ribbon[RibbonStyles.Label]);

				Style.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 4, 1);
				Style.Disabled.Padding = Style.Padding;
			}
			else
			{
				Style rs;
				bool bFirst, bLast;
				// The neighbour flags pick the segment style: first and last gives ItemCenter,
				// first only ItemRight, last only ItemLeft, and neither Item.
				GetNeighbourFlags (out bFirst, out bLast);
				if (bFirst)
				{
					if (bLast)
					{
						rs = ribbon[ToolBarStyles.ItemCenter];
					}
					else
					{
						rs = ribbon[ToolBarStyles.ItemRight];
					}
				}
				else if (bLast)
				{
					rs = ribbon[ToolBarStyles.ItemLeft];
				}
				else
				{
					rs = ribbon[ToolBarStyles.Item];
				}	
				Style = GetNormalStyle (rs);
			}	
		}
		else if (IsInCustomizableArea)
		{
			Style = GetHotStyle(ribbon[OuterStyles.Item]);

			// Glow text through visual styles is enabled only when the top toolbar is visible or
			// the config toolbar is styled.
			if (IsTopToolBarVisible || IsConfigToolBarStyled)
			{
				m_text.UseVisualStyles = true;
			}
		}
	}


	internal override Rectangle GetContentBounds(XView view)
	{
		// Only the text child's bounds are returned; the image is left out.
		return view.GetBounds (m_text);
	}

	protected override void LayoutChildren (Graphics g)
	{
		// A tooltip set by an earlier cut is cleared first, so it disappears once the text fits
		// again.
		if (IsToolTipAutoSet)
		{
			ToolTip = String.Empty;
			IsToolTipAutoSet = false;
		}

		// Reassigning the text restores the full displayed text before truncation measures it.
		m_text.Text = m_text.Text;

		if (m_text.MaxWidth > 0 || m_text.AvailableWidth > 0)
		{
			m_text.TruncateToFit (g);
			string text = m_text.DisplayText;
			// If "Properties" is shown as "Prope…", the lengths differ. When no tooltip was set by
			// hand, the tooltip becomes the full text without '&' markers and is flagged to be
			// cleared on the next layout.
			if (text.Length != m_text.Text.Length)
			{
				// The text was shortened, so show the full text as a tooltip
				if ( ToolTip.Length==0 )
				{
					ToolTip = DpiHelper.RemoveAccessKeyMarkers(Text);
					IsToolTipAutoSet = true;
				}
			}
		}

		base.LayoutChildren(g);

	}

	protected override void OnStateChanged(ElementFlags fOldFlags)
	{
		base.OnStateChanged(fOldFlags);
		// UpdateHotState runs only when the hot state flipped compared with the old flags.
		if (IsHot != ((fOldFlags & ElementFlags.Hot) == ElementFlags.Hot))
			UpdateHotState ();
	}

	internal override bool RestoreHidden()
	{
		bool bResult = base.RestoreHidden();
		// Reports true when an available-width limit was cleared, even if the base reported false.
		if (m_text.AvailableWidth > 0)
		{
			m_text.AvailableWidth = 0;
			bResult = true;
		}
		return bResult;
	}

	internal partial class LabelTextElement : TextElement
	{
		private bool m_useVisualStyles;
		private int m_minWidth;
		private int m_maxWidth;
		private int m_availableWidth;
		/// <summary>
		/// Unshortened text; base.Text holds what is displayed, which may end in an ellipsis.
		/// </summary>
		private string m_fullText = String.Empty;

		internal LabelTextElement()
		{
		}

		public new string Text
		{
			get {return m_fullText;}
			set
			{
				// Null becomes empty, and both the full and the displayed text are reset.
				if (value == null)
					value = String.Empty;
				m_fullText = value;
				base.Text = value;
			}
		}

		internal string DisplayText
		{
			get {return base.Text;}
		}

		internal int MinWidth
		{
			get {return m_minWidth;}
			set
			{
				m_minWidth = value;
				SetDirty ();
			}
		}

		internal int MaxWidth
		{
			get {return m_maxWidth;}
			set
			{
				m_maxWidth = value;
				base.Text = m_fullText;
				SetDirty ();
			}
		}

		internal int AvailableWidth
		{
			get {return m_availableWidth;}
			set
			{
				// The same value does nothing. Otherwise the full text is restored and layout
				// marked dirty when there is no max width, or when the old or new value is below
				// the max or min width. Example: max 100, min 0, old 120 and new 150 meet no
				// condition, so the displayed text stays.
				if (m_availableWidth == value)
					return;

				int nOldWidth = m_availableWidth;
				m_availableWidth = value;
				if (m_maxWidth == 0 || value < m_maxWidth || value < m_minWidth 
					|| nOldWidth < m_maxWidth || nOldWidth < m_minWidth)
				{
					base.Text = m_fullText;
					SetDirty ();
				}
			}
		}

		internal int GetEffectiveWidth()
		{
			// MinWidth is capped by the available width when both are positive: a min of 80 with
			// 60 available gives 60, and with 0 available it stays 80.
			int nWidth = m_minWidth;
			if (nWidth > 0 && m_availableWidth > 0 && nWidth > m_availableWidth)
				nWidth = m_availableWidth;
			return nWidth;
		}

		internal bool UseVisualStyles
		{
			get {return m_useVisualStyles;}
			set {m_useVisualStyles = value;}
		}

		public override void RenderContent(Graphics g, Rectangle rc)
		{
			// Falls back to normal rendering unless the visual-styles flag is on and the system
			// supports visual styles.
			if (!m_useVisualStyles || !VisualStyleRenderer.IsSupported)
			{
				base.RenderContent(g, rc);
				return;
			}

			string text = DpiHelper.RemoveAccessKeyMarkers(Text);
			if (text.Length == 0)
				return;

			Style style = Style;
			RibbonLayout layout = (RibbonLayout)GetParentOfType(typeof(RibbonLayout));

			// Alignment codes are Near 0, Center 1 and Far 2; the code stays 1 when there is no
			// style.
			int nAlignment = 1;
			if (style != null)
			{
				if (style.HorizontalAlignment == Alignment.Center)
					nAlignment = 1;
				else if (style.HorizontalAlignment == Alignment.Near)
					nAlignment = 0;
				else if (style.HorizontalAlignment == Alignment.Far)
					nAlignment = 2;
			}

			// Right alignment comes from the nearest RibbonLayout ancestor, and is false when
			// there is none.
			bool bRightAligned = (layout != null) ? layout.IsRightAligned : false;
			DpiHelper.DrawGlowText(g, text, Element.GetFont(this), rc, nAlignment, 
				Element.GetForeColor(this, false), false, bRightAligned);
		}

		public override void Layout(Graphics g)
		{
			// Only a dirty element is measured again; the dirty flag is cleared even when AutoSize
			// is off.
			if (!IsDirty)
				return;

			if (AutoSize)
			{
				Style style = RenderStyle;
				Rectangle rc = ContentBounds;
				// Width is unconstrained under AutoWidth, else limited to the current content
				// width; the effective minimum is applied before the style insets are added.
				rc.Size = Measure(style, g, GetValue(), AutoWidth ? -1 : rc.Width);

				int nMinWidth = GetEffectiveWidth();
				if (nMinWidth > 0 && rc.Width < nMinWidth)
					rc.Width = nMinWidth;

				rc = style.Inflate(rc);
				SetSize(rc.Size);
			}
			SetDirty(false);
		}

		// Shortens the text with an ellipsis until it fits into the 
		// maximum or available width
		internal void TruncateToFit(Graphics g)
		{
			// The limit is the smaller positive value of max and available width; with neither
			// set, 1000000 acts as no limit.
			int nLimit = 1000000;
			if (m_maxWidth > 0 && m_maxWidth < nLimit)
				nLimit = m_maxWidth;
			if (m_availableWidth > 0 && m_availableWidth < nLimit)
				nLimit = m_availableWidth;

			Style style = RenderStyle;
			StringBuilder sb = new StringBuilder(m_fullText);
			string text = m_fullText;
			int nLength = text.Length;
			bool bTruncated = false;
			bool bFits = false;

			// Cuts one step at a time until the inflated width fits or one character is left; the
			// displayed text is replaced only if something was cut.
			while (nLength > 1 && !bFits)
			{
				Rectangle rc = Rectangle.Empty;
				rc.Size = Measure(style, g, text, -1);
				rc = style.Inflate(rc);

				bFits = (rc.Width <= nLimit);
				if (!bFits)
				{
					bTruncated = true;
					nLength = Shorten(sb, nLength);
					text = sb.ToString();
				}
			}

			if (bTruncated)
				base.Text = text;
		}

		// Shortens the text with an ellipsis until it fits into the 
		// enclosing list item
		internal void FitTextToWidth(Graphics g)
		{
			// Does nothing when a maximum width is set.
			if (m_maxWidth > 0)
				return;

			Style style = RenderStyle;
			StringBuilder sb = new StringBuilder(m_fullText);
			string text = m_fullText;
			int nLength = text.Length;
			bool bTruncated = false;
			bool bFits = false;

			while (nLength > 1 && !bFits)
			{
				Rectangle rc = Rectangle.Empty;
				rc.Size = Measure(style, g, text, -1);
				rc = style.Inflate(rc);

				bFits = true;
				// At each level the running width is checked against that element's width. Below a
				// MenuListItem, it adds the other visible siblings and the parent's insets, then
				// climbs one level. Any level that is too narrow cuts one step and restarts the
				// measurement.
				Element elem = this;
				while (true)
				{
					if (rc.Width > elem.Width)
					{
						bTruncated = true;
						bFits = false;
						nLength = Shorten(sb, nLength);
						text = sb.ToString();
						break;
					}
					if (elem is MenuListItem)
						break;

					AddSiblingWidths(elem, ref rc);
					elem = elem.Parent;
					rc = elem.RenderStyle.Inflate(rc);
				}
			}

			if (bTruncated)
				base.Text = text;
		}

		// Drops one character (and an escaping '&' before it) and puts 
		// an ellipsis at the end
		private static int Shorten(StringBuilder sb, int nLength)
		{
			// For "Open&File": one call gives "Open&Fi…" and the next gives "Open&F…". A third
			// gives "Open…", since an odd run of '&' before the ellipsis drops one more character.
			nLength--;

			bool bEven = true;
			for (int i = nLength - 2; i >= 0 && sb[i] == '&'; i--)
				bEven = !bEven;

			if (!bEven)
				nLength--;

			sb.Length = nLength;
			sb[nLength - 1] = '…';
			return nLength;
		}

		private static void AddSiblingWidths(Element elem, ref Rectangle rc)
		{
			Element parent = elem.Parent;
			// With a single child there are no siblings to add.
			if (parent.Children.Count <= 1)
				return;

			Size spacing = parent.RenderStyle.ChildSpacing;
			foreach (Element child in parent.Children)
			{
				// Each other visible sibling adds its width plus the parent's horizontal child
				// spacing.
				if (child != elem && child.Visible)
					rc.Width += child.Bounds.Width + spacing.Width;
			}
		}
	}
}

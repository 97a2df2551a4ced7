/*
 * Fills the drop-down with one owner-drawn button for each installed font family that has a
 * Regular style, and shows each font name in its own typeface. Each button's Tag holds a
 * ShouldDrawFontEventArgs that is shared by the drop-down, measure and draw steps. When the list
 * opens, subscribers decide which fonts are visible. Measuring can switch an item to the default
 * font for good, and drawing then follows that choice. One static StringFormat serves every
 * instance, and PreviewFonts round-trips through XML.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Xml;
using System.Linq;

using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a font combo box. A font combo box is a special RibbonComboBox, that has a preset list of fonts.
	/// </summary>
	public partial class RibbonFontComboBox : RibbonComboBox
	{
		#region Static Fields

		/// <summary>
		/// Shared by every instance; each measure or draw call sets or clears its right-to-left
		/// flag, so its direction follows the host of the most recent call.
		/// </summary>
		private static StringFormat sf;

		#endregion

		#region Ctors

		/// <summary>
		/// Built once with no wrapping, so long names stay on one line, and centered vertically
		/// within the item bounds.
		/// </summary>
		static RibbonFontComboBox()
		{
			sf = new StringFormat();
			sf.FormatFlags |= StringFormatFlags.NoWrap;
			sf.LineAlignment = StringAlignment.Center;
		}

		/// <summary>
		/// Creates a font combo box.
		/// </summary>
		public RibbonFontComboBox()
		{
		}

		#endregion
		#region protected Methods
		/// <summary>
		/// The handlers below cast btn.Tag to ShouldDrawFontEventArgs, so every font button must
		/// get one here. BeginUpdate/EndUpdate and AddSilently wrap the bulk insert of buttons.
		/// </summary>
		internal override void InitializeStorage()
		{
			element = new RibbonComboBoxElement(this);
			ItemStore = new RibbonItemCollection(this, ItemCollectionKind.Items);
			ItemStore.BeginUpdate();
			foreach (FontFamily family in FontFamily.Families)
			{
				if (family.IsStyleAvailable(FontStyle.Regular))
				{
					RibbonButton button = new RibbonButton(family.Name);
					// The second argument flags symbol-style families, as judged by
					// IsSpecialFontFamily.
					button.Tag = new ShouldDrawFontEventArgs(family, IsSpecialFontFamily(family.Name));
					button.MeasureItem += new MeasureItemEventHandler(OnMeasureItem);
					button.DrawItem += new DrawItemEventHandler(OnDrawItem);
					button.OwnerDraw = true;
					ItemStore.AddSilently(button);
				}
			}
			ItemStore.EndUpdate();
		}
		internal override void InitializeEvents()
		{
			// Impl casts state to RibbonFontComboBase, so PreviewFonts and ShouldDrawFont depend
			// on this having run.
			state = new RibbonFontComboBase(base.View);
		}
		internal override void InitializeDefaults()
		{
			menuItemCollection = new RibbonItemCollection(this, ItemCollectionKind.MenuItems);
		}
		/// <summary>
		/// Menu items are notified first; their disposal is then bracketed by Changing and Changed
		/// on the old context under the "MenuItems" property.
		/// </summary>
		internal override void OnFloatieHostChanged(ChangeNotifier oldContext)
		{
			PropertyDescriptor prop;

			foreach (RibbonItem item in menuItemCollection)
				item.OnFloatieHostChanged(oldContext);
			prop = TypeDescriptor.GetProperties(this).Find("MenuItems", false);
			oldContext.Changing(this, prop);
			menuItemCollection.DisposeItems();
			oldContext.Changed(this, prop);
		}

		/// <summary>
		/// Only menu items are copied from the source; the font list is rebuilt by
		/// InitializeStorage. A null clone result is skipped.
		/// </summary>
		internal override void OnCloned(RibbonItem item)
		{
			RibbonComboBox cb = (RibbonComboBox)item;

			foreach (RibbonItem wrapperItem in cb.MenuItems)
			{
				RibbonItem workingWrapperItem = wrapperItem.Clone();
				if (workingWrapperItem != null)
					menuItemCollection.AddSilently(workingWrapperItem);
			}
		}
		internal override void OnAddedToCollection(RibbonItemCollection oldItems)
		{
			Label = "";
		}
		/// <summary>
		/// Subscribers are asked again every time the list opens, so visibility can change between
		/// drop-downs; hidden buttons stay in ItemStore.
		/// </summary>
		protected override void OnDropDown(System.EventArgs e)
		{
			foreach (RibbonButton btn in ItemStore)
			{
				ShouldDrawFontEventArgs args = (ShouldDrawFontEventArgs)btn.Tag;
				OnShouldDrawFont(args);
				btn.Visible = args.ShouldDraw;
			}
			base.OnDropDown(e);
		}
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.FontComboBox;
		}
		/// <summary>
		/// Only MenuItems reports item types; any other relationship, including the font list, gets
		/// null.
		/// </summary>
		internal override Type[] GetItemTypes(ItemCollectionKind relationship)
		{
			switch (relationship)
			{
				case ItemCollectionKind.MenuItems: return base.GetItemTypes(relationship);
			}
			return null;
		}
		internal override string GetItemName(ItemCollectionKind relationship)
		{
			return relationship == ItemCollectionKind.MenuItems ? Strings.MiscStrings.FontComboBoxMenuCE : null;
		}
		/// <summary>
		/// When previewFonts is absent it reads as true, matching the property's DefaultValue.
		/// </summary>
		internal override void LoadCustomXml(XmlNode nd, RibbonHost cd)
		{
			ReadComboBoxXml(nd, cd, false);
			PreviewFonts = XmlUtil.Read(nd, "previewFonts", true);
		}

		internal override void SaveCustomXml(XmlWriter w)
		{
			w.WriteStartElement("fontComboBox");
			WriteComboBoxXml(w, false);
			XmlUtil.Write(w, "previewFonts", PreviewFonts, true);
			w.WriteEndElement();
		}
		#endregion

		#region public Properties
		/// <summary>
		/// Indicates whether font names are drawn using the same fonts in the drop-down list.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonFontComboBox.PreviewFonts", "Indicates whether font names are drawn using the same fonts in the drop-down list.")]
		[DefaultValue(true)]
		public bool PreviewFonts
		{
			get
			{
				// The setting lives on the state object as OwnerDrawEnabled rather than in a field
				// of this class.
				return Impl.OwnerDrawEnabled;
			}
			set
			{
				Impl.OwnerDrawEnabled = value;
			}
		}

		/// <summary>
		/// Gets the collection of items in the font combo box.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new RibbonItemCollection Items
		{
			get
			{
				return base.Items;
			}
		}
		/// <summary>
		/// Gets a value indicating whether the Items property should be serialized at design time.
		/// </summary>
		/// <returns></returns>
		protected override bool ShouldSerializeItems()
		{
			// The font list is regenerated from the installed fonts, so it is never written out.
			return false;
		}
		#endregion

		#region Events
		/// <summary>
		/// Occurs when font name is drawn.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonFontComboBox.ShouldDrawFont", "Allows hiding some fonts in the drop-down list or display their names using the default font.")]
		public event ShouldDrawFontEventHandler ShouldDrawFont
		{
			add
			{
				// Handlers are stored on Impl; removal is skipped when Impl is null.
				Impl.MouseEntered += value;
			}
			remove
			{
				if (Impl != null)
				{
					Impl.MouseEntered -= value;
				}
			}
		}

		/// <summary>
		/// Fires the ShouldDrawFont event.
		/// </summary>
		/// <param name="e">Event data.</param>
		protected virtual void OnShouldDrawFont(ShouldDrawFontEventArgs e)
		{
			// The handler is read back from Impl; with no subscriber the args keep the values set
			// in InitializeStorage.
			ShouldDrawFontEventHandler handler = Impl.GetDropDownClosedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}
		#endregion

		#region Private Properties
		private RibbonFontComboBase Impl
		{
			get
			{
				return (RibbonFontComboBase)state;
			}
		}

		#endregion
		#region private Methods
		private bool IsSpecialFontFamily(string fontName)
		{
			// "_boot", "Symbol" and "Wingdings" match anywhere in the name; the other names must
			// match exactly, with case-sensitive comparison.
			return fontName.Contains("_boot") ||
				fontName == "Cambria Math" ||
				fontName == "Marlett" ||
				fontName == "MS Outlook" ||
				fontName == "MS Reference Specialty" ||
				fontName == "MT Extra" ||
				fontName == "SWGamekeys MT" ||
				fontName.Contains("Symbol") ||
				fontName == "Vijaya" ||
				fontName == "Webdings" ||
				fontName.Contains("Wingdings") ||
				fontName == "ZWAdobeF";
		}
		private void OnMeasureItem(object sender, MeasureItemEventArgs e)
		{
			RibbonHost viewInfo = owner;
			if (!viewInfo.IsRightToLeft)
				sf.FormatFlags &= ~StringFormatFlags.DirectionRightToLeft;
			else
				sf.FormatFlags |= StringFormatFlags.DirectionRightToLeft;
			// The starting value of 600 exceeds the 500 limit below, so a missing font or a
			// measuring exception forces the default-font path.
			int width = 600;
			RibbonButton btn = (RibbonButton)sender;
			ShouldDrawFontEventArgs args = (ShouldDrawFontEventArgs)btn.Tag;
			Graphics g = e.Graphics;
			RibbonStyler sDefaultFont = null;
			if (viewInfo.EnableScaling)
				sDefaultFont = viewInfo.DefaultFont;
			if (!args.DrawUsingDefaultFont)
			{
				// try to draw using that font.
				try
				{
					// With scaling on, the styler's SampleFontSize is used; otherwise 12 pt.
					Font fontToDraw = RibbonUtilities.CreateFontWithAvailableStyle(args.FontFamily, sDefaultFont != null ? sDefaultFont.SampleFontSize : 12f);
					if (fontToDraw != null)
					{
						SizeF sfs = g.MeasureString(btn.Text, fontToDraw, new PointF(0, 0), sf);
						fontToDraw.Dispose();
						// Adds 4 pixels of padding: a name measuring 120.7 wide gives 124.
						width = (int)sfs.Width + 4;
					}
				}
				catch
				{
					// ignore font draw exceptions.
				}
			}

			// discard enormous widths.
			if (width > 500)
			{
				// base on size 12 pt font.
				args.DrawUsingDefaultFont = true;
				SizeF sf2;
				if (sDefaultFont != null)
					sf2 = g.MeasureString(btn.Text, sDefaultFont.SampleFont, new PointF(0, 0), sf);
				else
				{
					Font f = RibbonUtilities.CreateFontWithAvailableStyle(RibbonUtilities.GetFont(this).FontFamily, 12f);
					sf2 = g.MeasureString(btn.Text, f, new PointF(0, 0), sf);
					f.Dispose();
				}
				width = (int)sf2.Width + 4;
			}
			// Height is fixed at 24 logical units converted to device pixels. Width only ever
			// grows, so the widest item sets the list width.
			e.ItemHeight = DpiHelper.ToDevice(24);
			if (width > e.ItemWidth)
				e.ItemWidth = width;
		}
		private void OnDrawItem(object sender, DrawItemEventArgs e)
		{
			e.DrawBackground();
			RectangleF bounds = new RectangleF();
			// The text is inset 3 pixels from the left edge.
			bounds.X = e.Bounds.X + 3;
			bounds.Width = e.Bounds.Width - 3;
			bounds.Y = e.Bounds.Y;
			bounds.Height = e.Bounds.Height;
			RibbonHost viewInfo = owner;
			if (!viewInfo.IsRightToLeft)
				sf.FormatFlags &= ~StringFormatFlags.DirectionRightToLeft;
			else
				sf.FormatFlags |= StringFormatFlags.DirectionRightToLeft;
			RibbonButton btn = (RibbonButton)sender;
			ShouldDrawFontEventArgs args = (ShouldDrawFontEventArgs)btn.Tag;
			Graphics g = e.Graphics;
			SolidBrush sb = new SolidBrush(e.ForeColor);
			// Stays true when no preview was drawn (default font requested, font creation returned
			// null, or an exception), which triggers the fallback below; a successful preview
			// clears it.
			bool drawSuccess = true;
			RibbonStyler sDefaultFont = null;
			if (viewInfo.EnableScaling)
				sDefaultFont = viewInfo.DefaultFont;
			if (!args.DrawUsingDefaultFont)
			{
				// try to draw using that font.
				try
				{
					Font fontToDraw = RibbonUtilities.CreateFontWithAvailableStyle(args.FontFamily, sDefaultFont != null ? sDefaultFont.SampleFontSize : 12f);
					if (fontToDraw != null)
					{
						g.DrawString(btn.Text, fontToDraw, sb, bounds, sf);
						fontToDraw.Dispose();
						drawSuccess = false;
					}
				}
				catch
				{
					// ignore font draw exceptions.
				}
			}
			if (drawSuccess)
			{
				if (sDefaultFont != null)
					g.DrawString(btn.Text, sDefaultFont.SampleFont, sb, bounds, sf);
				else
				{
					// Uses the same fallback font as OnMeasureItem, so the drawn text fits the
					// measured width.
					Font fontToDraw = RibbonUtilities.CreateFontWithAvailableStyle(RibbonUtilities.GetFont(this).FontFamily, 12f);
					g.DrawString(btn.Text, fontToDraw, sb, bounds, sf);
					fontToDraw.Dispose();
				}
			}

			// The brush and the fonts created here are disposed, but sDefaultFont.SampleFont is
			// left alone.
			sb.Dispose();
		}
		#endregion

	}
}

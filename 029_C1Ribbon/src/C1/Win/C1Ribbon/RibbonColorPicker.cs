using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a <see cref="RibbonButton"/> that provides a color palette for picking a color.
	/// </summary>
	public partial class RibbonColorPicker : RibbonSplitButton
	{
        #region Fields

        RibbonColorPickerItem _themeColors;
        RibbonColorPickerItem _standardColors;
        RibbonToggleButton _auto;

        #endregion

        #region Ctors

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonColorPicker"/> class using the default values.
        /// </summary>
        public RibbonColorPicker()
            : base()
        {
	    }

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonColorPicker"/> class using the specified text.
		/// </summary>
		/// <param name="text">The text to be displayed on the button.</param>
		public RibbonColorPicker(string text)
			: base(text, null, null)
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonColorPicker"/> class using the specified text and image.
		/// </summary>
		/// <param name="text">The text to be displayed on the button.</param>
		/// <param name="smallImage">Represents the image to be displayed next to the text on the button.</param>
		public RibbonColorPicker(string text, Image smallImage)
			: base(text, smallImage, null)
		{
		}

		#endregion

		#region Overrides

        internal override void InitializeStorage()
        {
            // Items go into the store with AddSilently, so building the built-in dropdown raises
            // no collection-change notifications.
            this.element = new SplitButtonElement(this);
            this.ItemStore = new RibbonItemCollection(this, ItemCollectionKind.None);
            // The dropdown order is fixed: Automatic, theme label and grid, standard label and
            // grid, separator, More Colors. The internal accessors expose the three parts a caller
            // may need to reach.
            this._auto = new RibbonToggleButton();
            this._auto.CanDepress = false;
            // The image is cloned because RaiseMouseEnter draws into this button's SmallImage.
            // Drawing into the shared resource would change it for every picker.
            this._auto.SmallImage = (Image)ImageResources.AutomaticColorImage.Clone();
            this._auto.Text = Localization.Strings.ColorPickerStrings.AutomaticWithHotkey;
            // Automatic starts pressed and hidden. ShowAutomaticColor decides whether it is
            // visible, and OnAutomaticClick acts only while Pressed is true.
            this._auto.Pressed = true;
            this._auto.ToolTip = Localization.Strings.ColorPickerStrings.Automatic;
            this._auto.Visible = false;
            this._auto.Click += new EventHandler(this.OnAutomaticClick);
            this.ItemStore.AddSilently(this._auto);
            this.ItemStore.AddSilently(new RibbonLabel(Localization.Strings.ColorPickerStrings.ThemeColors));
            this._themeColors = new RibbonColorPickerItem();
            this._themeColors.LargeButtons = false;
            this._themeColors.ExpandColors = true;
            this._themeColors.Click += new EventHandler(this.OnThemeColorsClick);
            this.ItemStore.AddSilently(this._themeColors);
            this.ItemStore.AddSilently(new RibbonLabel(Localization.Strings.ColorPickerStrings.StandardColors));
            this._standardColors = new RibbonColorPickerItem();
            this._standardColors.LargeButtons = false;
            // The standard grid is forced to 10 per row. The theme grid keeps the item default of
            // 5 and expands instead.
            this._standardColors.ColorsPerRow = 10;
            this._standardColors.OfficeColorPalette = OfficeColorPalette.Standard;
            this._standardColors.Click += new EventHandler(this.OnStandardColorsClick);
            this.ItemStore.AddSilently(this._standardColors);
            this.ItemStore.AddSilently(new RibbonSeparator());
            var more = new RibbonButton(Localization.Strings.ColorPickerStrings.MoreColorsWithHotkey, ImageResources.MoreColorsImage);
            more.ToolTip = Localization.Strings.ColorPickerStrings.MoreColors;
            more.Click += new EventHandler(this.OnMoreColorsClick);
            this.ItemStore.AddSilently(more);
        }

        internal override void InitializeEvents()
        {
            // PickerState casts this.state to ColorPickerTemplate, so the state must be created
            // here, before any of the color properties are read or written.
            this.state = new ColorPickerTemplate(this.StateOwner);
        }

		internal override void InitializeDefaults()
		{
		}

        internal override void OnFloatieHostChanged(ChangeNotifier notifier)
        {
        }

		internal override void OnCloned(RibbonItem itemToBeCopied)
        {
        }

		internal override void OnAddedToCollection(RibbonItemCollection itemsToCopy)
		{
            // Clears the text and uses the color-picker image whenever the picker is added to a
            // collection, so any text set earlier is replaced.
            this.Text = "";
            this.SmallImage = ImageResources.RibbonColorPickerImage;
        }

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.ColorPicker;
		}

		internal override System.Type[] GetItemTypes(ItemCollectionKind dst)
		{
			// Returning null and refusing every element keeps the built-in dropdown from taking
			// user-added items.
			return null;
		}

		internal override bool CanAccept(IRibbonElement element, ItemCollectionKind origin)
		{
			return false;
		}

		internal override void LoadCustomXml(XmlNode node, RibbonHost context)
		{
            // Base properties
			base.LoadFromXml(node);
			// The palette attribute defaults to "Office", the same default SaveCustomXml writes
			// against. If the palette attribute is missing, the older "themes" attribute is tried
			// next.
			ReadAttributes(node);

			// Specific properties
            string paletteStr = "Office";
            XmlAttribute att = node.Attributes["officeColorPalette"];
			if (att != null)
			{
				paletteStr = att.Value;
			}
			else // For backwards compatibility
			{
				att = node.Attributes["themes"];
				if (att != null)
				{
					paletteStr = att.Value;
				}
			}
			// Enum.Parse throws on an unknown or misspelled palette name, so a bad attribute stops
			// the whole load.
			this.OfficeColorPalette = (OfficeColorPalette)Enum.Parse(typeof(OfficeColorPalette), paletteStr);

            // "color0x" holds eight hex digits from ToArgb().ToString("X8"). For example,
            // "FFFF0000" parses to -65536, which is opaque red; hex values above 7FFFFFFF wrap to
            // negative ints. The older "color" attribute holds a decimal int. When neither is
            // present, Color resets to Empty.
            paletteStr = XmlUtil.Read(node, "color0x", string.Empty);
            if (paletteStr.Length > 0)
			{
                this.Color = RibbonColorPalette.FromArgb(int.Parse(paletteStr, System.Globalization.NumberStyles.AllowHexSpecifier));
			}
			else
			{
                 paletteStr = XmlUtil.Read(node, "color", string.Empty);
                 if (paletteStr.Length > 0)
				 {
                     this.Color = RibbonColorPalette.FromArgb(int.Parse(paletteStr));
				 }
				 else
				 {
					 ResetColor();
				 }
			}

            // Same hex-then-decimal fallback as Color. When both are missing, DefaultColor goes
            // back to DefaultRedColor.
            paletteStr = XmlUtil.Read(node, "defaultColor0x", string.Empty);
            if (paletteStr.Length > 0)
			{
                this.DefaultColor = RibbonColorPalette.FromArgb(int.Parse(paletteStr, System.Globalization.NumberStyles.AllowHexSpecifier));
			}
			else // For backwards compatibility
			{
                 paletteStr = XmlUtil.Read(node, "defaultColor", string.Empty);
                 if (paletteStr.Length > 0)
				 {
                     this.DefaultColor = RibbonColorPalette.FromArgb(int.Parse(paletteStr));
				 }
				 else
				 {
					 ResetDefaultColor();
				 }
			}
			
			// Hidden while the automatic color is being set, then set from XML. A missing
			// "showAutomaticColor" leaves it false.
			this.ShowAutomaticColor = false;
			paletteStr = XmlUtil.Read(node, "automaticColor0x", string.Empty);
            if (paletteStr.Length > 0)
			{
                this.AutomaticColor = RibbonColorPalette.FromArgb(int.Parse(paletteStr, System.Globalization.NumberStyles.AllowHexSpecifier));
			}
			else // For backwards compatibility
			{
                 paletteStr = XmlUtil.Read(node, "automaticColor", string.Empty);
                 if (paletteStr.Length > 0)
				 {
                     this.AutomaticColor = RibbonColorPalette.FromArgb(int.Parse(paletteStr));
				 }
				 else
				 {
					 ResetAutomaticColor();
				 }
			}
            this.ShowAutomaticColor = XmlUtil.Read(node, "showAutomaticColor", false);
			
			// Rest of the properties
            LoadImageSettings(node);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("colorPicker");
			SaveToXml(writer);
			WriteAttributes(writer);

            // XmlUtil.Write is given a default argument, so the attribute is presumably left out
            // when it equals that default. The loader falls back to the same defaults.
            XmlUtil.Write(writer, "officeColorPalette", this.OfficeColorPalette.ToString(), "Office");
			if (this.ShouldSerializeColor())
			{
                // Only the hex forms are written. The decimal attributes are only ever read.
                writer.WriteAttributeString("color0x", this.Color.ToArgb().ToString("X8"));
			}
			if (this.ShouldSerializeDefaultColor())
			{
                writer.WriteAttributeString("defaultColor0x", this.DefaultColor.ToArgb().ToString("X8"));
			}
            XmlUtil.Write(writer, "showAutomaticColor", this.ShowAutomaticColor, false);
            if (this.ShouldSerializeAutomaticColor())
            {
                writer.WriteAttributeString("automaticColor0x", this.AutomaticColor.ToArgb().ToString("X8"));
            }
			SaveImageSettings(writer);

			writer.WriteEndElement();
		}
		#endregion

		#region Properties
        /// <summary>Gets or sets whether the 'Automatic' item should appear in the dropdown.</summary>
        [
        C1Category("Appearance"),
        C1Description("RibbonColorPicker.ShowAutomaticColor", "Indicates whether the 'Automatic' item appears in the dropdown."),
        DefaultValue(false)
        ]
        public bool ShowAutomaticColor
        {
            get
            {
                // These PickerState member names do not match what they store. Here MouseLeft
                // holds the Automatic-item visibility flag, KeyTip4 the automatic color, Alignment
                // the palette, Padding2 the default color and ShortcutKeys the selected color.
                return this.PickerState.MouseLeft;
            }
            set
            {
                this.PickerState.MouseLeft = value;
            }
        }

        /// <summary>Gets or sets the color of the 'Automatic' item in the dropdown.</summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPicker.AutomaticColor", "The color that appears on the 'Automatic' item in the dropdown.")
        ]
        public Color AutomaticColor
        {
            get
            {
                return this.PickerState.KeyTip4;
            }
            set
            {
                // An Empty automatic color becomes DefaultBlackColor, so the getter never returns
                // Empty after a set.
                if (value.IsEmpty)
                {
                    value = RibbonDefaults.DefaultBlackColor;
                }
                this.PickerState.KeyTip4 = value;
            }
        }

        /// <summary>Returns a value indicating whether the AutomaticColor property should be persisted.</summary>
        /// <returns>true if the AutomaticColor property should be persisted; otherwise, false.</returns>
		protected bool ShouldSerializeAutomaticColor()
        {
            return this.AutomaticColor != RibbonDefaults.DefaultBlackColor;
        }

        /// <summary>
        /// Resets the AutomaticColor property to its default value.
        /// </summary>
        protected void ResetAutomaticColor()
        {
            this.AutomaticColor = RibbonDefaults.DefaultBlackColor;
        }

        /// <summary>
        /// Gets or sets a predefined color palette.
        /// </summary>
        [
        C1Category("Appearance"),
        C1Description("RibbonColorPicker.OfficeColorPalette", "Specifies the predefined color palette."),
        DefaultValue(OfficeColorPalette.Office),
        ]
        public OfficeColorPalette OfficeColorPalette
        {
            get
            {
                return this.PickerState.Alignment;
            }
            set
            {
                this.PickerState.Alignment = value;
            }
        }

        /// <summary>
        /// Gets or sets a predefined color palette.
        /// </summary>
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public Office2007ColorThemes Themes
        {
            get
            {
                // Casts between the two enums by numeric value, so the two enums must keep
                // matching values.
                return (Office2007ColorThemes)this.OfficeColorPalette;
            }
            set
            {
                this.OfficeColorPalette = (OfficeColorPalette)value;
            }
        }

		/// <summary>Gets or sets the default color used to fill the button when the user click it.</summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPicker.DefaultColor", "The color that appears on this RibbonColorPicker.")
        ]
        public Color DefaultColor
        {
			get
			{
                return this.PickerState.Padding2;
			}
			set
			{
				// An Empty default color becomes DefaultRedColor. The view refreshes only on a
				// real change, because DrawColorSwatch paints the button bar from this value.
				if (value.IsEmpty)
				{
                    value = RibbonDefaults.DefaultRedColor;
				}
                if (this.PickerState.Padding2 != value)
                {
                    this.PickerState.Padding2 = value;
                    RibbonHost host = ((IRibbonElement)this).Renderer;
                    if (host != null)
                    {
                        host.RefreshView(true);
                    }
                }
			}
        }

		/// <summary>Returns a value indicating whether the DefaultColor property should be persisted.</summary>
		/// <returns>true if the DefaultColor property should be persisted; otherwise, false.</returns>
		protected bool ShouldSerializeDefaultColor()
		{
            return this.DefaultColor != RibbonDefaults.DefaultRedColor;
		}

		/// <summary>
		/// Resets the DefaultColor property to its default value.
		/// </summary>
		protected void ResetDefaultColor()
		{
            this.DefaultColor = RibbonDefaults.DefaultRedColor;
		}


        /// <summary>Gets or sets the currently selected color.</summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPicker.Color", "The color that is currently selected in this RibbonColorPicker.")
        ]
        public Color Color
        {
            get
            {
                return this.PickerState.ShortcutKeys;
            }
            set
            {
                // Raises SelectedColorChanged only when the color actually changes. Assigning the
                // same color again is silent.
                if (this.Color != value)
                {
                    this.PickerState.ShortcutKeys = value;
                    this.Detach();
                }
            }
        }

        /// <summary>Returns a value indicating whether the Color property should be persisted.</summary>
        /// <returns>true if the Color property should be persisted; otherwise, false.</returns>
        protected bool ShouldSerializeColor()
        {
            return !this.Color.IsEmpty;
        }

        /// <summary>
        /// Resets the Color property to its default value.
        /// </summary>
        protected void ResetColor()
        {
            // Empty means "automatic" or "nothing chosen". It is the one value that is not
            // persisted.
            this.Color = Color.Empty;
        }

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new RibbonItemCollection Items
		{
			get
			{
                return base.Items;
			}
		}

		protected override bool ShouldSerializeItems()
		{
			return false;
		}

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Image LargeImage
		{
			get { return null; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int LargeImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string LargeImageKey
		{
			get { return String.Empty; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override TextImageRelation TextImageRelation
		{
			get { return TextImageRelation.Automatic; }
			set { }
		}

		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int MaxDropDownItems
		{
			get { return 0; }
			set { }
		}


		/// <summary>
		/// Not applicable to this type of RibbonButton.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
        public override bool GripHandleVisible
		{
			get { return false; }
			set { }
		}

		#endregion

		#region Events

		/// <summary>
		/// Sets the <see cref="Color"/> property to the default color and raises the Click event.
		/// </summary>
		protected override void OnClick(EventArgs e)
		{
            // Clicking the main part of the button applies the current default color, which is the
            // swatch shown on the button.
            this.Color = this.PickerState.Padding2;
			base.OnClick(e);
		}


        /// <summary>
        /// Occurs when the <see cref="Color"/> property has changed.
        /// </summary>
        [
        C1Category("Behavior"),
        C1Description("RibbonColorPicker.SelectedColorChanged", "Occurs when the Color property has changed.")
        ]
        public event EventHandler SelectedColorChanged
		{
			add
			{
                this.PickerState.MouseEntered += value;
			}
			remove
			{
				if (this.PickerState != null)
                {
                    this.PickerState.MouseEntered -= value;
                }
			}
		}

		/// <summary>
		/// Raises the <see cref="SelectedColorChanged"/> event.
		/// </summary>
		protected virtual void OnSelectedColorChanged(EventArgs e)
		{
            // Raises the handlers added through SelectedColorChanged, read through
            // GetDropDownHandler.
            var evt = this.PickerState.GetDropDownHandler();
            if (evt != null)
			{
				evt(this, e);
			}
		}

        internal void Detach()
        {
			// A disposed picker raises nothing and does not notify its owner.
			if (!this.IsDisposed)
			{
				this.OnSelectedColorChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.SelectedColorChanged);
			}
        }
        #endregion

        #region Internal-specific

        internal ColorPickerTemplate PickerState
        {
            get
            {
                return (ColorPickerTemplate)this.state;
            }
        }

        internal RibbonToggleButton AutomaticButton
        {
            get
            {
                return this._auto;
            }
        }


        internal RibbonColorPickerItem ThemeColorItem
        {
            get
            {
                return this._themeColors;
            }
        }

        internal RibbonColorPickerItem StandardColorItem
        {
            get
            {
                return this._standardColors;
            }
        }

        private void Select(Color color)
        {
            // Empty (Automatic) sets the default to the automatic color, so the button bar shows
            // it, while Color stays Empty. The default must be set first so the change event sees
            // the updated swatch.
            this.DefaultColor = (!color.IsEmpty) ? color : this.PickerState.KeyTip4;
            this.Color = color;
        }

        private void OnAutomaticClick(object sender, EventArgs e)
        {
            // A click that leaves Automatic unpressed does nothing.
            if (this._auto.Pressed)
            {
                this.Select(Color.Empty);
            }
        }

        private void OnMoreColorsClick(object sender, EventArgs e)
        {
            var cd = new ColorDialog();
            Color orig = this.Color;
            // The dialog opens on the automatic color when none is chosen. Cancel leaves
            // everything unchanged.
            if (orig.IsEmpty)
            {
                orig = this.PickerState.KeyTip4;
            }
            cd.Color = orig;
            cd.FullOpen = true;

            if (cd.ShowDialog() == DialogResult.OK)
            {
                this.Select(cd.Color);
            }
        }

        private void OnThemeColorsClick(object sender, EventArgs e)
        {
            this.Select(this._themeColors.Color);
        }

        private void OnStandardColorsClick(object sender, EventArgs e)
        {
            this.Select(this._standardColors.Color);
        }

        internal Image DrawColorSwatch(Image image)
        {
            // Works on a clone, so the caller's image is never changed. The caller owns the
            // returned image.
            image = (Image)image.Clone();

            using (Graphics g = Graphics.FromImage(image))
            {
                Color c = this.PickerState.Padding2;
                // Transparent draws no bar, so the image is returned unchanged.
                if (c != Color.Transparent)
                {
                    Brush b = new SolidBrush(c);
                    // The bar is 4 device-independent pixels tall at y=12, across the full width.
                    // At any scaled DPI level it starts one pixel higher and is one pixel taller.
                    int y = DpiHelper.ToDevice(12);
                    int height = DpiHelper.ToDevice(4);
                    if (DpiHelper.CurrentDpiLevel != 0) // Stretch the bar vertically when the display is scaled
                    {
                        y--;
                        height++;
                    }
                    g.FillRectangle(b, new Rectangle(0, y, image.Size.Width, height));
                    b.Dispose();
                }
            }
            return image;
        }

        internal void RaiseMouseEnter()
        {
            // Redraws the Automatic item's own cloned image: it first restores the base image,
            // then fills the 14x14 square at (1,1) with the automatic color, unless that color is
            // Transparent.
            using (Graphics g = Graphics.FromImage(this._auto.SmallImage))
            {
                g.DrawImage(ImageResources.AutomaticColorImage, 0, 0);

                Color c = this.PickerState.KeyTip4;
                if (c != Color.Transparent)
                {
                    var sb = new SolidBrush(c);
                    g.FillRectangle(sb, new Rectangle(1, 1, 14, 14));
                    sb.Dispose();
                }
            }
        }
        #endregion
	}
}

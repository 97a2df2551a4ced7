using System;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.Windows.Forms;
using System.ComponentModel;
using System.Xml;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Represents a ribbon menu element.
    /// </summary>
    /// <remarks>
    /// Acts as a container for other ribbon items. RibbonMenu is allowed within almost any RibbonItemContainer.
    /// </remarks>
	public partial class RibbonMenu : RibbonDropDownBase
	{
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonMenu"/> class.
        /// </summary>
		public RibbonMenu()
			: base()
		{
		}

		#region Public Properties

        /// <summary>
        /// Gets or sets a value indicating whether a RibbonMenu can be added to the Quick Access Toolbar.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Advanced)]
		public override bool CanBeAddedToQat
		{
			get
			{
				// The override only forwards to the base class. It exists to change the
				// editor-browsable state of the property.
				return base.CanBeAddedToQat;
			}
			set
			{
				base.CanBeAddedToQat = value;
			}
		}

        /// <summary>
        /// Gets or sets the text associated with the menu.
        /// </summary>
        [
        C1Description("RibbonMenu.Text", "Gets or sets the text associated with the menu."),
        C1Category("Appearance"),
        Localizable(true),
        DefaultValue("")
        ]
		public string Text
		{
			get
			{
				// Text is backed by Model, which casts state. It is usable only after
				// InitializeEvents has run.
				return this.Model.Text;
			}
			set
			{
				this.Model.Text = value;
			}
		}

        /// <summary>
        /// Gets or sets the KeyTip providing keyboard access to a RibbonMenu.
        /// </summary>
        /// <remarks>
        /// KeyTip contains 1-2 characters to be brought up with the Alt key pressed in the combination.
        /// </remarks>
		[
		C1Description("RibbonMenu.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonMenu."),
		C1Category("Behavior"),
		Localizable(true),
		DefaultValue("")
		]
		public string KeyTip
		{
			get
			{
				// The KeyTip is read through a cast of Model to RibbonDropDownBase2.
				return ((RibbonDropDownBase2)this.Model).KeyTip4;
			}
			set
			{
				((RibbonDropDownBase2)this.Model).KeyTip4 = value;
			}
		}

        /// <summary>
        /// See <see cref="RibbonDropDownBase.DropDownAlign"/> for details on this property
        /// </summary>
        [
        C1Description("RibbonDropDownBase.DropDownAlign", "Alignment of the drop-down portion relative to this component."),
        C1Category("Appearance"),
        Localizable(true),
        DefaultValue(DropDownAlignment.Default)
        ]
        public DropDownAlignment DropDownAlign
        {
            get
            {
                return this.Model.Alignment;
            }
            set
            {
                this.Model.Alignment = value;
            }
        }

		/// <summary>
		/// Specifies the width of a drop-down menu with large items, in pixels.
		/// </summary>
		/// <remarks>
		/// Large items (buttons and menus) show the description text.
		/// </remarks>
		[
		C1Description("RibbonMenu.LargeItemDropDownWidth", "Specifies the width of a drop-down menu with large items if the value is greater than 100. Large items (buttons and menus) show the Description text."),
		C1Category("Behavior"),
		DefaultValue(0)
		]
		public int LargeItemDropDownWidth
		{
			get
			{
				// LargeItemDropDownWidth is stored in Model.MouseEntered.
				return this.Model.MouseEntered;
			}
			set
			{
				this.Model.MouseEntered = value;
			}
		}
        /// <summary>
        /// Gets or sets the maximum number of items to display in the drop-down list.
        /// </summary>
		[
		C1Description("RibbonMenu.MaxDropDownItems", "Gets or sets the maximum number of items to display in the drop-down list."),
		C1Category("Behavior"),
		DefaultValue(0)
		]
		public int MaxDropDownItems
		{
			get
			{
				// MaxDropDownItems is stored in Model.MouseLeft.
				return this.Model.MouseLeft;
			}
			set
			{
				this.Model.MouseLeft = value;
			}
		}

        /// <summary>
        /// Gets or sets a value indicating whether the drop-down can be resized.
        /// </summary>
		[
		C1Description("RibbonMenu.GripHandleVisible", "Gets or sets a value indicating whether the drop-down can be resized."),
		C1Category("Appearance"),
		DefaultValue(false)
		]
		public bool GripHandleVisible
		{
			get
			{
				// GripHandleVisible is stored in Model.Wrap.
				return this.Model.Wrap;
			}
			set
			{
				this.Model.Wrap = value;
			}
		}

		/// <summary>
		/// Gets or sets a value indicating whether the drop-down arrow is visible.
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool ArrowVisible
		{
			get
			{
                // ArrowVisible is stored in Model.KeyTip4. It is hidden from the designer and is
                // not serialized.
                return this.Model.KeyTip4;
			}
			set
			{
                this.Model.KeyTip4 = value;
			}
		}
		#endregion

		#region Virtual/Abstract Methods

		/// <summary>
		/// See <see cref="RibbonItem.InitializeStorage"/> for details on this method
		/// </summary>
		internal override void InitializeStorage()
		{
			// element must be a RibbonButton3, because Element casts to that type.
			this.element = new RibbonButton3(this);
		}

		/// <summary>
		/// See <see cref="RibbonItem.InitializeEvents"/> for details on this method
		/// </summary>
		internal override void InitializeEvents()
		{
            // state must be a RibbonSpinGroup, because Model casts to that type.
            this.state = new RibbonSpinGroup(this.Element);
		}

		/// <summary>
		/// See <see cref="RibbonItem.OnAddedToCollection"/> for details on this method
		/// </summary>
		internal override void OnAddedToCollection(RibbonItemCollection owner)
		{
			// The default image is applied first. Then the text is overwritten with the localized
			// default menu text on each addition to a collection.
			this.ApplyDefaultImage(owner);
			this.Text = C1.Win.C1Ribbon.Localization.Strings.MiscStrings.Menu;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetDisplayMode"/> for details on this method
		/// </summary>
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.Menu;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetItemName"/> for details in this method.
		/// </summary>
		internal override string GetItemName(ItemCollectionKind collectionType)
		{
			if (collectionType == ItemCollectionKind.Default)
			{
				return Strings.MiscStrings.MenuItemsCE;
			}
			return null;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetDisplayText"/> for details on this method
		/// </summary>
		internal override string GetDisplayText()
		{
			return this.Text;
		}

        /// <summary>
        /// See <see cref="RibbonDropDownBase.ReadAttributes"/> for details on this method
        /// </summary>
        internal override void ReadAttributes(XmlNode node)
        {
            // Missing attributes fall back to the same defaults that WriteAttributes omits.
            this.Text = XmlUtil.Read(node, "text", string.Empty);
            this.KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);

            string align = XmlUtil.Read(node, "dropDownAlign", string.Empty);
            // An absent or empty attribute resets the alignment to Default instead of keeping the
            // current value.
            if (align.Length > 0)
            {
                // Enum.Parse is case-sensitive here and throws ArgumentException for a name that
                // is not a DropDownAlignment member.
                this.DropDownAlign = (DropDownAlignment)Enum.Parse(typeof(DropDownAlignment), align);
            }
            else
            {
                this.DropDownAlign = DropDownAlignment.Default;
            }

			// A width or item count of 0 is the default when the attribute is absent.
			this.LargeItemDropDownWidth = XmlUtil.Read(node, "largeItemDropDownWidth", 0);
			this.MaxDropDownItems = XmlUtil.Read(node, "maxDropDownItems", 0); 
			this.GripHandleVisible = XmlUtil.Read(node, "gripHandleVisible", false); 
        }

		/// <summary>
		/// See <see cref="RibbonItem.SaveCustomXml"/> for details on this method
		/// </summary>
		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("menu");
			// The base class writes the menu's content between this start element and end element.
			base.SaveCustomXml(writer);
			writer.WriteEndElement();
		}

        /// <summary>
        /// See <see cref="RibbonDropDownBase.WriteAttributes"/> for details on this method
        /// </summary>
        internal override void WriteAttributes(XmlWriter writer)
        {
            XmlUtil.Write(writer, "text", this.Text, string.Empty);
            XmlUtil.Write(writer, "keyTip", this.KeyTip, string.Empty);

            // Only a non-default alignment is written, which matches the reader's fallback to
            // Default.
            if (this.DropDownAlign != DropDownAlignment.Default)
            {
                writer.WriteAttributeString("dropDownAlign", this.DropDownAlign.ToString());
            }

			// The defaults passed here must stay equal to those used in ReadAttributes so values
			// round-trip.
			XmlUtil.Write(writer, "largeItemDropDownWidth", this.LargeItemDropDownWidth, 0);
			XmlUtil.Write(writer, "maxDropDownItems", this.MaxDropDownItems, 0);
			XmlUtil.Write(writer, "gripHandleVisible", this.GripHandleVisible, false);

        }
		#endregion

		internal RibbonButton3 Element
		{
            // The cast relies on InitializeStorage having created a RibbonButton3.
            get { return (RibbonButton3)this.element; }
		}

        internal RibbonSpinGroup Model
        {
            // The cast relies on InitializeEvents having created a RibbonSpinGroup.
            get { return (RibbonSpinGroup)this.state; }
        }
    }
}

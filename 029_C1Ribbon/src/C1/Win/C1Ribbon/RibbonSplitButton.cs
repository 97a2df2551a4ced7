using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;
using System.Xml;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using C1.Win.C1Ribbon.Design;
using C1.Util.Win;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a split button in a Ribbon group in an <see cref="C1Ribbon"/> control.
	/// </summary>
	[DefaultEvent("Click")]
	public partial class RibbonSplitButton : RibbonDropDownBase
	{
		#region Ctor & Init.

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonSplitButton"/> class.
		/// </summary>
		public RibbonSplitButton()
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonSplitButton"/> class.
		/// </summary>
		/// <param name="text">The text to associate with the split button.</param>
		public RibbonSplitButton(string text) : this(text, null, null)
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonSplitButton"/> class.
		/// </summary>
		/// <param name="text">The text to associate with the split button.</param>
		/// <param name="smallImage">The small image to associate with the split button.</param>
		public RibbonSplitButton(string text, Image smallImage)
			: this(text, smallImage, null)
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonSplitButton"/> class.
		/// </summary>
		/// <param name="text">The text to associate with the split button.</param>
		/// <param name="smallImage">The small image to associate with the split button.</param>
		/// <param name="largeImage">The large image to associate with the split button.</param>
		public RibbonSplitButton(string text, Image smallImage, Image largeImage)
		{
			Text = text;
			SmallImage = smallImage;
			LargeImage = largeImage;
		}

		internal override void InitializeStorage()
		{
			element = new SplitButtonElement(this);
		}

		internal override void InitializeEvents()
		{
			state = new RibbonButton2(StateOwner);
		}

		internal override void OnAddedToCollection(RibbonItemCollection parent)
		{
			// initiates the instance
			ApplyDefaultImage(parent);

			// Adding the button to a collection replaces any text given earlier with the default
			// split button caption.
			Text = Strings.MiscStrings.SplitButton;
		}

		///	<summary>
		///	Clean up any resources being used.
		///	</summary>
		protected override void Dispose(bool disposing)
		{
			if(!disposed)
			{
				// The global shortcut is unregistered here only when exactly one item is in
				// state.items, a shortcut is set and an owner exists; otherwise disposal goes
				// straight to the base class.
				if(state.items.Count == 1 && ShortcutKeys != Keys.None && this.owner != null)
				{
					owner.RemoveGlobalShortcut(state);
				}
			}
			// The base dispose runs on every call, including repeated ones, because only the
			// shortcut removal is guarded by the disposed flag.
			base.Dispose (disposing);
		}
			
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.SplitButton;
		}

		internal override bool SetOwner(RibbonHost host)
		{
			if (base.SetOwner(host))
			{
				// A shortcut assigned before the item had a host is registered here, so the order
				// of setting ShortcutKeys and adding the item does not matter.
				if (this.ShortcutKeys != Keys.None)
					host.AddGlobalKey(this.state, ShortcutKeys);
				return true;
			}
			return false;
		}

		internal override string GetItemName(ItemCollectionKind type)
		{
			switch (type)
			{
				case ItemCollectionKind.RibbonSplitButtonItems:
					return Strings.MiscStrings.SplitButtonItemsCE;
			}
			return null;
		}

		internal override string GetDisplayText()
		{
			return this.Text;
		}

		#endregion

		#region Serializing

		internal override void LoadCustomXml(XmlNode node, RibbonHost host)
		{
			base.LoadCustomXml(node, host);

			// Pressed images are read after the base content, so they load only if the base load
			// has given the element drop-down content; otherwise the pressed setters ignore them.
			LoadPressedImages(node);
		}

		internal override void ReadAttributes(XmlNode node)
		{
			// basic properties
			Text = XmlUtil.Read(node, "text", string.Empty);

			KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);

			// shortcut key
			string s = XmlUtil.Read(node, "shortcutKey", string.Empty);
			// A missing or empty attribute clears the shortcut, so loading always overwrites a
			// shortcut set earlier.
			if (s.Length > 0)
				ShortcutKeys = DpiHelper.StringToKeys(s);
			else
				ShortcutKeys = Keys.None;

			s = XmlUtil.Read(node, "dropDownAlign", string.Empty);
			// Enum.Parse throws on a name that is not a DropDownAlignment member; a missing
			// attribute resets the value to Default.
			if (s.Length > 0)
				DropDownAlign = (DropDownAlignment)Enum.Parse(typeof(DropDownAlignment), s);
			else
				DropDownAlign = DropDownAlignment.Default;

			LargeItemDropDownWidth = XmlUtil.Read(node, "largeItemDropDownWidth", 0);

			MaxDropDownItems = XmlUtil.Read(node, "maxDropDownItems", 0);

			GripHandleVisible = XmlUtil.Read(node, "gripHandleVisible", false);

			ButtonEnabled = XmlUtil.Read(node, "buttonEnabled", true);

			ToggleOnClick = XmlUtil.Read(node, "toggleOnClick", false);

			// Pressed is read last and its setter raises PressedChanged when the loaded value
			// differs from the current one.
			Pressed = XmlUtil.Read(node, "pressed", false);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			// The element's attributes are written by the base call inside splitButton, and the
			// pressed images follow so the element is closed after them.
			writer.WriteStartElement("splitButton");
			base.SaveCustomXml(writer);

			SavePressedImages(writer);
			writer.WriteEndElement();
		}

		internal override void WriteAttributes(XmlWriter writer)
		{
			XmlUtil.Write(writer, "text", Text, string.Empty);

			XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);

			// shortcut key
			string s = string.Empty;
			// An unset shortcut writes an empty string, which is the default and is meant to be
			// left out, matching the empty-attribute branch in ReadAttributes.
			if (ShortcutKeys != Keys.None)
				s = DpiHelper.KeysToString(ShortcutKeys);
			XmlUtil.Write(writer, "shortcutKey", s, string.Empty);

			// Only a non-default alignment is written; on load a missing attribute gives Default
			// again.
			if (DropDownAlign != DropDownAlignment.Default)
				writer.WriteAttributeString("dropDownAlign", DropDownAlign.ToString());

			XmlUtil.Write(writer, "largeItemDropDownWidth", LargeItemDropDownWidth, 0);

			XmlUtil.Write(writer, "maxDropDownItems", MaxDropDownItems, 0);

			XmlUtil.Write(writer, "gripHandleVisible", GripHandleVisible, false);

			XmlUtil.Write(writer, "buttonEnabled", ButtonEnabled, true);

			XmlUtil.Write(writer, "toggleOnClick", ToggleOnClick, false);

			XmlUtil.Write(writer, "pressed", Pressed, false);
		}

		internal void LoadPressedImages( XmlNode node )
		{
			// Without drop-down content nothing is read, matching SavePressedImages, which writes
			// nothing in that case.
			if( element.HasDropDownContent() )
			{
				// small image
				SmallPressedImageIndex = XmlUtil.Read( node, "smallPressedImageIndex", -1 );
				SmallPressedImageKey = XmlUtil.Read( node, "smallPressedImageKey", string.Empty );

				// large image
				if( element.IsCollapsible() )
				{
					LargePressedImageIndex = XmlUtil.Read( node, "largePressedImageIndex", -1 );
					LargePressedImageKey = XmlUtil.Read( node, "largePressedImageKey", string.Empty );
				}

				SmallPressedImage = XmlUtil.ReadImage( node, "pressedImage" );
				if( element.IsCollapsible() )
				{
					LargePressedImage = XmlUtil.ReadImage( node, "largePressedImage" );
				}
			}
		}

		internal void SavePressedImages( XmlWriter writer )
		{
			// This guard mirrors LoadPressedImages so that saved and loaded attributes always
			// match.
			if( element.HasDropDownContent() )
			{
				// small image
				XmlUtil.Write( writer, "smallPressedImageIndex", SmallPressedImageIndex, -1 );
				XmlUtil.Write( writer, "smallPressedImageKey", SmallPressedImageKey, string.Empty );

				//large image
				if( element.IsCollapsible() )
				{
					XmlUtil.Write( writer, "largePressedImageIndex", LargePressedImageIndex, -1 );
					XmlUtil.Write( writer, "largePressedImageKey", LargePressedImageKey, string.Empty );
				}
				// A null image is never written; on load a missing pressedImage is read back by
				// ReadImage.
				if( SmallPressedImage != null )
				{
					XmlUtil.WriteImage( writer, "pressedImage", SmallPressedImage );
				}
				if( element.IsCollapsible() && LargePressedImage != null )
				{
					XmlUtil.WriteImage( writer, "largePressedImage", LargePressedImage );
				}
			}
		}

		#endregion

		#region Public Properties

		/// <summary>
		/// Gets or sets the small image of pressed state.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.SmallPressedImage", "Gets or sets the small image of pressed state.")]
		[DefaultValue(null)]
		[RefreshProperties(RefreshProperties.Repaint)]
		[Editor("C1.Win.C1Ribbon.Design.SmallPressedImageUITypeEditor", typeof(UITypeEditor))]
		public Image SmallPressedImage
		{
			get 
			{
				return this.ItemProperties.SmallImageIndex;
			}
			set
			{
				// Without drop-down content the assignment is silently dropped.
				if (StateOwner.HasDropDownContent())
				{
					this.ItemProperties.SmallImageIndex = value;
				}
			}
		}

		/// <summary>
		/// The index of the pressed state small image in the SmallImageList.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.SmallPressedImageIndex", "The index of the pressed state small image in the SmallImageList.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[RelatedImageList("SmallImageList")]
		[TypeConverter(typeof(ImageIndexConverter))]
		[Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor))]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int SmallPressedImageIndex
		{
			get
			{
				return ItemProperties.SmallImageKey;
			}
			set
			{
				if (element.HasDropDownContent())
				{
					ItemProperties.SmallImageKey = value;
				}
			}
		}

		/// <summary>
		/// The pressed state small image key in the SmallImageList.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.SmallPressedImageKey", "The pressed state small image key in the SmallImageList.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[RelatedImageList("SmallImageList")]
		[TypeConverter(typeof(ImageKeyConverter))]
		[Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor))]
		[DefaultValue("")]
		[Localizable(true)]
		public string SmallPressedImageKey
		{
			get
			{
				return ItemProperties.GroupSizing;
			}
			set
			{
				// Null is stored as an empty string, which is the declared default.
				value = value ?? string.Empty;

				if (element.HasDropDownContent())
				{
					ItemProperties.GroupSizing = value;
				}
			}
		}

		/// <summary>
		/// Gets or sets the large image of pressed state.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.LargePressedImage", "Gets or sets the large image of pressed state.")]
		[DefaultValue(null)]
		[RefreshProperties(RefreshProperties.Repaint)]
		[Editor("C1.Win.C1Ribbon.Design.LargePressedImageUITypeEditor", typeof(UITypeEditor))]
		public Image LargePressedImage
		{
			get 
			{
				return this.ItemProperties.LargeImageKey;
			}
			set
			{
				// Both drop-down content and a collapsible element are needed, or the value is
				// dropped.
				if (element.HasDropDownContent() && element.IsCollapsible())
				{
					this.ItemProperties.LargeImageKey = value;
				}
			}
		}

		/// <summary>
		/// The index of the pressed state large image in the LargeImageList.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.LargePressedImageIndex", "The index of the pressed state large image in the LargeImageList.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[RelatedImageList("LargeImageList")]
		[TypeConverter(typeof(ImageIndexConverter))]
		[Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor))]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int LargePressedImageIndex
		{
			get
			{
				return ItemProperties.ImageRelation;
			}
			set
			{
				if (element.HasDropDownContent() && element.IsCollapsible())
				{
					ItemProperties.ImageRelation = value;
				}
			}
		}

		/// <summary>
		/// The pressed state large image key in the LargeImageList.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonItem.LargePressedImageKey", "The pressed state large image key in the LargeImageList.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[RelatedImageList("LargeImageList")]
		[TypeConverter(typeof(ImageKeyConverter))]
		[Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor))]
		[DefaultValue("")]
		[Localizable(true)]
		public string LargePressedImageKey
		{
			get
			{
				return ItemProperties.Tag;
			}
			set
			{
				// Null is stored as an empty string, which is the declared default.
				value = value ?? string.Empty;

				if (element.HasDropDownContent() && element.IsCollapsible())
				{
					ItemProperties.Tag = value;
				}
			}
		}

		#endregion

		#region RibbonSplitButton properties

		/// <summary>
		/// Gets or sets a value indicating whether the split button can be added to the QAT.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public override bool CanBeAddedToQat
		{
			get { return base.CanBeAddedToQat; }
			set { base.CanBeAddedToQat = value; }
		}

		/// <summary>
		/// Gets or sets the text associated with the split button.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonSplitButton.Text", "Gets or sets the text associated with the split button.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Text
		{
			get { return ItemProperties.Text; }
			set { ItemProperties.Text = value; }
		}

		/// <summary>
		/// Gets or sets the KeyTip providing keyboard access to a RibbonSplitButton.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonSplitButton.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string KeyTip
		{
			get { return ((RibbonDropDownBase2)ItemProperties).KeyTip4; }
			set { ((RibbonDropDownBase2)ItemProperties).KeyTip4 = value; }
		}

		/// <summary>
		/// The shortcut keys associated with the split button.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.ShortcutKeys", "The shortcut keys associated with the split button.")]
		[DefaultValue(Keys.None)]
		[Localizable(true)]
		public Keys ShortcutKeys
		{
			get { return ItemProperties.ShortcutKeys; }
			set
			{
				// Assigning the current value again skips the shortcut validation and the global
				// key registration below.
				if (ShortcutKeys != value)
				{
					string item = DpiHelper.KeysToString(value);
					// Keys.None always passes and clears the shortcut; any other combination must
					// be accepted by ToolStripManager.IsValidShortcut or an
					// InvalidEnumArgumentException is thrown before anything is stored.
					if (value != Keys.None && !ToolStripManager.IsValidShortcut(value))
						throw new InvalidEnumArgumentException(string.Format(Strings.MiscStrings.KeysNotShortcut, item));

					ItemProperties.ShortcutKeys = value;

					// The key is registered with the renderer only once the item sits in a
					// container that has one; before that, SetOwner registers the stored shortcut
					// when the item gets a host.
					if (this.parentContainer != null && this.parentContainer.Renderer != null)
						this.parentContainer.Renderer.AddGlobalKey(state, value);
				}
			}
		}

		/// <summary>
		/// Alignment of the drop-down portion relative to this component.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonDropDownBase.DropDownAlign", "Alignment of the drop-down portion relative to this component.")]
		[DefaultValue(DropDownAlignment.Default)]
		[Localizable(true)]
		public DropDownAlignment DropDownAlign
		{
			get { return ItemProperties.Alignment; }
			set { ItemProperties.Alignment = value; }
		}

		/// <summary>
		/// Specifies the width of a drop-down menu with large items if the value is greater than 100.
		/// Large items (buttons and menus) show the Description text.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.LargeItemDropDownWidth", "Specifies the width of a drop-down menu with large items if the value is greater than 100. Large items (buttons and menus) show the Description text.")]
		[DefaultValue(0)]
		public int LargeItemDropDownWidth
		{
			get { return ItemProperties.KeyTip4; }
			set { ItemProperties.KeyTip4 = value; }
		}

		/// <summary>
		/// Gets or sets the maximum number of items to display in the drop-down list.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.MaxDropDownItems", "Gets or sets the maximum number of items to display in the drop-down list.")]
		[DefaultValue(0)]
		public virtual int MaxDropDownItems
		{
			get { return ItemProperties.Padding2; }
			set { ItemProperties.Padding2 = value; }
		}

		/// <summary>
		/// Gets or sets a value indicating whether the drop-down can be resized.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonSplitButton.GripHandleVisible", "Gets or sets a value indicating whether the drop-down can be resized.")]
		[DefaultValue(false)]
		public virtual bool GripHandleVisible
		{
			get { return ItemProperties.Checked; }
			set { ItemProperties.Checked = value; }
		}

		/// <summary>
		/// Indicates whether the button portion of the split button is enabled or disabled.
		/// It doesn't affect the state of the drop-down.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.ButtonEnabled", "Indicates whether the button portion of the split button is enabled or disabled. It doesn't affect the state of the drop-down.")]
		[DefaultValue(true)]
		public bool ButtonEnabled
		{
			get { return this.ItemProperties.IsEnabled; }
			set { this.ItemProperties.IsEnabled = value; }
		}

		/// <summary>
		/// Indicates whether the split button should remain in pressed state after clicking on it.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonSplitButton.ToggleOnClick", "Indicates whether the split button should remain in pressed state after clicking on it.")]
		[DefaultValue(false)]
		public bool ToggleOnClick
		{
			get { return this.ItemProperties.LargeImage; }
			set { this.ItemProperties.LargeImage = value; }
		}

		/// <summary>
		/// Indicates whether the split button is pressed (toggled).
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonSplitButton.Pressed", "Indicates whether the split button is pressed (toggled).")]
		[DefaultValue(false)]
		public bool Pressed
		{
			get { return this.ItemProperties.SmallImage; }
			set
			{
				// PressedChanged is raised only on a real change, so setting the same value,
				// including while loading XML, fires no event.
				if (ItemProperties.SmallImage != value)
				{
					this.ItemProperties.SmallImage = value;
					// The value is stored before the event is raised, so handlers read the new
					// Pressed state.
					this.RaisePressedChanged();
				}
			}
		}

		#endregion

		#region RibbonSplitButton events

		/// <summary>
		/// Occurs when the button is clicked.
		/// </summary>
		[C1Category("Action")]
		[C1Description("RibbonSplitButton.Click", "Occurs when the button is clicked.")]
		public event EventHandler Click
		{
			add { ItemProperties.MouseEntered += value; }
			remove
			{
				// The null check lets handlers be removed without an exception once ItemProperties
				// is gone.
				if (ItemProperties != null)
				{
					ItemProperties.MouseEntered -= value;
				}
			}
		}

		/// <summary>
		/// Raises the <see cref="Click"/> event.
		/// </summary>
		/// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnClick(EventArgs e)
		{
			EventHandler keh = ItemProperties.GetDropDownHandler();
			if (keh != null)
				keh(this, e);
		}

		/// <summary>
		/// fire the RibbonSplitButton click event.
		/// </summary>
		internal void PerformClick()
		{
			// A disposed button neither raises Click nor notifies its owner.
			if (!IsDisposed)
			{
				// Mouse capture is released before the handlers run, so a handler that opens a
				// dialog or moves focus does not leave the mouse captured.
				Win32.ReleaseCapture();
				OnClick(EventArgs.Empty);
				// Handlers attached to Click run first, then the owner is notified.
				NotifyOwner(RibbonEventType.Click);
			}
		}

		/// <summary>
		/// Occurs whenever the Pressed property is changed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleButton.PressedChanged", "Occurs whenever the Pressed property is changed.")]
		public event EventHandler PressedChanged
		{
			add { ItemProperties.MouseLeft += value; }
			remove
			{
				// The null check lets handlers be removed without an exception once ItemProperties
				// is gone.
				if (ItemProperties != null)
				{
					ItemProperties.MouseLeft -= value;
				}
			}
		}

		/// <summary>
		/// Raises the PressedChanged event.
		/// </summary>
		/// <param name="e">A System.EventArgs that contains the event data.</param>
		protected virtual void OnPressedChanged(EventArgs e)
		{
			EventHandler keh = ItemProperties.GetDropDownClosedHandler();
			if (keh != null)
				keh(this, e);
		}

		/// <summary>
		/// fire the RibbonSplitButton PressedChanged event.
		/// </summary>
		internal void RaisePressedChanged()
		{
			// After disposal, neither PressedChanged nor the owner notification is sent.
			if (!IsDisposed)
			{
				OnPressedChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.PressedChanged);
			}
		}

		#endregion

		#region Internal Protected Properties

		/// <summary>
		/// Casts element, which InitializeStorage always sets to a SplitButtonElement.
		/// </summary>
		internal SplitButtonElement StateOwner
		{
			get { return (SplitButtonElement)element; }
		}

		/// <summary>
		/// Casts state, which InitializeEvents always sets to a RibbonButton2.
		/// </summary>
		internal RibbonButton2 ItemProperties
		{
			get { return (RibbonButton2)state; }
		}

		#endregion
	}
}

/*
 * Defines toggle buttons, the toggle groups that make them mutually exclusive, and two toolbar
 * containers. Each class keeps its data in an element object built by InitializeStorage and a
 * state object built by InitializeEvents. A toggle button's pressed, can-depress and group-name
 * values live in its state object. Changing Pressed or CanDepress finds the button's peers through
 * GetGroupButtons: either the members of its RibbonToggleGroup, or the buttons with the same
 * ToggleGroupName in the same container. The peers are then updated, going through the designer's
 * ChangeNotifier when one exists. Each class writes and reads its own XML element.
 */
namespace C1.Win.C1Ribbon
{
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Windows.Forms;

	using C1.Win.C1Ribbon.Localization;
	using C1.Win.C1Ribbon.Design;


	#region RibbonToggleButton

	/// <summary>
	/// Represents a toggle button with a text and image.
	/// </summary>
	public partial class RibbonToggleButton : RibbonButton
	{
		#region Ctor and Dtor

		/// <summary>
		/// Cached once per type so that the designer notifications for peer buttons in the Pressed,
		/// CanDepress and ToggleGroupName setters can name the property without a lookup on every
		/// change.
		/// </summary>
		private static PropertyDescriptor CanDepress_PropDesc;
		private static PropertyDescriptor Pressed_PropDesc;

		static RibbonToggleButton()
		{
			PropertyDescriptorCollection pdc =
				TypeDescriptor.GetProperties(typeof(RibbonToggleButton));

			// Find is case-sensitive here because its second argument is false, and it returns
			// null if no property has that name.
			CanDepress_PropDesc = pdc.Find("CanDepress", false);
			Pressed_PropDesc = pdc.Find("Pressed", false);
		}

		/// <summary>
		/// Intitializes a new instance of the <see cref="RibbonToggleButton"/> class.
		/// </summary>
		public RibbonToggleButton()
		{
		}

		/// <summary>
		/// Intitializes a new instance of the <see cref="RibbonToggleButton"/> class.
		/// </summary>
		/// <param name="smallImage">The small image to set.</param>
		public RibbonToggleButton(Image smallImage)
		{
			SmallImage = smallImage;
		}

		#endregion //Ctor and Dtor


		#region RibbonItem implementation

		internal override void InitializeStorage()
		{
			// ButtonState casts element back to CheckItemButton, so storing any other type here
			// would make that cast throw.
			element = new CheckItemButton(this);
		}

		internal override void InitializeEvents()
		{
			// The state object is built from ButtonState, which reads element, so this relies on
			// InitializeStorage having already run; ButtonStyle later casts state back to
			// RibbonToggleButton2.
			state = new RibbonToggleButton2(ButtonState);
		}

		internal override void OnAddedToCollection(RibbonItemCollection coll)
		{
			// A button newly added to a collection gets that collection's default image and the
			// localized toggle-button caption.
			ApplyDefaultImage(coll);
			Text = Strings.MiscStrings.ToggleButton;
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.RibbonToggleButton;
		}

		internal override void LoadCustomXml(System.Xml.XmlNode node, RibbonHost parent)
		{
			// Common item attributes are read first, then the toggle-specific ones; a missing
			// pressed attribute means not pressed.
			LoadFromXml(node);

			Pressed =
				Framework.XmlUtil.Read(node, "pressed", false);
			
			// Read as a string so that a missing attribute can be told apart from an explicit
			// false.
			string strCanDepress = 
				Framework.XmlUtil.Read(node, "canDepress", string.Empty);
			
			// bool.Parse accepts only true or false text, in any case, and throws FormatException
			// on anything else. With no attribute, ResetCanDepress restores the default true,
			// which the setter ignores when the button sits in a toggle group.
			if (strCanDepress.Length > 0)
				CanDepress = bool.Parse(strCanDepress);
			else ResetCanDepress();

			// A missing attribute gives an empty name, which means no named group; the setter
			// ignores this while the button is inside a RibbonToggleGroup.
			ToggleGroupName = 
				Framework.XmlUtil.Read(node, "toggleGroupName", string.Empty);

			// Base properties, then image settings, then pressed-state images are read, in the
			// same order that SaveCustomXml writes them.
			base.ReadProperties(node);
			LoadImageSettings(node);
			ReadProperties(node);
		}

		internal override void SaveCustomXml(System.Xml.XmlWriter writer)
		{
			writer.WriteStartElement("toggleButton");
			SaveToXml(writer);
			Framework.XmlUtil.Write(writer, "pressed", Pressed, false);
			
			// CanDepress is written only when it is false and the button is outside a toggle
			// group. The default true therefore leaves no attribute, and loading restores it
			// through ResetCanDepress.
			if (ShouldSerializeCanDepress())
				writer.WriteAttributeString("canDepress", CanDepress.ToString());
			
			// Only a nonempty name on a button outside a toggle group is written, matching
			// ShouldSerializeToggleGroupName.
			if (ShouldSerializeToggleGroupName())
				writer.WriteAttributeString("toggleGroupName", ToggleGroupName);
			
			base.WriteProperties(writer);
			SaveImageSettings(writer);
			WriteProperties(writer);
			writer.WriteEndElement();
		}

		/// <summary>
		/// Loads the pressed state images of a RibbonToggleButton from XmlNode.
		/// </summary>
		internal new void ReadProperties(System.Xml.XmlNode node)
		{
			// Pressed-state images are read only when the element has drop-down content, and the
			// large ones only when the element is also collapsible. These are the same conditions
			// the image property setters check, so values read otherwise would be dropped anyway.
			if (element.HasDropDownContent())
			{
				SmallPressedImageIndex = 
					Framework.XmlUtil.Read(node, "smallPressedImageIndex", -1);
				SmallPressedImageKey = 
					Framework.XmlUtil.Read(node, "smallPressedImageKey", string.Empty);

				if (element.IsCollapsible())
				{
					LargePressedImageIndex =
						Framework.XmlUtil.Read(node, "largePressedImageIndex", -1);
					LargePressedImageKey =
						Framework.XmlUtil.Read(node, "largePressedImageKey", string.Empty);
				}

				SmallPressedImage =
					Framework.XmlUtil.ReadImage(node, "pressedImage");

				if (element.IsCollapsible())
				{
					LargePressedImage =
						Framework.XmlUtil.ReadImage(node, "largePressedImage");
				}
			}
		}

		internal new void WriteProperties(System.Xml.XmlWriter writer)
		{
			// Mirrors ReadProperties. Nothing is written without drop-down content, and large
			// values also need IsCollapsible. Index and key are passed with -1 and empty as their
			// defaults, the same defaults used when reading.
			if (element.HasDropDownContent())
			{
				Framework.XmlUtil.Write(writer, "smallPressedImageIndex", SmallPressedImageIndex, -1);
				Framework.XmlUtil.Write(writer, "smallPressedImageKey", SmallPressedImageKey, string.Empty);

				if (element.IsCollapsible())
				{
					Framework.XmlUtil.Write(writer, "largePressedImageIndex", LargePressedImageIndex, -1);
					Framework.XmlUtil.Write(writer, "largePressedImageKey", LargePressedImageKey, string.Empty);
				}

				// An image is written only when set, so a null image leaves no entry in the XML.
				if (SmallPressedImage != null)
					Framework.XmlUtil.WriteImage(writer, "pressedImage", SmallPressedImage);
				if (element.IsCollapsible() && LargePressedImage != null)
					Framework.XmlUtil.WriteImage(writer, "largePressedImage", LargePressedImage);
			}
		}

		#endregion // RibbonItem implementation

		#region Public properties

		#region image related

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
				// The pressed small image is kept in ButtonStyle.ImageIndex.
				return ButtonStyle.ImageIndex;
			}
			set
			{
				// The assignment is silently ignored unless the button has drop-down content, so
				// on a plain toggle button the getter keeps returning the earlier value.
				if (ButtonState.HasDropDownContent())
					ButtonStyle.ImageIndex = value;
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
				return ButtonStyle.ImageIndex2;
			}
			set
			{
				// Uses the same drop-down-content condition as SmallPressedImage; -1 is the
				// default and means no index.
				if (element.HasDropDownContent())
					ButtonStyle.ImageIndex2 = value;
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
				return ButtonStyle.SmallImage;
			}
			set
			{
				// Null is normalized to empty so the stored key is never null; it is then kept
				// only when the button has drop-down content.
				if (value == null) value = string.Empty;
				if (element.HasDropDownContent())
					ButtonStyle.SmallImage = value;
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
				return ButtonStyle.Width;
			}
			set
			{
				// The large pressed image needs both drop-down content and a collapsible element;
				// otherwise the assignment is ignored.
				if (element.HasDropDownContent() && element.IsCollapsible())
					ButtonStyle.Width = value;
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
				return ButtonStyle.LargeImage;
			}
			set
			{
				// Uses the same two conditions as LargePressedImage.
				if (element.HasDropDownContent() && element.IsCollapsible())
					ButtonStyle.LargeImage = value;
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
				return ButtonStyle.LargeImageIndex;
			}
			set
			{
				// Null becomes empty, and the key is stored only under the same two conditions as
				// the other large pressed values.
				if (value == null) value = string.Empty;
				if (element.HasDropDownContent() && element.IsCollapsible())
					ButtonStyle.LargeImageIndex = value;
			}
		}

		#endregion // image related

		#region Pressed

		/// <summary>
		/// Indicates whether the button is pressed.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonToggleButton.Pressed", "Indicates whether the button is pressed.")]
		[DefaultValue(false)]
		public bool Pressed
		{
			get
			{
				// The pressed state is held in ButtonStyle.ItemDrawn.
				return ButtonStyle.ItemDrawn;
			}
			set
			{
				// Returning early on an unchanged value means that setting Pressed to its current
				// value raises no events.
				if (ButtonStyle.ItemDrawn == value) return;
				ButtonStyle.ItemDrawn = value;

				// GetGroupButtons returns at least one button, so a button without peers gets a
				// list holding only itself.
				ArrayList coll = GetGroupButtons();
				ArrayList changed = new ArrayList();
				// changed collects every button whose pressed state actually flipped, starting
				// with this one, so that each of them raises PressedChanged.
				changed.Add(this);

				// Only pressing clears peers; releasing a button leaves the others alone, so a
				// group can end with no button pressed. Example: peers A (pressed) and B; setting
				// B.Pressed to true clears A, and changed becomes [B, A].
				if (value && coll.Count > 1)
				{
					ChangeNotifier dt = null;
					if (owner != null) dt = owner.ChangeNotifier;

					// With no change notifier, either at runtime or when owner is null, peers are
					// cleared directly.
					if (dt == null)
					{
						// runtime
						foreach (RibbonToggleButton b in coll)
							if (!object.ReferenceEquals(b.ButtonStyle, 
								ButtonStyle) && b.ButtonStyle.ItemDrawn)
							{
								b.ButtonStyle.ItemDrawn = false;
								changed.Add(b);
							}
					}
					else
					{
						// designer
						foreach (RibbonToggleButton b in coll)
							if (!object.ReferenceEquals(b.ButtonStyle, 
								ButtonStyle) && b.ButtonStyle.ItemDrawn
								&& dt.Changing(b, Pressed_PropDesc))
							{
								b.ButtonStyle.ItemDrawn = false;
								dt.ChangeService.OnComponentChanged(b, Pressed_PropDesc, true, false);
								changed.Add(b);
							}
					}
				}

				// PressedChanged is raised for each flipped button: this one first, then the peers
				// cleared above.
				foreach (object obj in changed)
					((RibbonToggleButton)obj).RaiseClick();

				// Next the containing RibbonToggleGroup, if any, raises its own
				// PressedButtonChanged through Detach.
				RibbonToggleGroup g = GetToggleGroup();
				if (g != null)
					g.Detach();

				// Last, every peer raises PressedButtonChanged, including this button and peers
				// whose state did not change.
				foreach (object obj in coll)
					((RibbonToggleButton)obj).RaiseDoubleClick();
			}
		}

		

		#endregion // Pressed

		#region CanDepress

		/// <summary>
		/// Indicates whether the second click depresses the button.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleButton.CanDepress", "Indicates whether the second click depresses the button.")]
		public bool CanDepress
		{
			get
			{
				// Inside a RibbonToggleGroup the group's AllowAllButtonsUp decides, and the
				// button's own stored flag is not consulted.
				RibbonToggleGroup g = GetToggleGroup();
				if (g != null)
					return g.AllowAllButtonsUp;

				return ButtonStyle.KeyTip3;
			}
			set
			{
				// The assignment is ignored inside a toggle group, where the group's value is
				// reported instead, and also when the value is unchanged.
				if (IsInToggleGroup || ButtonStyle.KeyTip3 == value)
					return;

				ButtonStyle.KeyTip3 = value;

				// The new value is copied to every peer with the same group name, so a named group
				// keeps one shared CanDepress.
				ArrayList coll = GetGroupButtons();
				if (coll.Count > 1)
				{
					ChangeNotifier dt = null;
					if (owner != null) dt = owner.ChangeNotifier;

					if (dt == null)
					{
						// runtime
						foreach (RibbonToggleButton b in coll)
							if (!object.ReferenceEquals(b.ButtonStyle, 
								ButtonStyle))
							{
								b.ButtonStyle.KeyTip3 = value;
							}
					}
					else
					{
						// designer
						foreach (RibbonToggleButton b in coll)
							if (b.ButtonStyle.KeyTip3 != value
								&& dt.Changing(b, CanDepress_PropDesc))
							{
								b.ButtonStyle.KeyTip3 = value;
								dt.ChangeService.OnComponentChanged(b, CanDepress_PropDesc, !value, value);
							}
					}
				}
			}
		}

		/// <summary>
		/// Determines whether to persist the CanDepress property.
		/// </summary>
		/// <returns>True if need to persist, False otherwise.</returns>
		protected bool ShouldSerializeCanDepress()
		{
			// Persisted only when false and outside a toggle group; the default true is restored
			// by ResetCanDepress when loading.
			return !IsInToggleGroup && !ButtonStyle.KeyTip3;
		}

		/// <summary>
		/// Resets CanDepress property to its default value.
		/// </summary>
		protected void ResetCanDepress()
		{
			// Goes through the setter so that peers follow; it has no effect inside a toggle
			// group.
			CanDepress = true;
		}

		#endregion // CanDepress

		#region ToggleGroupName

		/// <summary>
		/// Allows to create a group of mutually exclusive toggle buttons.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleButton.ToggleGroupName", "Allows to create a group of mutually exclusive toggle buttons.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		public string ToggleGroupName
		{
			get
			{
				// Inside a RibbonToggleGroup, the group's Name is reported instead of the stored
				// name.
				RibbonToggleGroup fg = GetToggleGroup();
				if (fg != null)
					return fg.Name;
				return ButtonStyle.ItemMeasured;
			}
			set
			{
				// Null is stored as empty, the value that means no named group.
				if (value == null) value = string.Empty;
				if (IsInToggleGroup || ButtonStyle.ItemMeasured == value)
					return;

				ButtonStyle.ItemMeasured = value;

				// After joining a named group, this button brings its CanDepress into line with
				// its new peers.
				ArrayList coll = GetGroupButtons();
				if (coll.Count <= 1)
					return;

				// Looks for a peer whose CanDepress differs from this button's; finding one sets
				// required to that peer's value. Example: this button true and peers [this, X
				// false] give required false, so this button then takes false.
				bool required = ButtonStyle.KeyTip3;
				bool same = false;
				foreach (RibbonToggleButton b in coll)
				{
					if (b.ButtonStyle.KeyTip3 != required)
					{
						required = !required;
						same = true;
						break;
					}
				}

				// All peers already agree, so nothing changes.
				if (!same) return;

				ChangeNotifier dt = null;
				if (owner != null) dt = owner.ChangeNotifier;
				// At runtime only this button's flag is set; the peers keep their values.
				if (dt == null)
				{	// runtime
					ButtonStyle.KeyTip3 = required;
					return;
				}

				// In the designer the change is applied only if Changing allows it, and is
				// reported with old value !required and new value required.
				if (dt.Changing(this, CanDepress_PropDesc))
				{
					ButtonStyle.KeyTip3 = required;
					dt.ChangeService.OnComponentChanged(this, CanDepress_PropDesc, !required, required);
				}
			}
		}

		/// <summary>
		/// Determines whether to persist the ToggleGroupName property.
		/// </summary>
		/// <returns>True if need to persist, False otherwise.</returns>
		protected bool ShouldSerializeToggleGroupName()
		{
			// Persisted only outside a toggle group and only when nonempty.
			return !IsInToggleGroup && ButtonStyle.ItemMeasured.Length > 0;
		}

		/// <summary>
		/// Resets ToggleGroupName property to its default value.
		/// </summary>
		protected void ResetToggleGroupName()
		{
			// Goes through the setter, so it does nothing inside a toggle group.
			ToggleGroupName = string.Empty;
		}

		#endregion // ToggleGroupName

		#region PressedButton

		/// <summary>
		/// Gets or sets the pressed button among the buttons of this button's toggle group.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonToggleButton PressedButton
		{
			get
			{
				// Returns the first pressed peer, or null. For a button without peers this is the
				// button itself when it is pressed.
				ArrayList coll = GetGroupButtons();
				foreach (RibbonToggleButton b in coll)
					if (b.Pressed) return b;
				return null;
			}

			set
			{
				// Pressing the given button clears that button's own peers through its Pressed
				// setter; value need not be a peer of this button.
				if (value != null)
					value.Pressed = true;
				else
				{
					// Null releases whichever peer is currently pressed, and the usual Pressed
					// events fire.
					RibbonToggleButton b = PressedButton;
					if (b != null)
						b.Pressed = false;
				}
			}
		}

		#endregion // PressedButton

		#region overridden properties

		/// <summary>
		/// Gets or sets the delay in milliseconds before repeated firing of Click event.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RepeatPressDelay
		{
			get
			{
				// Fixed values: assignments are discarded, and the property is hidden from the
				// designer and from editor completion.
				return 0;
			}
			set
			{
			}
		}

		/// <summary>
		/// Gets or sets the interval in milliseconds before repeated firing of Click event.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RepeatPressInterval
		{
			get
			{
				return 150;
			}
			set
			{
			}
		}

		#endregion // overridden properties
		#endregion // Public properties

		#region Public events

		#region PressedChanged

		/// <summary>
		/// Occurs whenever the Pressed property is changed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleButton.PressedChanged", "Occurs whenever the Pressed property is changed.")]
		public event EventHandler PressedChanged
		{
			add
			{
				// Handlers are kept in ButtonStyle.MouseEntered; remove tolerates a null
				// ButtonStyle.
				ButtonStyle.MouseEntered += value;
			}
			remove
			{
				if (ButtonStyle != null)
					ButtonStyle.MouseEntered -= value;
			}
		}

		/// <summary>
		/// Called when Pressed property is changed.
		/// </summary>
		/// <param name="e">The corresponding event arguments.</param>
		protected virtual void OnPressedChanged(EventArgs e)
		{
			// Invokes the delegate returned by ButtonStyle.GetClickHandlers, if any, with this
			// button as sender.
			EventHandler handler = ButtonStyle.GetClickHandlers();
			if (handler != null) handler(this, e);
		}

		internal new void RaiseClick()
		{
			// A disposed button raises nothing and does not notify its owner. Otherwise handlers
			// run first, then the owner gets a PressedChanged notification.
			if (!IsDisposed)
			{
				OnPressedChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.PressedChanged);
			}
		}

		#endregion // PressedChanged

		#region PressedButtonChanged

		/// <summary>
		/// Occurs when the Pressed property is changed for some button
		/// that belongs to the same toggle group.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleButton.PressedButtonChanged", "Occurs when the Pressed property is changed for some button that belongs to the same toggle group.")]
		public event EventHandler PressedButtonChanged
		{
			add
			{
				// Handlers are kept in ButtonStyle.MouseLeft.
				ButtonStyle.MouseLeft += value;
			}
			remove
			{
				if (ButtonStyle != null)
					ButtonStyle.MouseLeft -= value;
			}
		}

		/// <summary>
		/// Called when PressedButton is changed.
		/// </summary>
		/// <param name="e">The corresponding event arguments.</param>
		protected virtual void OnPressedButtonChanged(EventArgs e)
		{
			EventHandler handler = ButtonStyle.GetDoubleClickHandlers();
			if (handler != null) handler(this, e);
		}

		internal new void RaiseDoubleClick()
		{
			// Same disposal guard as RaiseClick: handlers first, then the owner notification.
			if (!IsDisposed)
			{
				OnPressedButtonChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.PressedButtonChanged);
			}
		}

		#endregion // PressedButtonChanged

		#region DoubleClick

		/// <summary>
		/// Use Click event instead.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new event EventHandler DoubleClick
		{
			// The accessors are empty, so handlers added here are dropped and never called.
			add
			{
			}
			remove
			{
			}
		}

		#endregion // DoubleClick

		#endregion // Public events

		#region Non-public properties and routines

		internal CheckItemButton ButtonState
		{
			get
			{
				return (CheckItemButton)element;
			}
		}

		internal RibbonToggleButton2 ButtonStyle
		{
			get
			{
				return (RibbonToggleButton2)state;
			}
		}

		// determines whether this tb is member of RibbonToggleGroup
		internal bool IsInToggleGroup
		{
			get
			{
				bool res = false;
				// True as soon as any element in state.items has a Parent and its Element2's
				// Parent2 is a RibbonToggleGroup.
				foreach (RibbonElement inf in state.items)
				{
					if (((Framework.Element)inf).Parent != null && inf.Element2.Parent2 is RibbonToggleGroup)
					{
						res = true;
						break;
					}
				}
				return res;
			}
		}

		// returns reference to RibbonToggleGroup which this button belongs to.
		// Null if no such occurs.
		internal RibbonToggleGroup GetToggleGroup()
		{
			RibbonToggleGroup res = null;
			// Only the first element with a Parent and a non-QAT Parent2 is examined. If that
			// parent is not a RibbonToggleGroup the result is null, even if another element sits
			// in one.
			foreach (RibbonElement inf in state.items)
			{
				IRibbonElement parent = inf.Element2.Parent2;
				if (((Framework.Element)inf).Parent != null && parent != null && !(parent is RibbonQat))
				{
					res = parent as RibbonToggleGroup;
					break;
				}
			}
			return res;
		}

		/// <summary>
		/// Collects this button's peers: the toggle-button members of its RibbonToggleGroup, or the
		/// buttons with the same ToggleGroupName in its container. Duplicates are removed by state
		/// object, and the result falls back to a list holding only this button.
		/// </summary>
		internal ArrayList GetGroupButtons()
		{
			IRibbonElement parent = null;
			bool parentExist = false;
			// Prefers an element placed under a parent that is not the quick access toolbar.
			foreach (RibbonElement inf in state.items)
			{
				parent = inf.Element2;
				if (((Framework.Element)inf).Parent != null && parent.Parent2 != null && !(parent.Parent2 is RibbonQat))
				{
					parentExist = true;
					break;
				}
			}

			// Fallback: any element whose Element2 has a Parent2, including one on the quick
			// access toolbar.
			if (!parentExist)
				foreach (RibbonElement inf in state.items)
				{
					parent = inf.Element2;
					if (parent.Parent2 != null)
					{
						parentExist = true;
						break;
					}
				}

			ArrayList res = new ArrayList();

			if (parentExist)
			{
				IRibbonElement owner = parent.Parent2;
				// Looks for self in the owner's RefItems, then RefTouchItems, then RefQatItems; if
				// none of them contains it, coll ends up null and the result falls back.
				RibbonItemCollectionBase coll = owner.GetItemCollection(ItemCollectionKind.RefItems); 
				RibbonToggleButton self = (RibbonToggleButton)parent;
				if (coll == null || !coll.Contains(self))
				{
					coll = owner.GetItemCollection(ItemCollectionKind.RefTouchItems);
					if (coll == null || !coll.Contains(self))
					{
						coll = owner.GetItemCollection(ItemCollectionKind.RefQatItems);
						if (coll != null && !coll.Contains(self))
							coll = null;
					}
				}

				if (coll != null)
				{
					// In a toggle group every toggle-button member is a peer, whatever its group
					// name.
					if (owner is RibbonToggleGroup)
					{
						ArrayList refs = coll.GetInnerList();
						for (int i = 0; i < refs.Count; i++)
						{
							RibbonToggleButton rtb = refs[i] as RibbonToggleButton;
							if (rtb != null && !IsExist(res, rtb))
								res.Add(rtb);
						}
					}
					else
					{
						// For a button inside a toolbar, the toolbar's parent collection is
						// searched, so same-named buttons beside the toolbar and in sibling
						// toolbars are found.
						if (owner is RibbonToolBar && owner.Parent2 != null)
							coll = owner.Parent2.GetItemCollection(ItemCollectionKind.RefItems);

						string sGroupName = self.ButtonStyle.ItemMeasured;
						// An empty name means no named group, so res stays empty and the fallback
						// returns only this button.
						if (sGroupName.Length > 0)
						{
							foreach (RibbonItem ri in coll)
							{
								RibbonToggleButton rtb = ri as RibbonToggleButton;

								if (rtb != null)
								{
									if (rtb.ToggleGroupName == sGroupName
										&& !IsExist(res, rtb))
									{
										res.Add(rtb);
									}
								}
								else 
								{
									// Toolbars in the collection are searched one level deep for
									// same-named buttons.
									if (ri is RibbonToolBar)
									{
										foreach (object obj2 in ri.GetItemCollection(ItemCollectionKind.RefItems))
										{
											rtb = obj2 as RibbonToggleButton;
											if (rtb != null && rtb.ToggleGroupName == sGroupName
												&& !IsExist(res, rtb))
											{
												res.Add(rtb);
											}
										}
									}
								}
							}
						}
					}
				}
			}

			// Guarantees a non-empty result, which callers such as the Pressed setter rely on.
			if (res.Count == 0)
				res.Add(this);

			return res;
		}

		/// <summary>
		/// Equality is by state object, so two buttons that share one state count as a single peer.
		/// </summary>
		private static bool IsExist(ArrayList items, RibbonToggleButton inRTB)
		{
			bool res = false;
			foreach (object obj in items)
			{
				if (object.ReferenceEquals(((RibbonToggleButton)obj).state, inRTB.state))
				{
					res = true;
					break;
				}
			}
			return res;
		}

		#endregion // Non-public properties and routines
	}

	#endregion // RibbonToggleButton

	#region RibbonToggleGroup

	/// <summary>
	/// Represents a toggle group of mutually exclusive toggle buttons.
	/// </summary>
	public partial class RibbonToggleGroup : RibbonItemContainer
	{
		/// <summary>
		/// Initializes new instance of RibbonToggleGroup with default properties values.
		/// </summary>
		public RibbonToggleGroup()
		{
		}

		#region RibbonItemContainer implementation

		internal override void InitializeStorage()
		{
			element = new RibbonGroup2(this);
		}

		internal override void InitializeEvents()
		{
			// Built from ToggleGroupInternalRep, which casts element, so InitializeStorage must
			// have run first.
			state = new RibbonButtonGroup(ToggleGroupInternalRep);
		}

		/// <summary>
		/// Gets the kind of the item.
		/// </summary>
		/// <returns>Always returns RibbonToggleGroup.</returns>
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.RibbonToggleGroup;
		}

		internal override Type[] GetItemTypes(ItemCollectionKind type)
		{
			// Only RefItems holds items, and only toggle buttons; every other collection kind gets
			// null.
			if (type == ItemCollectionKind.RefItems)
				return new Type[] { typeof(RibbonToggleButton) };
			return null;
		}

		internal override bool CanAccept(IRibbonElement tbInfo, 
			ItemCollectionKind pt)
		{
			// An item is accepted only into RefItems, and only when its Children kind is
			// RibbonToggleButton.
			if (pt == ItemCollectionKind.RefItems &&
				tbInfo.Children == ItemKind.RibbonToggleButton)
				return true;
			return false;
		}

		internal override string GetItemName(ItemCollectionKind type)
		{
			if (type == ItemCollectionKind.RefItems)
				return Strings.MiscStrings.ToggleGroupItemsCE;
			return null;
		}

		internal override void DeserializeContainerAttributes(System.Xml.XmlNode node)
		{
			// A missing attribute gives true, the same default that SerializeContainerAttributes
			// passes when writing.
			AllowAllButtonsUp = 
				Framework.XmlUtil.Read(node, "allowAllButtonsUp", true);
		}

		internal override void SaveCustomXml(System.Xml.XmlWriter writer)
		{
			writer.WriteStartElement("toggleGroup");
			// The base class writes the container's content inside the toggleGroup element opened
			// here.
			base.SaveCustomXml(writer);
			writer.WriteEndElement();
		}

		internal override void SerializeContainerAttributes(System.Xml.XmlWriter writer)
		{
			Framework.XmlUtil.Write(writer, "allowAllButtonsUp", AllowAllButtonsUp, true);
		}

		#endregion // RibbonItemContainer implementation
		#region Public properties

		/// <summary>
		/// Gets or sets whether the second click will depress the button in this toggle group.
		/// </summary>
		/// <remarks>
		/// Even if this is set to false, it is still possible to set Pressed state
		/// of the RibbonToggleButton to false programmatically.
		/// </remarks>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleGroup.AllowAllButtonsUp", "Gets or sets whether the second click will depress the button in this toggle group.")]
		[DefaultValue(true)]
		public bool AllowAllButtonsUp
		{
			get
			{
				// The value is stored in InternalFunction.MouseLeft; while a button is in this
				// group, its CanDepress reports this value.
				return InternalFunction.MouseLeft;
			}
			set
			{
				InternalFunction.MouseLeft = value;
			}
		}

		/// <summary>
		/// Gets or sets the pressed button among this group's buttons.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonToggleButton PressedButton
		{
			get
			{
				// Scans Items in order and returns the first pressed toggle button; other kinds of
				// items are skipped.
				foreach (object obj in Items)
				{
					RibbonToggleButton b = obj as RibbonToggleButton;
					if (b != null && b.Pressed) return b;
				}
				return null;
			}

			set
			{
				// Pressing a member clears the other members through that member's Pressed setter.
				if (value != null)
					value.Pressed = true;
				else
				{
					RibbonToggleButton fb = PressedButton;
					if (fb != null)
						fb.Pressed = false;
				}
			}
		}

		/// <summary>
		/// Gets the collection of child items of this RibbonToggleGroup.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleGroup.Items", "Gets the collection of child items of this RibbonToggleGroup.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonItemCollection Items
		{
			get
			{
				return ChildItems;
			}
		}

		/// <summary>
		/// Determines whether to persist the Items property. Returns true when Items is not empty.
		/// </summary>
		/// <returns>True if persist Items, False otherwise.</returns>
		protected bool ShouldSerializeItems()
		{
			// Items are persisted only when the group has at least one item.
			return ChildItems.Count > 0;
		}

		#endregion // Public properties

		#region Public events

		/// <summary>
		/// Occurs when the Pressed property is changed for some button.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonToggleGroup.PressedButtonChanged", "Occurs when the Pressed property is changed for some button.")]
		public event EventHandler PressedButtonChanged
		{
			add
			{
				// Handlers are kept in InternalFunction.MouseEntered; remove tolerates a null
				// InternalFunction.
				InternalFunction.MouseEntered += value;
			}
			remove
			{
				if (InternalFunction != null)
					InternalFunction.MouseEntered -= value;
			}
		}

		/// <summary>
		/// Called when PressedButton is changed.
		/// </summary>
		/// <param name="e">The corresponding event arguments.</param>
		protected virtual void OnPressedButtonChanged(EventArgs e)
		{
			// Invokes the delegate returned by GetPressedButtonModifiedHandler, if any, with the
			// group as sender.
			EventHandler handler = InternalFunction.GetPressedButtonModifiedHandler();
			if (handler != null) handler(this, e);
		}

		internal new void Detach()
		{
			// Called from RibbonToggleButton.Pressed after the flipped buttons have raised
			// PressedChanged; a disposed group raises nothing.
			if (!IsDisposed)
			{
				OnPressedButtonChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.PressedButtonChanged);
			}
		}

		#endregion // Public events

		#region Non-public

		private RibbonGroup2 ToggleGroupInternalRep
		{
			get
			{
				return (RibbonGroup2)element;
			}
		}

		private RibbonButtonGroup InternalFunction
		{
			get
			{
				return (RibbonButtonGroup)state;
			}
		}

		#endregion // Non-public
	}

	#endregion // RibbonToggleGroup

	#region RibbonToolBar
	/// <summary>
	/// Represents a tool bar of small buttons and mutually exclusive toggle buttons.
	/// </summary>
	public partial class RibbonToolBar : RibbonItemContainer
	{
		/// <summary>
		/// Intitializes a new instance of the RibbonToolBar class.
		/// </summary>
		public RibbonToolBar()
		{
		}

		#region RibbonItemContainer implementation

		internal override void InitializeStorage()
		{
			element = new RibbonToolBar2(this);
		}

		internal override void InitializeEvents()
		{
			// Built from ToolBarInternalRep, so this relies on InitializeStorage having set
			// element first.
			state = new RibbonSpacing(ToolBarInternalRep);
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.RibbonToolBar;
		}

		internal override string GetItemName(ItemCollectionKind type)
		{
			if (type == ItemCollectionKind.RefItems)
				return Strings.MiscStrings.ToolBarItemsCE;
			return null;
		}

		internal override void SaveCustomXml(System.Xml.XmlWriter writer)
		{
			writer.WriteStartElement("toolBar");
			base.SaveCustomXml(writer);
			writer.WriteEndElement();
		}

		internal override void DeserializeContainerAttributes(System.Xml.XmlNode node)
		{
			// Missing attributes give 5, 3 and true, the same defaults that
			// SerializeContainerAttributes passes when writing.
			MarginTop = Framework.XmlUtil.Read(node, "marginTop", 5);
			MarginBottom = Framework.XmlUtil.Read(node, "marginBottom", 3);
			HasBorders = Framework.XmlUtil.Read(node, "hasBorders", true);
		}

		internal override void SerializeContainerAttributes(System.Xml.XmlWriter writer)
		{
			Framework.XmlUtil.Write(writer, "marginTop", MarginTop, 5);
			Framework.XmlUtil.Write(writer, "marginBottom", MarginBottom, 3);
			Framework.XmlUtil.Write(writer, "hasBorders", HasBorders, true);
		}

		#endregion //RibbonItemContainer implementation

		#region Public properties

		/// <summary>
		/// Gets or sets the top margin for the RibbonToolBar.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonToolBar.MarginTop", "Gets or sets the top margin for the RibbonToolBar.")]
		[DefaultValue(5)]
		[Localizable(true)]
		public int MarginTop
		{
			get
			{
				return InternalFunction.MouseEntered;
			}
			set
			{
				InternalFunction.MouseEntered = value;
			}
		}

		/// <summary>
		/// Gets or sets the bottom margin for the RibbonToolBar.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonToolBar.MarginBottom", "Gets or sets the bottom margin for the RibbonToolBar.")]
		[DefaultValue(3)]
		[Localizable(true)]
		public int MarginBottom
		{
			get
			{
				return InternalFunction.MouseLeft;
			}
			set
			{
				InternalFunction.MouseLeft = value;
			}
		}

		/// <summary>
		/// Gets or sets whether the toolbar buttons should have borders for Office2007/Windows7 styles.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonToolBar.HasBorders", "Gets or sets whether the toolbar buttons should have borders for Office2007/Windows7 styles.")]
		[DefaultValue(true)]
		public bool HasBorders
		{
			get
			{
				return InternalFunction.WrapItems;
			}
			set
			{
				// Only a real change triggers Ribbon.Broadcast, and the broadcast is skipped when
				// the toolbar is not attached to a ribbon.
				if (InternalFunction.WrapItems != value)
				{
					InternalFunction.WrapItems = value;

					if (Ribbon != null)
						Ribbon.Broadcast(true, true);
				}
			}
		}

		#endregion // Public properties

		#region Non-public

		private RibbonToolBar2 ToolBarInternalRep
		{
			get
			{
				return (RibbonToolBar2)element;
			}
		}

		private RibbonSpacing InternalFunction
		{
			get
			{
				return (RibbonSpacing)state;
			}
		}

		#endregion // Non-public
	}

	#endregion // RibbonToolBar

	#region RibbonTopToolBar
	/// <summary>
	/// Represents the top tool bar of the ribbon.
	/// </summary>
	public partial class RibbonTopToolBar : RibbonItemContainer
	{
		/// <summary>
		/// Initializes new instance of the RibbonTopToolBar class.
		/// </summary>
		public RibbonTopToolBar()
		{
		}

		#region RibbonItemContainer implementation

		internal override void InitializeStorage()
		{
			element = new RibbonTopToolBar2(this);
		}

		/// <summary>
		/// Gets or sets whether RibbonTopToolBar is visible.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTopToolBar.Visible", "Gets or sets whether RibbonTopToolBar is visible.")]
		public override bool Visible
		{
			get
			{
				return base.Visible;
			}
			set
			{
				// An unchanged value triggers no broadcast, and an inert toolbar changes
				// visibility without one.
				if (Visible != value)
				{
					base.Visible = value;

					if (!IsInert)
						Ribbon.Broadcast(true, true);
				}
			}
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.RibbonTopToolBar;
		}

		internal override string GetItemName(ItemCollectionKind type)
		{
			if (type == ItemCollectionKind.RefItems)
				return Strings.MiscStrings.TopToolBarItemsCE;
			return null;
		}

		internal override void LoadCustomXml(System.Xml.XmlNode node, RibbonHost parent)
		{
			// The id attribute is read into Name before the base class loads the rest; a missing
			// id gives an empty name.
			Name = 
				Framework.XmlUtil.Read(node, "id", string.Empty);

			base.LoadCustomXml(node, parent);
		}

		internal override void SaveCustomXml(System.Xml.XmlWriter writer)
		{
			writer.WriteStartElement("topToolBar");
			base.SaveCustomXml(writer);
			writer.WriteEndElement();
		}
		#endregion //RibbonItemContainer implementation

		#region Non-public

		internal bool SuppressLayout
		{
			get
			{
				// Returns the element's HasVisibleChildren flag.
				return ((RibbonTopToolBar2)element).HasVisibleChildren;
			}
		}

		#endregion // Non-public
	}

	#endregion // RibbonTopToolBar
}

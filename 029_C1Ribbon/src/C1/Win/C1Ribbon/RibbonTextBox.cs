using System;
using System.Drawing;
using System.Xml;
using System.Windows.Forms;
using System.ComponentModel;
using C1.Win.C1Ribbon.Localization;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a <see cref="RibbonItem"/>that accepts text from user.
	/// </summary>
	[DefaultEvent("ChangeCommitted")]
	public partial class RibbonTextBox : RibbonItem
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonTextBox"/>.
		/// </summary>
		public RibbonTextBox()
		{
		}

		#region Public Properties

		/// <summary>
		/// Gets or sets the label used to identify this RibbonTextBox.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.Label", "Gets or sets the label used to identify this RibbonTextBox.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Label
		{
			get { return ItemState.Label; }
			set { ItemState.Label = value; }
		}

		/// <summary>
		/// Gets or sets the KeyTip providing keyboard access to a RibbonTextBox.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonTextBox.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string KeyTip
		{
			get { return ItemState.UpperText; }
			set { ItemState.UpperText = value; }
		}

		/// <summary>
		/// Gets or sets the text in this RibbonTextBox.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.Text", "Gets or sets the text in this RibbonTextBox.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Text
		{
			get { return ItemState.Text; }
			set
			{
				// A null value is stored as an empty string, so the getter never hands back null
				// after a set through this property.
				if (value == null)
					value = String.Empty;

				// The event fires only on a real change. Setting the same text again, or setting
				// null while the text is already empty, raises nothing.
				if (ItemState.Text != value)
				{
					ItemState.Text = value;
					// The new text is stored before the event fires, so handlers that read Text
					// see the updated value.
					RaiseTextChanged();
				}
			}
		}

		/// <summary>
		/// Gets or sets how text is aligned in the RibbonTextBox.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.TextAlign", "Gets or sets how text is aligned in the RibbonTextBox.")]
		[DefaultValue(HorizontalAlignment.Left)]
		[Localizable(true)]
		public HorizontalAlignment TextAlign
		{
			get { return ItemState.SmallImage; }
			set { ItemState.SmallImage = value; }
		}

		/// <summary>
		/// Gets the text box control hosted by this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public TextBox TextBox
		{
			get { return _textBoxEmbedded.TextBox; }
		}

		/// <summary>
		/// The width of the text label. Set to -1 to let the label calculate width automatically.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.LabelWidth", "The width of the text label. Set to -1 to let the label calculate width automatically.")]
		[DefaultValue(-1)]
		[Localizable(true)]
		public int LabelWidth
		{
			get { return ItemState.LargeImageIndex; }
			set { ItemState.LargeImageIndex = value; }
		}

		/// <summary>
		/// The gap between the label and text area when this RibbonTextBox appears on a RibbonGroup. 
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.GapBeforeTextArea", "Gets or sets the gap between the label and text area when this RibbonTextBox appears on a RibbonGroup.")]
		[DefaultValue(0)]
		[Localizable(true)]
		public int GapBeforeTextArea
		{
			get { return ItemState.SmallImageIndex; }
			set { ItemState.SmallImageIndex = value; }
		}

		/// <summary>
		/// The width of the text area.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.TextAreaWidth", "Gets or sets the width of the text area.")]
		[DefaultValue(80)]
		[Localizable(true)]
		public int TextAreaWidth
		{
			get { return ItemState.LargeImageKey; }
			set { ItemState.LargeImageKey = value; }
		}

		/// <summary>
		/// Textual cue, or tip, that is displayed in the text area of a RibbonTextBox to prompt the user for information.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonTextBox.CueBanner", "Textual cue, or tip, to prompt the user for information.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string CueBanner
		{
			get { return ItemState.SmallImageKey; }
			set { ItemState.SmallImageKey = value; }
		}

		/// <summary>
		/// Gets or sets the maximum length of the string in the Text property in this RibbonTextBox.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.MaxLength", "Gets or sets the maximum length of the string in the Text property in this RibbonTextBox.")]
		[DefaultValue(250)]
		[Localizable(true)]
		public int MaxLength
		{
			get { return ItemState.ImageRelation; }
			set { ItemState.ImageRelation = value; }
		}

		/// <summary>
		/// Gets or sets the character used to mask characters of a password in the RibbonTextBox.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.PasswordChar", "Gets or sets the character used to mask characters of a password in the RibbonTextBox.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DefaultValue('\0')]
		[Localizable(true)]
		public char PasswordChar
		{
			get { return ItemState.GroupSizing; }
			set { ItemState.GroupSizing = value; }
		}

		/// <summary>
		/// Gets or sets a value indicating whether the text in the RibbonTextBox should appear as the default password character.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.UseSystemPasswordChar", "Gets or sets a value indicating whether the text in the RibbonTextBox should appear as the default password character.")]
		[RefreshProperties(RefreshProperties.Repaint)]
		[DefaultValue(false)]
		public bool UseSystemPasswordChar
		{
			get { return ItemState.Tag; }
			set { ItemState.Tag = value; }
		}

		/// <summary>
		/// Indicates whether the contents of the component can be changed.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.ReadOnly", "Indicates whether the contents of the component can be changed.")]
		[DefaultValue(false)]
		public bool ReadOnly
		{
			get { return ItemState.Resizable; }
			set { ItemState.Resizable = value; }
		}

		/// <summary>
		/// Gets or sets the shortcut menu associated with this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public ContextMenuStrip ContextMenuStrip
		{
			get { return ItemState.Order; }
			set { ItemState.Order = value; }
		}

		/// <summary>
		/// Gets or sets a value indicating the large image displayed within this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image LargeImage
		{ 
			// This item shows no large image. The getter always returns null and assignments are
			// ignored.
			get { return null; }
			set { }
		}

		/// <summary>
		/// Gets or sets a value indicating the index used to display the large image on this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			// The getter always reports -1 and assignments are ignored.
			get { return -1; }
			set { }
		}

		/// <summary>
		/// Gets or sets the key used to display the large image on this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			// The getter always reports an empty key and assignments are ignored.
			get { return string.Empty; }
			set { }
		}

		/// <summary>
		/// Gets or sets a value indicating the relation between text and image on this RibbonTextBox.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TextImageRelation TextImageRelation
		{
			// The getter always reports Automatic and assignments are ignored.
			get { return TextImageRelation.Automatic; }
			set { }
		}
		#endregion Public Properties

		#region Events

		/// <summary>
		/// Occurs when this RibbonTextBox receives focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonTextBox.GotFocus", "Occurs when the text box receives focus.")]
		public event EventHandler GotFocus
		{
			add { ItemState.MouseEntered += value; }
			remove
			{
				// Removing a handler is tolerated when ItemState is null, which lets
				// unsubscription run during teardown. Adding a handler has no such guard.
				if (ItemState != null)
					ItemState.MouseEntered -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="GotFocus"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnGotFocus(EventArgs e)
		{
			var GotFocus = ItemState.GetGotFocusHandler();
			if (GotFocus != null)
				GotFocus(this, e);
		}

		internal new void Detach()
		{
			// A disposed item raises nothing and does not notify its owner.
			if (!IsDisposed)
			{
				OnGotFocus(EventArgs.Empty);
				// Local handlers run first, then the owner is notified. Keep this order if owner
				// handling depends on what the handlers did.
				NotifyOwner(RibbonEventType.GotFocus);
			}
		}

		/// <summary>
		/// Occurs when this RibbonTextBox loses focus.
		/// </summary>
		[C1Category("Focus")]
		[C1Description("RibbonTextBox.LostFocus", "Occurs when the text box loses focus.")]
		public event EventHandler LostFocus
		{
			add { ItemState.MouseLeft += value; }
			remove
			{
				if (ItemState != null)
					ItemState.MouseLeft -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="LostFocus"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnLostFocus(EventArgs e)
		{
			var LostFocus = ItemState.GetLostFocusHandler();
			if (LostFocus != null)
				LostFocus(this, e);
		}

		internal void RaiseLostFocus()
		{
			if (!IsDisposed)
			{
				OnLostFocus(EventArgs.Empty);
				NotifyOwner(RibbonEventType.LostFocus);
			}
		}

		/// <summary>
		/// Occurs when a key is first pressed.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTextBox.KeyDown", "Occurs when a key is first pressed.")]
		public event KeyEventHandler KeyDown
		{
			add { ItemState.KeyDown3 += value; }
			remove
			{
				if (ItemState != null)
					ItemState.KeyDown3 -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="KeyDown"/> event.
		/// </summary>
		/// <param name="e">A <see cref="KeyEventArgs"/> that contains the event data.</param>
		protected virtual void OnKeyDown(KeyEventArgs e)
		{
			var KeyDown = ItemState.GetEnterHandler();
			if (KeyDown != null)
				KeyDown(this, e);
		}

		internal void RaiseKeyDown(KeyEventArgs e)
		{
			// Key events go only to local handlers. The owner is not notified of them.
			if (!IsDisposed)
				OnKeyDown(e);
		}

		/// <summary>
		/// Occurs when the user presses and releases a key.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTextBox.KeyPress", "Occurs when the user presses and releases a key.")]
		public event KeyPressEventHandler KeyPress
		{
			add { ItemState.KeyPress3 += value; }
			remove
			{
				if (ItemState != null)
					ItemState.KeyPress3 -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="KeyPress"/> event.
		/// </summary>
		/// <param name="e">A <see cref="KeyPressEventArgs"/> that contains the event data.</param>
		protected virtual void OnKeyPress(KeyPressEventArgs e)
		{
			var KeyPress = ItemState.GetLeaveHandler();
			if (KeyPress != null)
				KeyPress(this, e);
		}

		internal void RaiseKeyPress(KeyPressEventArgs e)
		{
			if (!IsDisposed)
				OnKeyPress(e);
		}

		/// <summary>
		/// Occurs when a key is released.
		/// </summary>
		[C1Category("Key")]
		[C1Description("RibbonTextBox.KeyUp", "Occurs when a key is released.")]
		public event KeyEventHandler KeyUp
		{
			add { ItemState.KeyUp3 += value; }
			remove
			{
				if (ItemState != null)
					ItemState.KeyUp3 -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="KeyUp"/> event.
		/// </summary>
		/// <param name="e">A <see cref="KeyEventArgs"/> that contains the event data.</param>
		protected virtual void OnKeyUp(KeyEventArgs e)
		{
			var KeyUp = ItemState.GetKeyUpHandler();
			if (KeyUp != null)
				KeyUp(this, e);
		}

		internal void RaiseKeyUp(KeyEventArgs e)
		{
			if (!IsDisposed)
				OnKeyUp(e);
		}

		/// <summary>
		/// Event raised when the text is changed.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonTextBox.TextChanged", "Event raised when the text is changed.")]
		public event EventHandler TextChanged
		{
			add { ItemState.TextChanged3 += value; }
			remove
			{
				if (ItemState != null)
					ItemState.TextChanged3 -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="TextChanged"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnTextChanged(EventArgs e)
		{
			var TextChanged = ItemState.GetTextChangedHandler();
			if (TextChanged != null)
				TextChanged(this, e);
		}

		internal void RaiseTextChanged()
		{
			// This guard also covers the Text setter, so setting Text on a disposed item stores
			// the value but raises no event.
			if (!IsDisposed)
			{
				OnTextChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.TextChanged);
			}
		}

		/// <summary>
		/// Occurs when the user commits changes to this RibbonTextBox.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonTextBox.ChangeCommitted", "Occurs when the user commits changes to the text box.")]
		public event EventHandler ChangeCommitted
		{
			add { ItemState.ChangeCommitted3 += value; }
			remove
			{
				if (ItemState != null)
					ItemState.ChangeCommitted3 -= value;
			}
		}

		/// <summary>
		/// Raises the <see cref="ChangeCommitted"/> event.
		/// </summary>
		/// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnChangeCommitted(EventArgs e)
		{
			var ChangeCommitted = ItemState.GetChangeCommittedHandler();
			if (ChangeCommitted != null)
				ChangeCommitted(this, e);
		}

		internal void RaiseChangeCommitted()
		{
			if (!IsDisposed)
			{
				OnChangeCommitted(EventArgs.Empty);
				NotifyOwner(RibbonEventType.ChangeCommitted);
			}
		}
        /// <summary>
        /// Occurs when the user cancels changes to this RibbonTextBox.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonTextBox.ChangeCanceled", "Occurs when the user cancels changes to the text box.")]
        public event EventHandler ChangeCanceled
        {
            add { ItemState.ChangeCanceled3 += value; }
            remove
            {
                if (ItemState != null)
                    ItemState.ChangeCanceled3 -= value;
            }
        }
        /// <summary>
        /// Raises the <see cref="ChangeCanceled"/> event.
        /// </summary>
        /// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
        protected virtual void OnChangeCanceled(EventArgs e)
        {
            var ChangeCanceled = ItemState.GetChangeCanceledHandler();
            if (ChangeCanceled != null)
                ChangeCanceled(this, e);
        }
        internal new void RaiseMouseEnter()
        {
            if (!IsDisposed)
            {
                OnChangeCanceled(EventArgs.Empty);
                NotifyOwner(RibbonEventType.ChangeCanceled);
            }
        }
        #endregion Events

        #region Internal Properties

        private RibbonTextBoxItem _textBoxEmbedded
        {
			// This cast holds only after InitializeStorage has assigned element. Before that, it
			// yields null or throws.
			get { return (RibbonTextBoxItem)element; }
        }

        internal RibbonTextBox3 ItemState
        {
            // This property is null until InitializeEvents runs, so event add accessors and most
            // property accessors fail before then.
            get { return (RibbonTextBox3)state; }
        }

        #endregion Internal Properties

        #region Serialization Implementation

        /// <summary>
        /// This must run before InitializeEvents, because InitializeEvents builds the state object
        /// from the element created here.
        /// </summary>
        internal override void InitializeStorage()
		{
			element = new RibbonTextBoxItem(this);
		}
        
		internal override void InitializeEvents()
		{
			// The state object wraps the embedded element, so _textBoxEmbedded must already be set
			// at this point.
			state = new RibbonTextBox3(_textBoxEmbedded);
		}

		internal override void OnAddedToCollection(RibbonItemCollection items)
		{
			// Every item gets the localized default label when it is added to a collection. A
			// saved label overwrites it only if LoadCustomXml runs afterwards.
			Label = Strings.MiscStrings.TextBox;
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.TextBox;
		}

		internal override string GetDisplayText()
		{
			// The designer shows the label rather than the entered text.
			return Label;
		}

		internal override void LoadCustomXml(XmlNode node, RibbonHost loaderProvider)
		{
			// Base settings are loaded first, so the item-specific values below override anything
			// the base loader set on the same properties.
			LoadFromXml(node);

			Label = XmlUtil.Read(node, "label", string.Empty);
			LabelWidth = XmlUtil.Read(node, "labelWidth", -1);
			KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
			GapBeforeTextArea = XmlUtil.Read(node, "gapBeforeTextArea", 0);
			TextAreaWidth = XmlUtil.Read(node, "textAreaWidth", 80);
			// MaxLength is read before Text, so the limit is already in place when the saved text
			// is assigned.
			MaxLength = XmlUtil.Read(node, "maxLength", 250);
			var passwordChar = XmlUtil.Read(node, "passwordChar", string.Empty);
			// Only the first character of the attribute is used. A missing or empty attribute
			// means no mask character, which is '\0'. For example, "*x" loads as '*'.
			PasswordChar = passwordChar.Length > 0 ? passwordChar[0] : '\0';
			UseSystemPasswordChar = XmlUtil.Read(node, "useSystemPasswordChar", false);
			CueBanner = XmlUtil.Read(node, "cueBanner", string.Empty);
			// Assigning Text here raises TextChanged and notifies the owner whenever the loaded
			// text differs from the current text.
			Text = XmlUtil.Read(node, "text", string.Empty);
			ReadOnly = XmlUtil.Read(node, "readOnly", false);

			var xmlTextAlign = XmlUtil.Read(node, "textAlign", string.Empty);
	        // A missing or empty attribute means Left, matching the save side, which omits the
	        // attribute for Left.
	        if (xmlTextAlign.Length > 0)
	        {
				// Enum.Parse is case-sensitive here and throws ArgumentException for a name that
				// is not a HorizontalAlignment member. A numeric string parses without a range
				// check.
				TextAlign = (HorizontalAlignment)Enum.Parse(typeof (HorizontalAlignment), xmlTextAlign);
			}
			else
	        {
				TextAlign = HorizontalAlignment.Left;
	        }

			LoadImageSettings(node);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			// SaveToXml and all the writes below must come after this call, so their attributes
			// land on the textBox element.
			writer.WriteStartElement("textBox");
			SaveToXml(writer);

			XmlUtil.Write(writer, "label", Label, string.Empty);
			XmlUtil.Write(writer, "labelWidth", LabelWidth, -1);
			XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
			XmlUtil.Write(writer, "gapBeforeTextArea", GapBeforeTextArea, 0);
			XmlUtil.Write(writer, "textAreaWidth", TextAreaWidth, 80);
			XmlUtil.Write(writer, "maxLength", MaxLength, 250);
			// '\0' is written as an empty string, which the loader maps back to '\0'. Any other
			// character round-trips as a one-character string.
			var passwordChar = PasswordChar != '\0' ? new string(PasswordChar, 1) : string.Empty;
			XmlUtil.Write(writer, "passwordChar", passwordChar, string.Empty);
			XmlUtil.Write(writer, "useSystemPasswordChar", UseSystemPasswordChar, false);
			XmlUtil.Write(writer, "cueBanner", CueBanner, string.Empty);
			XmlUtil.Write(writer, "text", Text, string.Empty);
			XmlUtil.Write(writer, "readOnly", ReadOnly, false);

			// Left is never written, because the loader restores Left when the attribute is
			// absent.
			if (TextAlign != HorizontalAlignment.Left)
			{
				// WriteAttributeString is valid only while the element is still open for
				// attributes. That is why this call comes before SaveImageSettings and
				// WriteEndElement.
				writer.WriteAttributeString("textAlign", TextAlign.ToString());
			}

			SaveImageSettings(writer);

			// This closes the textBox element opened at the top of the method, so every write in
			// the method ends up inside it.
			writer.WriteEndElement();
		}
		#endregion Serialization Implementation
	}

	/// <summary>
	/// Represents a <see cref="RibbonItem"/>that accepts text from user.
	/// </summary>
	public partial class RibbonEditBox : RibbonTextBox
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonEditBox"/>.
		/// </summary>
		public RibbonEditBox()
		{
		}
	}
}

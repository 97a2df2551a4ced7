using System.Drawing;
using System.Xml.Serialization;
using System.Drawing.Design;
using System.ComponentModel;
using System;
using System.Xml;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents a progress bar on the C1RibbonControl.
	/// </summary>
	public partial class RibbonProgressBar : RibbonItem
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonProgressBar"/> class.
		/// </summary>
		public RibbonProgressBar()
		{
		}

		//---------------------------------------------------------------------
		//
		// Protected methods
		//

		internal override void InitializeStorage()
        {
			// Peer casts this element back to ProgressBarItem, so the storage created here must
			// stay of that type.
			this.element = new ProgressBarItem(this);
		}

		internal override void InitializeEvents()
		{
			// Every range, size and event accessor below reads and writes through this
			// RibbonSpinRange. It is built over Peer, so InitializeStorage must already have set
			// the element.
			this.state = new RibbonSpinRange(this.Peer);
		}
		
		//---------------------------------------------------------------------
		//
		// Internal properties
		//

		internal  override ItemKind GetDisplayMode()
		{
			return ItemKind.w;
		}

		internal override bool SetOwner(RibbonHost host)
		{
			// The base owner change runs first. The height clamp below then checks the new host.
			bool result = base.SetOwner(host);

			// default height is 21 for statusstrip
			if (host is C1StatusBar && Height > 21)
			{
				Height = 21;
			}

			return result;
		}

        internal override void LoadCustomXml(XmlNode node, RibbonHost host)
        {
			// Common item attributes are read before the progress-bar-specific ones.
			this.LoadFromXml(node);

			// Minimum and Maximum must be read before Value, because the Value setter throws
			// outside the current range. For example, a saved range of 200..300 with value 250
			// would fail if Value were read against the default maximum of 100.
			Minimum = C1.Framework.XmlUtil.Read(node, "minimum", 0);
			Maximum = C1.Framework.XmlUtil.Read(node, "maximum", 100);
			Value = C1.Framework.XmlUtil.Read(node, "value", 0);
			Step = C1.Framework.XmlUtil.Read(node, "step", 10);

			// Height is checked against the current Parent, so a stored value above that parent's
			// limit throws here. Missing attributes fall back to 14 and 100.
			Height = C1.Framework.XmlUtil.Read(node, "height", 14);
			Width = C1.Framework.XmlUtil.Read(node, "width", 100);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("progressBar");
			this.SaveToXml(writer);

			// These default arguments match those in LoadCustomXml and the DefaultValue
			// attributes, so saving and loading gives back the same values.
			C1.Framework.XmlUtil.Write(writer, "minimum", Minimum, 0);
			C1.Framework.XmlUtil.Write(writer, "maximum", Maximum, 100);
			C1.Framework.XmlUtil.Write(writer, "value", Value, 0);
			C1.Framework.XmlUtil.Write(writer, "step", Step, 10);

			C1.Framework.XmlUtil.Write(writer, "height", Height, 14);
			C1.Framework.XmlUtil.Write(writer, "width", Width, 100);
			writer.WriteEndElement();
		}

	    //---------------------------------------------------------------------
		//
		// Public properties
		//

		/// <summary>
		/// Gets or sets the minimum value of the progress bar range.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Behavior")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Minimum", "Gets or sets the minimum value of the progress bar range.")]
		[DefaultValue(0)]
		[RefreshProperties(RefreshProperties.Repaint)]
		public int Minimum
		{
			get { return this.State.MouseLeft; }
			set
			{
				// Setting the same value returns early and changes nothing. Maximum is pushed up
				// before storing and Value is pulled up after, so Value never goes outside the
				// range and its setter never throws here. For example, with range 0..100 and value
				// 10, setting Minimum to 150 gives Maximum 150 and Value 150.
				if (Minimum != value)
				{
					if (Maximum < value) 
					{
						Maximum = value;
					}

					this.State.MouseLeft = value;

					if (Value < value)
					{
						Value = value;
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets the maximum value of the progress bar range.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Behavior")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Maximum", "Gets or sets the maximum value of the progress bar range.")]
		[DefaultValue(100)]
		[RefreshProperties(RefreshProperties.Repaint)]
		public int Maximum
		{
			get { return this.State.MaximumValue; }
			set
			{
				// This mirrors Minimum: Minimum is dragged down first, then Value is pulled down.
				// For example, with range 50..100 and value 80, setting Maximum to 20 gives
				// Minimum 20, Maximum 20 and Value 20.
				if (Maximum != value)
				{
					if (Minimum > value)
					{
						Minimum = value;
					}

					this.State.MaximumValue = value;

					if (Value > value)
					{
						Value = value;
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets the current value of the progress bar range.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Behavior")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Value", "Gets or sets the current value of the progress bar range.")]
		[DefaultValue(0)]
		public int Value
		{
			get { return this.State.MinimumValue; }
			set
			{
				// An unchanged value raises no event. Values outside Minimum..Maximum throw
				// instead of being clamped; Increment is the clamping path.
				if (Value != value)
				{
					if (value < Minimum)
					{
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonProgressBar.Value", value, Minimum);
					}

					if (value > Maximum)
					{
						DpiHelper.ThrowMustBeLessOrEqual("RibbonProgressBar.Value", value, Maximum);
					}

					this.State.MinimumValue = value;
					// ValueChanged is raised only after the new value is stored, so handlers see
					// it.
					this.Detach();
				}
			}
		}
	    
		/// <summary>
		/// The amount to increment current value of the progress bar by when the PerformStep() method is called.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Behavior")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Step", "The amount to increment current value of the progress bar by when the PerformStep() method is called.")]
		[DefaultValue(10)]
		public int Step
		{
			get { return this.State.StepSize; }
			// Step is not validated. Zero or negative steps pass through, and Increment clamps the
			// result.
			set { this.State.StepSize = value; }
		}

		/// <summary>
		/// Gets or sets the height of the progress bar.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Layout")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Height", "Gets or sets the height of the progress bar.")]
		[DefaultValue(14)]
		[Localizable(true)]
		public int Height
		{
			get { return this.State.LabelWidth; }
			set
			{
				if (Height != value)
				{
					// The allowed height is 5..21 under a C1StatusBar and 5..24 anywhere else,
					// judged by the current Parent.
					if (value < 5)
					{
						DpiHelper.ThrowMustBeGreaterOrEqual("RibbonProgressBar.Height", value, 5);
					}

					if (this.Parent is C1StatusBar)
					{
						if (value > 21)
						{
							DpiHelper.ThrowMustBeLessOrEqual("RibbonProgressBar.Height", value, 21);
						}
					}
					else if (value > 24)
					{
						DpiHelper.ThrowMustBeLessOrEqual("RibbonProgressBar.Height", value, 24);
					}
					
					this.State.LabelWidth = value;
				}
			}
		}

		/// <summary>
		/// Gets or sets the width of the progress bar.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Layout")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.Width", "Gets or sets the width of the progress bar.")]
		[DefaultValue(100)]
		[Localizable(true)]
		public int Width
		{
			get { return this.State.TextWidth; }
			set
			{
				if (Width != value)
				{
					// The width must be at least 1.
					if (value <= 0)
					{
						DpiHelper.ThrowValueMustBePositive("RibbonProgressBar.Width");
					}

					this.State.TextWidth = value;
				}
			}
		}

		//---------------------------------------------------------------------
		//
		// -- Hidden properties
		//

		/// <summary>
		/// Gets or sets the Font to render the text content of the progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Font Font
		{
			// Inherited appearance and image properties are fixed for this item. Getters return
			// constants and setters discard the value.
			get { return null; }
			set	{}
		}

		/// <summary>
		/// Gets or sets whether the menu text (when rendered with 
		/// font antialiasing) of items should be outlined
		/// with a different foreground color to improve 
		/// contrast and readability. 
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public FontPadding FontPadding
		{
			get { return FontPadding.Inherit; }
			set	{}
		}

		/// <summary>
		/// Gets or sets the foreground color of the progress bar when disabled.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Color ForeColorDisabled
		{
			get { return Color.Transparent; }
			set	{}
		}

		/// <summary>
		/// Gets or sets the foreground color of the progress bar when it is inner updated.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Color ForeColorInner
		{
			get { return Color.Transparent; }
			set	{}
		}

		/// <summary>
		/// Gets or sets the foreground color of the ToolStrip menu item associated with this progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Color ForeColorMenuItem
		{
			get { return Color.Transparent; }
			set	{}
		}

		/// <summary>
		/// Gets or sets the foreground color of the progress bar when it is outer updated.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Color ForeColorOuter
		{
			get { return Color.Transparent; }
			set	{}
		}

		/// <summary>
		/// Gets or sets the foreground color of the progress bar's text box (in the Quick Access Toolbar) when it is outer updated.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Color ForeColorTextBox
		{
			get { return Color.Transparent; }
			set	{}
		}

		/// <summary>
		/// Gets or sets whether to flip image if the 
		/// application displays text from right to left.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool FlipImageRtl
		{
			get { return false; }
			set {}
		}

		/// <summary>
		/// Gets or sets whether the Bitmap of 
		/// progress bar should be resized.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AllowImageScaling
		{
			get { return false; }
			set {}
		}

		/// <summary>
		/// Gets or sets <see cref="Image"/> for the "small" version of the item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image SmallImage
		{
			get { return null; }
			set {}
		}

		/// <summary>
		/// Gets or sets the index value of the <see cref="Image"/> that is displayed on on the 
		/// "small" version of the item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int SmallImageIndex
		{
			get { return -1; }
			set {}
		}

		/// <summary>
		/// Gets or sets the key accessor for the image in the <see cref="Images"/> that is displayed 
		/// on the "small" version of the item.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string SmallImageKey
		{
			get { return String.Empty; }
			set {}
		}

		/// <summary>
		/// Gets or sets <see cref="Image"/> of the "large" version of the progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image LargeImage
		{
			get { return null; }
			set {}
		}

		/// <summary>
		/// Gets or sets the index value of the <see cref="Image"/> that is displayed on on the 
		/// large version of the progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			get { return -1; }
			set {}
		}

		/// <summary>
		/// Gets or sets the key accessor for the image in the <see cref="Images"/> that is displayed 
		/// on the large version of the progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			get { return String.Empty; }
			set {}
		}

		/// <summary>
		/// Gets or sets the placement of text and image on the progress bar.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TextImageRelation TextImageRelation
		{
			get { return TextImageRelation.Automatic; }
			set {}
		}

		/// <summary>
		/// Gets or sets the ability of item to
		/// adapt its size to the size of root RibbonGroup.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SupportedGroupSizing SupportedGroupSizing
		{
			get { return SupportedGroupSizing.Any; }
			set {}
		}

		//---------------------------------------------------------------------
		//
		// Public class events
		//

		/// <summary>
		/// Occurs when the Value property changes.
		/// </summary>
		[C1.Win.C1Ribbon.Localization.C1Category("Action")]
		[C1.Win.C1Ribbon.Localization.C1Description("RibbonProgressBar.ValueChanged", "Fires when the Value property changes.")]
		public event EventHandler ValueChanged
		{
			// Handlers are stored in State's MouseEntered. Removal checks for a null State; adding
			// does not.
			add { this.State.MouseEntered += value; }
			remove
			{
				if (this.State != null)
				{
					this.State.MouseEntered -= value;
				}
			}
		}

		/// <summary>
		/// Raises the <see cref="ValueChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnValueChanged(EventArgs e)
		{
			// The handler list is taken from State, where the ValueChanged add accessor stores it.
			EventHandler handler = this.State.GetValueChangedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}
	    
	    //---------------------------------------------------------------------
		//
		// Internal method
		//

		internal void Detach()
		{
			// After disposal neither the event nor the owner notification fires.
			if (!IsDisposed)
			{
				OnValueChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.ValueChanged);
			}
		}
	    
		/// <summary>
		///  Increments the position of the progress bar by 
		///  the value of the Step property.
		/// </summary>
		public void PerformStep()
		{
			Increment(Step);
		}

		/// <summary>
		/// Advances the current position of the progress bar 
		/// by the specified amount.
		/// </summary>
		/// <param name="value"></param>
		public void Increment(int value)
		{
			// The sum is clamped into Minimum..Maximum, so this never throws for range reasons.
			// For example, value 95 plus step 10 with Maximum 100 gives 100, and value 5 plus -10
			// with Minimum 0 gives 0.
			int l = Value + value;

			if (l < Minimum)
			{
				l = Minimum;
			}
			if (l > Maximum)
			{
				l = Maximum;
			}

			Value = l;
		}

		//---------------------------------------------------------------------
		//
		// Private properties
		//

		internal  ProgressBarItem Peer
		{
			// Peer and State cast the fields set in InitializeStorage and InitializeEvents; they
			// depend on those types.
			get { return (ProgressBarItem)this.element; }
		}

		internal  RibbonSpinRange State
		{
			get { return (RibbonSpinRange)this.state; }
		}
	}
}

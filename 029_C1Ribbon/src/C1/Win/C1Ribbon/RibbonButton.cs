// The ribbon's push button item: the class itself is missing from the part; written from how the
// part (RibbonToggleButton derives from it, RibbonButtonElement raises its click) and the hosts use it.
using System;
using System.ComponentModel;
using System.Drawing;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>A button in a ribbon group, tool bar, menu or status bar.</summary>
	[ToolboxItem(false), DesignTimeVisible(false), DefaultEvent("Click"), DefaultProperty("Text")]
	public partial class RibbonButton : RibbonItem
	{
		public RibbonButton() { }
		public RibbonButton(string text) { Text = text; }
		public RibbonButton(string text, Image smallImage) { SmallImage = smallImage; Text = text; }
		public RibbonButton(Image smallImage) { SmallImage = smallImage; }

		internal override void InitializeStorage()
		{
			element = new RibbonButtonElement(this);
		}

		internal override void InitializeEvents()
		{
			state = new ButtonTemplate((RibbonButtonElement)element);
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.Button;
		}

		/// <summary>The element of the button, as the derived buttons see it.</summary>
		internal CheckItemButton ButtonState
		{
			get { return element as CheckItemButton; }
		}

		internal RibbonButtonElement ButtonElement
		{
			get { return (RibbonButtonElement)element; }
		}

		/// <summary>Occurs when the button is clicked.</summary>
		[C1Category("Action")]
		public event EventHandler Click;

		/// <summary>Occurs when the button is double-clicked.</summary>
		[C1Category("Action")]
		public event EventHandler DoubleClick;

		/// <summary>Raises the <see cref="Click"/> event.</summary>
		protected virtual void OnClick(EventArgs e)
		{
			EventHandler h = Click;
			if (h != null)
				h(this, e);
		}

		/// <summary>Raises the <see cref="DoubleClick"/> event.</summary>
		protected virtual void OnDoubleClick(EventArgs e)
		{
			EventHandler h = DoubleClick;
			if (h != null)
				h(this, e);
		}

		/// <summary>Raises Click and then tells the owner, as RibbonSplitButton does.</summary>
		internal void RaiseClick()
		{
			if (!IsDisposed)
			{
				OnClick(EventArgs.Empty);
				NotifyOwner(RibbonEventType.Click);
			}
		}

		internal void RaiseDoubleClick()
		{
			if (!IsDisposed)
				OnDoubleClick(EventArgs.Empty);
		}

		/// <summary>Clicks the button from code.</summary>
		public void PerformClick()
		{
			RaiseClick();
		}

		/// <summary>Gets or sets the text of the button.</summary>
		[C1Category("Appearance"), Localizable(true), DefaultValue("")]
		public string Text
		{
			get { return ((ButtonTemplate)state).Text; }
			set { ((ButtonTemplate)state).Text = value; }
		}

		/// <summary>The delay, in milliseconds, before a held button starts repeating its click (0: no repeat).</summary>
		[DefaultValue(0)]
		public virtual int RepeatPressDelay { get; set; }

		/// <summary>The interval, in milliseconds, between repeated clicks of a held button.</summary>
		[DefaultValue(150)]
		public virtual int RepeatPressInterval { get; set; } = 150;

		/// <summary>When True, a click on the button in a list item selects the button, not the list item.</summary>
		[DefaultValue(false)]
		public bool SelectableInListItem { get; set; }
	}

	/// <summary>A check box in a ribbon group, tool bar or status bar.</summary>
	[ToolboxItem(false), DesignTimeVisible(false), DefaultEvent("CheckedChanged"), DefaultProperty("Text")]
	public partial class RibbonCheckBox : RibbonItem
	{
		public RibbonCheckBox() { }
		public RibbonCheckBox(string text) { Text = text; }

		internal override void InitializeStorage()
		{
			element = new RibbonCheckBoxElement(this);
		}

		internal override void InitializeEvents()
		{
			state = new CheckBoxTemplate((RibbonCheckBoxElement)element);
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.CheckBox;
		}

		internal CheckBoxTemplate CheckState2
		{
			get { return (CheckBoxTemplate)state; }
		}

		/// <summary>Gets or sets the text of the check box.</summary>
		[C1Category("Appearance"), Localizable(true), DefaultValue("")]
		public string Text
		{
			get { return CheckState2.Text; }
			set { CheckState2.Text = value; }
		}

		/// <summary>Gets or sets whether the check box is checked.</summary>
		[C1Category("Appearance"), DefaultValue(false)]
		public bool Checked
		{
			get { return ((CheckItemButton)element).IsChecked; }
			set
			{
				if (Checked != value)
				{
					// The shared state copies the value to every element of the item; the element's
					// change raises CheckedChanged.
					CheckState2.MouseLeft = value;
				}
			}
		}

		/// <summary>Occurs when Checked changes (by a click or from code).</summary>
		[C1Category("Behavior")]
		public event EventHandler CheckedChanged;

		protected virtual void OnCheckedChanged(EventArgs e)
		{
			EventHandler h = CheckedChanged;
			if (h != null)
				h(this, e);
		}

		internal override void InitializeDefaults()
		{
			base.InitializeDefaults();
			((CheckItemButton)element).CheckElement.CheckedChanged += delegate
			{
				bool value = ((CheckItemButton)element).IsChecked;
				if (CheckState2.MouseLeft != value)
					CheckState2.MouseLeft = value;
				OnCheckedChanged(EventArgs.Empty);
			};
		}
	}

	/// <summary>A separator line between items.</summary>
	[ToolboxItem(false), DesignTimeVisible(false)]
	public partial class RibbonSeparator : RibbonItem
	{
		public RibbonSeparator() { }

		internal override void InitializeStorage()
		{
			element = new SeparatorItem(this);
		}

		internal override void InitializeEvents()
		{
			state = new RibbonCheckBox2((SeparatorItem)element);
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.Separator;
		}
	}

	/// <summary>A track bar (slider) item.</summary>
	[ToolboxItem(false), DesignTimeVisible(false), DefaultEvent("ValueChanged"), DefaultProperty("Value")]
	public partial class RibbonTrackBar : RibbonItem
	{
		public RibbonTrackBar() { }

		internal override void InitializeStorage()
		{
			element = new RibbonTrackBarElement(this);
		}

		internal override void InitializeEvents()
		{
			state = new ScrollBarControl((RibbonTrackBarElement)element);
		}

		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.TrackBar;
		}

		internal ScrollBarControl TrackState
		{
			get { return (ScrollBarControl)state; }
		}

		/// <summary>Gets or sets the lowest value of the track bar.</summary>
		[C1Category("Behavior"), DefaultValue(0)]
		public int Minimum
		{
			get { return TrackState.Value; }
			set { TrackState.Value = value; }
		}

		/// <summary>Gets or sets the highest value of the track bar.</summary>
		[C1Category("Behavior"), DefaultValue(100)]
		public int Maximum
		{
			get { return TrackState.Maximum; }
			set { TrackState.Maximum = value; }
		}

		/// <summary>Gets or sets the value (the position of the thumb).</summary>
		[C1Category("Behavior")]
		public int Value
		{
			get { return TrackState.SmallImage; }
			set
			{
				if (value < Minimum || value > Maximum)
					throw new ArgumentOutOfRangeException("value");
				if (TrackState.SmallImage != value)
				{
					TrackState.SmallImage = value;
					OnValueChanged(EventArgs.Empty);
				}
			}
		}

		/// <summary>Gets or sets the step of the track bar (its tick frequency).</summary>
		[C1Category("Behavior")]
		public int StepFrequency
		{
			get { return TrackState.LargeImage; }
			set { TrackState.LargeImage = value; }
		}

		/// <summary>Occurs when the value changes.</summary>
		[C1Category("Behavior")]
		public event EventHandler ValueChanged
		{
			add { TrackState.ValueModified += value; }
			remove { TrackState.ValueModified -= value; }
		}

		protected virtual void OnValueChanged(EventArgs e)
		{
			EventHandler h = TrackState.GetEnterHandler();
			if (h != null)
				h(this, e);
		}
	}
}

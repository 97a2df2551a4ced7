using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;

namespace C1.Win.Calendar
{
	// Summary:
	// Represents arrow buttons.
	internal class NavigationArrow : ImageElement, IAccessibleElement
	{
		private bool rightToLeft;
		private readonly MonthNavigationPanel panel;
		private readonly bool isNext;
        public System.Windows.Forms.AccessibleObject AccessibleObject { get; }

		// Summary:
		// Initializes a new instance of the NavigationArrow class.
		public NavigationArrow(MonthNavigationPanel panel, bool isNext = false) : base()
		{
			this.AccessibleObject = new ElementAccessibleObject(this);

			this.panel = panel;
			this.isNext = isNext;

			this.Style = new C1.Framework.Style(this);
			this.Style.Name = "Arrow";
			this.Style.Hot = new C1.Framework.Style();

			this.Style.ImageAlignment = C1.Framework.ImageAlignment.Inside;

			this.HitTestable = true;

			// Style must be applied before the image is built, because the image colour comes from
			// the style.
			this.ApplyStyle();

			this.UpdateImage();
		}
		// Summary:
		// Call when left button is pressed.
		public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
			{
				if (this.IsNext)
					this.panel.Calendar.ShowNextMonth();
				else
					this.panel.Calendar.ShowPreviousMonth();
			}
		}

		// Summary:
		// Call then mouse enters element.
		public override void OnMouseEnter(System.EventArgs e)
		{
			base.OnMouseEnter(e);

			this.UpdateImage();
		}

		// Summary:
		// Call then mouse leaves element.
		public override void OnMouseLeave(System.EventArgs e)
		{
			base.OnMouseLeave(e);

			this.UpdateImage();
		}

		// Summary:
		// Occurs when RightToLeft property has been changed.
		protected override void OnRightToLeftChanged()
		{
			// The image is rebuilt only when the direction really changed.
			if (this.RightToLeft != this.rightToLeft)
			{
				this.rightToLeft = this.RightToLeft;
				this.UpdateImage();
			}
			base.OnRightToLeftChanged();
		}

		// Summary:
		// Updates style from arrow style.
		public void ApplyStyle()
		{
			Style arrowStyle = this.panel.Calendar.Theme.NavigationButtons.ArrowNext.GetStyle();
			if (!this.IsNext)
				arrowStyle = this.panel.Calendar.Theme.NavigationButtons.ArrowPrevious.GetStyle();

			CopyStyle(this.Style, arrowStyle);
			CopyStyle(this.Style.Hot, arrowStyle.Hot);

			this.UpdateImage();
		}

		// Summary:
		// Gets whether this is next arrow or not.
		public bool IsNext
		{
			get
			{
				return this.isNext;
			}
		}
		
		// Summary:
		// Updates the image.
		public void UpdateImage()
		{
			Image im = this.panel.Calendar.Theme.NavigationButtons.ImageArrowNext;
			if (!this.IsNext)
				im = this.panel.Calendar.Theme.NavigationButtons.ImageArrowPrevious;

			// A custom image replaces the drawn arrow entirely, so hover colour and enabled state
			// are not updated for it.
			if (im != null)
			{
				this.Image = im;
				return;
			}

			Color clr = Color.Black;
            // The arrow is disabled when the calendar cannot move further in its direction, and a
            // disabled arrow never takes the hover colour.
            this.Enabled = CanNavigate;
			if (this.IsHot && this.IsEnabled)
				clr = this.Style.Hot.ForeColor;
			else
				clr = this.Style.ForeColor;
			this.Image = this.panel.Calendar.CreateImage(GetImageKey(), clr);
		}

		private bool CanNavigate
		{
			get
			{
				return panel.Calendar.CanNavigate(this.IsNext);
			}
		}
		// Summary:
		// Gets resource string identifier.
		private string GetImageKey()
		{
			// In right-to-left layout the horizontal arrows are swapped: next points left and
			// previous right; vertical arrows are the same in both directions.
			if (this.rightToLeft)
				if (this.IsNext)
					return this.panel.IsHorizontal ? "ArrowLeft" : "ArrowDown";
				else
					return this.panel.IsHorizontal ? "ArrowRight" : "ArrowUp";
			else
				if (this.IsNext)
					return this.panel.IsHorizontal ? "ArrowRight" : "ArrowDown";
				else
					return this.panel.IsHorizontal ? "ArrowLeft" : "ArrowUp";
		}

		// Summary:
		// Applies resources from the source style.
		private static void CopyStyle(Style target, Style source)
		{
			// Only layout, border, background image and colour settings are copied; other settings
			// of the target style are kept.
			target.HorizontalAlignment = source.HorizontalAlignment;
			target.VerticalAlignment = source.VerticalAlignment;
			target.Border = source.Border;
			target.BorderColor = source.BorderColor;
			target.BackImage = source.BackImage;
			target.BackImageAlignment = source.BackImageAlignment;
			target.BackImageScaling = source.BackImageScaling;
			target.BorderEdges = source.BorderEdges;
			target.ForeColor = source.ForeColor;
			target.Padding = source.Padding;
			target.Margins = source.Margins;
		}

		C1.Framework.Element IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}


		System.Windows.Forms.AccessibleRole IAccessibleElement.Role
		{
			get
			{
				return System.Windows.Forms.AccessibleRole.PushButton;
			}
		}

		// Summary:
		// Gets name.
		string IAccessibleElement.Name
		{
			get
			{
				if (this.IsNext==false)
					return "Arrow Prev";
				else
					return "Arrow Next";
			}
		}
		// Summary:
		// Gets or sets value.
		string IAccessibleElement.Value
		{
			get;
            set;
		}
		
		// Summary:
		// Gets state.
		System.Windows.Forms.AccessibleStates IAccessibleElement.State
		{
			get
			{
				return AccessibleStates.Default;
			}
		}
		
		// Summary:
		// Gets collection of child objects.
		System.Collections.Generic.List<IAccessibleElement> IAccessibleElement.Children
		{
			get
			{
				return null;
			}
		}
		
		// Summary:
		// Gets a description of what the default action of the object does.
		string IAccessibleElement.DefaultAction
		{
			get
			{
				return "Click";
			}
		}
		
		// Summary:
		// Performs the object's default action.
		void IAccessibleElement.DoDefaultAction()
		{
			// The default action acts like a left click at the element's location, so it moves the
			// month just as the mouse does.
			OnMouseDown(new MouseEventArgs (MouseButtons.Left, 1, this.Location.X, this.Location.Y, 1));
		}
		
		// Summary:
		// Gives the focus to the object.
		void IAccessibleElement.Focus()
		{
			this.Focus();
		}
	}
}

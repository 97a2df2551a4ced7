/*
 * Holds minimize, restore and close buttons for a form and shows only those that the form's
 * ControlBox, MinimizeBox and MaximizeBox settings allow. PropagateStyleRequest sizes the buttons
 * from style constants and leaves them without images. PropagateLayoutRequest gives them theme
 * images, or scaled copies when DpiHelper.CurrentDpiLevel is not 0, and _ReleaseIcons runs before
 * each of these paths and on Dispose. UpdateStyle gives each button a glyph colored by its state,
 * and clicks reach the ribbon's HostForm.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;
using C1.Win.C1Ribbon;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	internal class MdiWindowButtons : RibbonElement
	{
		private ButtonElement _minimizeButton;
		private ButtonElement _restoreButton;
		private ButtonElement _closeButton;

		internal MdiWindowButtons(IRibbonElement parent)
			: base(parent)
		{
			_minimizeButton = new WindowButton2(FormButtonStyle.Minimize);
			_minimizeButton.Click += new EventHandler(_OnMinimizeClick);
			_minimizeButton.ToolTipText = Localization.Strings.WindowButtons.MinimizeWindow;

			// The restore button is built with FormButtonStyle.Maximize, and its accessible label
			// reports that style as Restore.
			_restoreButton = new WindowButton2(FormButtonStyle.Maximize);
			_restoreButton.Click += new EventHandler(_OnRestoreClick);
			_restoreButton.ToolTipText = Localization.Strings.WindowButtons.RestoreWindow;

			_closeButton = new WindowButton2(FormButtonStyle.Close);
			_closeButton.Click += new EventHandler(_OnCloseClick);
			_closeButton.ToolTipText = Localization.Strings.WindowButtons.Close;
		}
		internal override void Dispose()
		{
			this._ReleaseIcons();
			base.Dispose();
		}

		internal override bool IsAlwaysInQat
		{
			get
			{
				return false;
			}
		}
		/// <summary>
		/// Clearing first lets repeated calls rebuild the row without duplicates. With ControlBox
		/// false no button is shown; otherwise close is always added, in the order minimize,
		/// restore, close. For example, MinimizeBox false and MaximizeBox true give restore and
		/// close.
		/// </summary>
		internal void UpdateButtons(System.Windows.Forms.Form form)
		{
			this.Children.Clear();

			if (form.ControlBox)
			{
				if (form.MinimizeBox)
					this.Children.Add(_minimizeButton);
				if (form.MaximizeBox)
					this.Children.Add(_restoreButton);
				this.Children.Add(_closeButton);
			}
		}
		internal void ClearButtons() 
		{
			this.Children.Clear();
		}

		/// <summary>
		/// Tracks its own left-button press: a click fires only when the press began while the
		/// button was enabled and hot, and the release comes over the button while it is still
		/// pressed.
		/// </summary>
		class WindowButton2 : ButtonElement, IAccessibleElement
		{
			private FormButtonStyle _style;

			private TabAccessibleObject _accessibleObject;
			internal WindowButton2(FormButtonStyle style)
				: base((Style)null, (object[])null)
			{
				_style = style;
			}

			#region IAccessibleElement

			Element IAccessibleElement.Element
			{
				get
				{
					return this;
				}
			}

			AccessibleObject IAccessibleElement.AccessibilityObject
			{
				get
				{
					if (_accessibleObject == null)
						_accessibleObject = new TabAccessibleObject(this);
					return _accessibleObject;
				}
			}

			AccessibleRole IAccessibleElement.Role
			{
				get
				{
					return AccessibleRole.PushButton;
				}
			}

			string IAccessibleElement.Label2
			{
				get
				{
					if (_style == FormButtonStyle.Maximize)
						return "Restore";
					else
						return _style.ToString();
				}
			}

			string IAccessibleElement.Value
			{
				get
				{
					return string.Empty;
				}
				set
				{
					// Not allowed.
				}
			}

			AccessibleStates IAccessibleElement.AccessibilityState
			{
				get
				{
					AccessibleStates retval = AccessibleStates.None;

					if (!this.IsEnabled)
						retval |= AccessibleStates.Unavailable;

					return retval;
				}
			}

			System.Collections.ArrayList IAccessibleElement.AccessibleChildren
			{
				get
				{
					return null;
				}
			}

			string IAccessibleElement.Description
			{
				get
				{
					return "Click";
				}
			}

			void IAccessibleElement.Activate()
			{
				this.OnClick();
			}
			void IAccessibleElement.Deactivate()
			{
				// Not allowed.
			}
			#endregion

			bool _mouseDown;
			/// <summary>
			/// While the left button is held, IsHot and IsPressed follow the pointer, so leaving
			/// the button unpresses it and returning presses it again.
			/// </summary>
			public override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
			{
				base.OnMouseMove (e);
				if(_mouseDown)
				{
					this.IsHot = this.IsPressed = RibbonUtilities.IsPointerOverElement(this);
				}
			}
			public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
			{
				// A press that starts while the button is disabled or not hot skips even the base
				// handling, so _mouseDown stays false and no click can follow.
				if (!IsEnabled || !IsHot)
					return;
				if (e.Button == System.Windows.Forms.MouseButtons.Left)
				{
					_mouseDown = true;
				}
				base.OnMouseDown (e);
			}
			public override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
			{
				// All five conditions must hold; a release outside the button, or after lost
				// capture cleared _mouseDown, gives no click.
				if (IsEnabled && IsPressed && e.Button == System.Windows.Forms.MouseButtons.Left && _mouseDown && RibbonUtilities.IsPointerOverElement(this))
					this.OnClick();
			
				if(e.Button == System.Windows.Forms.MouseButtons.Left)
					_mouseDown = false;
			}
			public override void OnMouseLostCapture(MouseEventArgs e)
			{
				_mouseDown = false;
			}
		}

		/// <summary>
		/// The glyph follows which button elem is, and is None for any other element. The color
		/// follows state: pressed wins over hot, and only the normal state reads UseLightImages
		/// from the ribbon layout. style.Owner must be a RibbonStyler, and in the normal state
		/// Element2 must be a C1Ribbon, or a cast throws.
		/// </summary>
		protected override bool UpdateStyle(DynamicStyle style, Element elem)
		{
			StyleGlyph glyph = StyleGlyph.None;
			if (elem == _closeButton)
			{
				glyph = StyleGlyph.CloseButton;
			}
			else if (elem ==_minimizeButton)
			{
				glyph = StyleGlyph.MinimizeButton;
			}
			else if (elem == _restoreButton)
			{
				glyph = StyleGlyph.RestoreButton;
			}
			RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
			StyleColorSet colorSet = ribbonStyle.ColorSet;

			Color color;
			if(elem.IsPressed)
			{
				color = colorSet[StyleColor.FormPressedGlyph];
				style.BackBrushProvider = ribbonStyle.BrushSet.CreateProvider(StyleBrush.FormPressedButton);
			}
			else if(elem.IsHot)
			{
				color = colorSet[StyleColor.FormHotGlyph];
				style.BackBrushProvider = ribbonStyle.BrushSet.CreateProvider(StyleBrush.FormHotButton);
			}
			else
			{
				RibbonLayout layout = ((C1Ribbon)this.Element2).RootElementLazy;
				color =  colorSet[layout.UseLightImages ? StyleColor.FormTextActive : StyleColor.FormTextInactive];
			}
			style.BackImage = ribbonStyle.GlyphSet.GetColored(glyph, color, style.RightToLeft);

			return true;
		}

		/// <summary>
		/// HasLargeImage is set only when PropagateLayoutRequest made scaled Bitmap copies, so only
		/// those copies are disposed; images assigned straight from the theme are only set to null.
		/// Clearing the flag first keeps a second call from disposing them again.
		/// </summary>
		private void _ReleaseIcons()
		{ 
			if(this.HasLargeImage)
			{
				this.HasLargeImage = false;
				_minimizeButton.Image.Dispose();
				_restoreButton.Image.Dispose();
				_closeButton.Image.Dispose();
			}

			_minimizeButton.Image = null;
			_restoreButton.Image = null;
			_closeButton.Image = null;
		}
		/// <summary>
		/// Styler path: the area takes TabAreaHeight, and each button takes the WindowButton style
		/// and a MdiChildButtonWidth by SmallItemHeight size; no images are assigned here.
		/// </summary>
		internal override void PropagateStyleRequest(RibbonStyler styler)
		{
			this._ReleaseIcons();

			RibbonStyle style = styler.AppliedStyle;

			this.Height = style.ConstSet[StyleConst.TabAreaHeight];
			this.Style = styler[XRibbonStyles.ChildButtonArea];

			Size childButtonSize = new Size(style.ConstSet[StyleConst.MdiChildButtonWidth], style.ConstSet[StyleConst.SmallItemHeight]);

			_minimizeButton.Size = childButtonSize;
			_minimizeButton.Style = styler[XFormAreaStyles.WindowButton];

			_restoreButton.Size = childButtonSize;
			_restoreButton.Style = styler[XFormAreaStyles.WindowButton];

            _closeButton.Size = childButtonSize;
			_closeButton.Style = styler[XFormAreaStyles.WindowButton];
		}
		/// <summary>
		/// Theme path: margins are changed on the result of Clone() rather than on the theme's
		/// ChildWindowButtonArea entry, and layouts other than alternate or classic keep the cloned
		/// margins.
		/// </summary>
		internal override void PropagateLayoutRequest(RibbonThemeSet theme)
		{
			this.Height = -1;

			Style style = theme[RibbonStyles.ChildWindowButtonArea].Clone();

			if (theme.IsAltLayout)
			{
				style.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 2);
			}
			else if (theme.IsClassicLayout)
			{
				style.Margins = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 2);
			}
			
			this.Style = style;

			this._ReleaseIcons();

			_minimizeButton.Style = theme[RibbonStyles.ChildWindowButton];
			_minimizeButton.Width = DpiHelper.ToDevice(22);
			_minimizeButton.Height = DpiHelper.ToDevice(22);

			_restoreButton.Style = theme[RibbonStyles.ChildWindowButton];
			_restoreButton.Width = DpiHelper.ToDevice(22);
			_restoreButton.Height = DpiHelper.ToDevice(22);

			_closeButton.Style = theme[RibbonStyles.ChildWindowButton];
			_closeButton.Width = DpiHelper.ToDevice(22);
            _closeButton.Height = DpiHelper.ToDevice(22);

			// At level 0 the theme images are used as they are. Otherwise all three are copied at
			// the scaled size of the close image, and HasLargeImage marks the copies for
			// _ReleaseIcons.
			if (DpiHelper.CurrentDpiLevel == 0)
			{
				this._minimizeButton.Image = theme.MdiMinimizeButton;
				this._restoreButton.Image = theme.MdiRestoreButton;
				this._closeButton.Image = theme.MdiCloseButton;
			}
			else
			{
				// If we are in HighDpi-we must resize the images properly.
				Size targetImageSize = DpiHelper.ScaleSize(theme.MdiCloseButton.Size);

				this._minimizeButton.Image = new Bitmap(theme.MdiMinimizeButton, targetImageSize);
				this._restoreButton.Image = new Bitmap(theme.MdiRestoreButton, targetImageSize);
				this._closeButton.Image = new Bitmap(theme.MdiCloseButton, targetImageSize);
				this.HasLargeImage = true;
			}
		}

		/// <summary>
		/// Each click handler reads HostForm from the ribbon's renderer, which must be a C1Ribbon,
		/// and does nothing when HostForm is null.
		/// </summary>
		private void _OnMinimizeClick(object sender, System.EventArgs e)
		{
			IRibbonPart host = ((C1Ribbon)this.Element2.Renderer).HostForm;
			if (host != null)
				host.Unhover();
		}
		private void _OnRestoreClick(object sender, System.EventArgs e)
		{
			IRibbonPart host = ((C1Ribbon)this.Element2.Renderer).HostForm;
			if (host != null)
				host.Focus();
		}
		private void _OnCloseClick(object sender, System.EventArgs e)
		{
			IRibbonPart host = ((C1Ribbon)this.Element2.Renderer).HostForm;
			if (host != null)
				host.Blur();
		}
	}

}

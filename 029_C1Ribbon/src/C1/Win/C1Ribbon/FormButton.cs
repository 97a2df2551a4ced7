/*
 * Models one caption button of a C1RibbonForm (help, minimize, maximize or close): it places the
 * button in a frame rectangle, decides whether it is visible and enabled, works out its visual
 * state and paints it. UpdateLayout must run first, because it sets the rectangle, the
 * frame-relative offsets and the visible and enabled flags that the other two methods read.
 * UpdateState then picks Normal, Hot, Pressed or Inactive from the form's hot and pressed buttons
 * and its activation. Draw paints with either ribbon style glyphs or theme images. Both update
 * methods return true on a change, so the caller knows to repaint.
 */
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel.Design;
using Microsoft.Win32;
using System.Security.Permissions;
using System.Windows.Forms.VisualStyles;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// This class provides a title bar button for C1RibbonForms.
    /// </summary>
    internal partial class FormButton
    {
        //----------------------------------------------------------------------
        #region - internal local vars (private fields)

        // Owner Form
        private C1RibbonForm _form;
        /// <summary>
        /// Which caption button this instance is; it selects the slot in the layout, the visibility
        /// rule and the glyph or image set.
        /// </summary>
        private FormButtonStyle _cbtnStyle;

        // Drawing
        private ButtonState        _state;
        
        // Drawing Rects
        private Rectangle          _rcButton;            // Button rect

        /// <summary>
        /// Horizontal distance from the left edge of the frame rectangle last passed to
        /// UpdateLayout; Draw positions from this and not from the absolute X of _rcButton.
        /// </summary>
        private int                _dxButton;
        private int                _dyButton;
		private int				   _widthForm;

        // Button status
        private bool               _visible;            // If visible
        /// <summary>
        /// Disabled buttons are still drawn, in the Inactive state, with a separate inactive color
        /// or image variant.
        /// </summary>
        private bool               _enabled;            // If enabled

        #endregion local vars (private fields)

        //----------------------------------------------------------------------
        #region * Class Constructor

        public FormButton(C1RibbonForm form,
                             FormButtonStyle  cbtnStyle)
		{

            // The form is dereferenced by every other method, so it must not be null.
            _form     = form;
            _cbtnStyle    = cbtnStyle;
		}
        #endregion

        //----------------------------------------------------------------------
        #region * Internal methods

        internal bool IsVisible
        {
            get
            {
                return _visible;
            }
        }

        internal bool IsEnabled
        {
            get
            {
                return _enabled;
            }
        }

        /// <summary>
        /// Absolute rectangle in the coordinates of the frame given to the last UpdateLayout call;
        /// it is an empty rectangle before the first call.
        /// </summary>
        internal Rectangle Bounds
        {
            get
            {
                return _rcButton;
            }
        }

        /// <summary>
        /// Same as Bounds.X minus the frame X, for example 465 for a frame at X 0.
        /// </summary>
        internal int OffsetX
        {
            get
            {
                return _dxButton;
            }
        }

        internal int OffsetY
        {
            get
            {
                return _dyButton;
            }
        }

        /// <summary>
        /// Precedence: disabled gives Inactive; pressed and hot on this button gives Pressed; hot
        /// with nothing pressed gives Hot; an inactive window gives Inactive; otherwise Normal. If
        /// this button was pressed but the mouse moved off, it falls through to Normal or Inactive.
        /// A hidden button keeps its old state and reports no change.
        /// </summary>
        internal bool UpdateState()
        {
            if (!_visible)
            {
                return false;
            }

            ButtonState stateOld;

            stateOld = _state;
            _state = ButtonState.Normal;
            if (!_enabled)
            {
                _state = ButtonState.Inactive;
            }
            else if ((_form.PressedButton == _cbtnStyle) && 
                (_form.HotButton == _cbtnStyle))
            {
                _state = ButtonState.Pressed;
            }
            else if ((_form.PressedButton == FormButtonStyle.None) &&
                (_form.HotButton == _cbtnStyle))
            {
                _state = ButtonState.Hot;
            }
            else if (!_form.WindowActive)
            {
                _state = ButtonState.Inactive;
            }

            // Check if the state is changed.

            return (_state != stateOld);
        }

        internal bool UpdateLayout(Rectangle rcFrame)
        {
            int dxOffset, dyOffset;
            int dx, dy, x, y;
            bool visibleOld, enabledOld;
            // Custom visual style takes its sizes from the ribbon style constants; otherwise theme
            // resource constants are used and scaled for DPI.
            bool ribbonStyle = _form.IsCustomVisualStyle;

            // Compute the offsets.
            if (ribbonStyle)
            {
                // Both offsets start from the caption inset, so the buttons keep away from the
                // frame border.
                dxOffset = dyOffset = _form.GetCaptionInset();
                StyleConstSet set = _form.RibbonStyle.ConstSet;

                // The extra vertical offset applies only when the form is not maximized.
                if (_form.CurrentWindowState != FormWindowState.Maximized)
                    dyOffset += set[StyleConst.FormButtonOffsetY];

                dx = set[StyleConst.FormButtonWidth];
                dy = set[StyleConst.FormButtonHeight];
            }
            else
            {
                dxOffset = RibbonThemeResources.ItemSpacing;
                dyOffset = RibbonThemeResources.ItemSeparatorWidth;

                dx = RibbonThemeResources.GroupHeight;
                dy = RibbonThemeResources.GroupCaptionHeight;

                // An MDI caption frame shrinks the right margin by 4 units, moving the buttons
                // outward.
                if (_form.NeedsMdiCaptionFrame)
                    dxOffset -= 4;
                else if (_form.CurrentWindowState == FormWindowState.Maximized &&
                    DpiHelper.IsWindowsVistaOrLater && VisualStyleInformation.IsEnabledByUser)
                {
                    // A maximized form on Vista or later with visual styles enabled moves the
                    // buttons 4 units inward on both axes. This is done before scaling, so the 4
                    // units are scaled too.
                    dxOffset += 4;
                    dyOffset += 4;
                }

                // Only this branch converts to device pixels; the style constants in the other
                // branch are used as they come.
                dxOffset = DpiHelper.ToDevice(dxOffset);
                dyOffset = DpiHelper.ToDevice(dyOffset);
                dx = DpiHelper.ToDevice(dx);
                dy = DpiHelper.ToDevice(dy);
            }

            y = rcFrame.Y + dyOffset;
			_widthForm = rcFrame.Width;

            if (!_form.RightToLeftFrame)
            {
                // Left to right, buttons are laid out leftward from the right edge. Example: frame
                // X 0, width 500, dxOffset 5, dx 30 gives close 465, maximize 435, minimize 405
                // and help 435. Help shares the maximize slot because it is only shown when both
                // boxes are off.
                x = rcFrame.X + rcFrame.Width - dxOffset;

                // Minimize and Maximize buttons shift by button width.
                switch (_cbtnStyle)
                {
                    case FormButtonStyle.Help:
                        x -= dx * 2;
                        break;

                    case FormButtonStyle.Minimize:
                        x -= dx * 3;
                        break;

                    case FormButtonStyle.Maximize:
                        x -= dx * 2;
                        break;

                    case FormButtonStyle.Close:
                        x -= dx * 1;
                        break;
                }
            }
            else
            {
                // Right to left mirrors the order. Close has no case, so it stays at the left edge
                // (X + dxOffset). Maximize and help sit one width to the right of it and minimize
                // two widths to the right.
                x = rcFrame.X + dxOffset;

                // Minimize and Maximize buttons shift by button width.
                switch (_cbtnStyle)
                {
                    case FormButtonStyle.Help:
                        x += dx;
                        break;

                    case FormButtonStyle.Minimize:
                        x += dx * 2;
                        break;

                    case FormButtonStyle.Maximize:
                        x += dx;
                        break;
                }
            }

            // The offsets are kept relative to the frame, so Draw can paint in a view whose origin
            // is the frame rather than the absolute position.
            _dxButton = x - rcFrame.X;
            _dyButton = y - rcFrame.Y;
            _rcButton = new Rectangle(x, y, dx, dy);

            visibleOld = _visible;
            enabledOld = _enabled;

            // The flags are cleared and then set per style, so any style with no case ends up
            // hidden and disabled.
            _visible = false;
            _enabled = false;

            switch (_cbtnStyle)
            {
                case FormButtonStyle.Help:
                    // Help appears only when neither the minimize nor the maximize box is present,
                    // so it never overlaps the maximize slot.
                    if (((Form)_form).HelpButton && !_form.MinimizeBox && !_form.MaximizeBox)
                    {
                        _visible = true;
                        _enabled = true;
                    }
                    break;

                // When only the other box is present, this button is still shown but disabled, so
                // minimize and maximize always appear as a pair. With neither box present, both
                // are hidden.
                case FormButtonStyle.Minimize:
                    if (_form.MinimizeBox)
                    {
                        _visible = true;
                        _enabled = true;
                    }
                    else if (_form.MaximizeBox)
                    {
                        _visible = true;
                        _enabled = false;
                    }
                    break;

                case FormButtonStyle.Maximize:
                    if (_form.MaximizeBox)
                    {
                        _visible = true;
                        _enabled = true;
                    }
                    else if (_form.MinimizeBox)
                    {
                        _visible = true;
                        _enabled = false;
                    }
                    break;

                case FormButtonStyle.Close:
                    // Close is always placed; only its enabled flag follows the form.
                    _visible = true;
                    _enabled = _form.SystemCloseEnabled;
                    break;

            }

            // This hides every button but leaves the enabled flag as computed.
            if (!_form.ShowsSystemButtons)
            {
                _visible = false;
            }

            // Check if the rect is changed.
            return ((_visible != visibleOld) || (_enabled != enabledOld));
        }

        /// <summary>
        /// xView and yView are subtracted from the frame-relative offsets, so they give the view
        /// origin in frame coordinates. Nothing is drawn for a hidden button.
        /// </summary>
        internal void Draw(Graphics g, int xView, int yView)
        {
            if (!_visible)
            {
                return;
            }

            if (_form.IsCustomVisualStyle)
            {
                // A minimize button on a minimized form, or a maximize button on a maximized form,
                // shows the restore glyph instead.
                StyleGlyph glyph = StyleGlyph.None;
                if (_cbtnStyle == FormButtonStyle.Close)
                    glyph = StyleGlyph.CloseButton;
                else if (((_cbtnStyle == FormButtonStyle.Minimize) &&
                    (_form.CurrentWindowState == FormWindowState.Minimized)) ||
                    ((_cbtnStyle == FormButtonStyle.Maximize) &&
                    (_form.CurrentWindowState == FormWindowState.Maximized)))
                    glyph = StyleGlyph.RestoreButton;
                else if (_cbtnStyle == FormButtonStyle.Minimize)
                    glyph = StyleGlyph.MinimizeButton;
                else if (_cbtnStyle == FormButtonStyle.Maximize)
                    glyph = StyleGlyph.MaximizeButton;
                else if (_cbtnStyle == FormButtonStyle.Help)
                    glyph = StyleGlyph.HelpButton;

                // Get the color.
                Color color = Color.Empty;
                IBrushProvider bgProvider = null;
                RibbonStyle style = _form.RibbonStyle;
                // Only Hot and Pressed get a background brush; Normal and Inactive draw the glyph
                // alone over what is already painted.
                switch (_state)
                {
                    case ButtonState.Normal:
                        color = style.ColorSet[StyleColor.FormActiveGlyph];
                        break;

                    case ButtonState.Hot:
                        color = style.ColorSet[StyleColor.FormHotGlyph];
                        bgProvider = style.BrushSet.GetProvider(StyleBrush.FormHotButton);
                        break;

                    case ButtonState.Inactive:
                        // An Inactive enabled button uses the inactive glyph color, while a
                        // disabled one uses the unfocused inactive color.
                        color = style.ColorSet[_enabled ? 
                            StyleColor.FormInactiveGlyph :
                            StyleColor.FormInactiveUnfocusedGlyph];
                        break;

                    case ButtonState.Pressed:
                        color = style.ColorSet[StyleColor.FormPressedGlyph];
                        bgProvider = style.BrushSet.GetProvider(StyleBrush.FormPressedButton);
                        break;
                }

                if (_form.RightToLeftFrame)
                {
                    // In a right-to-left frame the horizontal view offset is added rather than
                    // subtracted, mirroring the scroll direction, and the glyph is requested
                    // mirrored.
                    xView *= -1;
                }

                // Draw the background.
                Image glyphImage = style.GlyphSet.GetColored(glyph, color, _form.RightToLeftFrame);
                Size glyphSize = style.GlyphSet.GetSize(glyph);
                Rectangle rc = new Rectangle(
                    _dxButton - xView,
                    _dyButton - yView,
                    _rcButton.Width,
                    _rcButton.Height);
                
                // The brush is built for this rectangle and disposed here only when the provider's
                // DisposeBrushAfterUse flag says so; otherwise the provider keeps it.
                if (bgProvider != null)
                {
                    Brush brush = bgProvider.GetBrush(rc);
                    if (brush != null)
                    {
                        g.FillRectangle(brush, rc);
                        if (bgProvider.DisposeBrushAfterUse)
                        {
                            brush.Dispose();
                        }
                    }
                }

                if (glyphImage != null)
                {
                    // The glyph is drawn centered at its own size. Example: a button 30 wide with
                    // a glyph 10 wide draws at rc.X + 10.
                    g.DrawImage(glyphImage,
                        (rc.Width - glyphSize.Width) / 2 + rc.X,
                        (rc.Height - glyphSize.Height) / 2 + rc.Y,
                        glyphSize.Width, glyphSize.Height);
                }
            }
            else
            {
                Image image = null;
                // Theme images are used when no custom visual style is active. Each button and
                // state picks a pair of element kinds from the theme image set. Inactive shares
                // one first kind for all buttons and varies the second on _enabled.
                ThemeImages images = ThemeImages.GetImages(_form.VisualStyle);

                if (_cbtnStyle == FormButtonStyle.Close)
                {
                    switch (_state)
                    {
                        case ButtonState.Normal:   image = images.GetImage(ElementKind.Part7,
                                                                        ElementKind.Part11); break;
                        case ButtonState.Hot:      image = images.GetImage(ElementKind.Part8,
                                                                        ElementKind.Part13); break;
                        case ButtonState.Inactive: image = images.GetImage(ElementKind.Part10,
                                                                        _enabled ? ElementKind.Part12 : ElementKind.Part15); break;
                        case ButtonState.Pressed:  image = images.GetImage(ElementKind.Part9,
                                                                        ElementKind.Part14); break;
                    }
                }
                else if (((_cbtnStyle == FormButtonStyle.Minimize) &&
                          (_form.CurrentWindowState == FormWindowState.Minimized)) ||
                         ((_cbtnStyle == FormButtonStyle.Maximize) &&
                          (_form.CurrentWindowState == FormWindowState.Maximized)))
                {
                    switch (_state)
                    {
                        case ButtonState.Normal:   image = images.GetImage(ElementKind.Part4,
                                                                        ElementKind.Part31); break;
                        case ButtonState.Hot:      image = images.GetImage(ElementKind.Part5,
                                                                        ElementKind.Part33); break;
                        case ButtonState.Inactive: image = images.GetImage(ElementKind.Part10,
                                                                        _enabled ? ElementKind.Part32 : ElementKind.Part35); break;
                        case ButtonState.Pressed:  image = images.GetImage(ElementKind.Part6,
                                                                        ElementKind.Part34); break;
                    }
                }
                else if (_cbtnStyle == FormButtonStyle.Minimize)
                {
                    switch (_state)
                    {
                        case ButtonState.Normal:   image = images.GetImage(ElementKind.Part4,
                                                                        ElementKind.Part26); break;
                        case ButtonState.Hot:      image = images.GetImage(ElementKind.Part5,
                                                                        ElementKind.Part28); break;
                        case ButtonState.Inactive: image = images.GetImage(ElementKind.Part10,
                                                                        _enabled ? ElementKind.Part27 : ElementKind.Part30); break;
                        case ButtonState.Pressed:  image = images.GetImage(ElementKind.Part6,
                                                                        ElementKind.Part29); break;
                    }
                }
                else if (_cbtnStyle == FormButtonStyle.Maximize)
                {
                    switch (_state)
                    {
                        case ButtonState.Normal:   image = images.GetImage(ElementKind.Part4,
                                                                        ElementKind.Part21); break;
                        case ButtonState.Hot:      image = images.GetImage(ElementKind.Part5,
                                                                        ElementKind.Part23); break;
                        case ButtonState.Inactive: image = images.GetImage(ElementKind.Part10,
                                                                        _enabled ? ElementKind.Part22 : ElementKind.Part25); break;
                        case ButtonState.Pressed:  image = images.GetImage(ElementKind.Part6,
                                                                        ElementKind.Part24); break;
                    }
                }
                else if (_cbtnStyle == FormButtonStyle.Help)
                {
                    switch (_state)
                    {
                        case ButtonState.Normal:   image = images.GetImage(ElementKind.Part4,
                                                                        ElementKind.Part16); break;
                        case ButtonState.Hot:      image = images.GetImage(ElementKind.Part5,
                                                                        ElementKind.Part18); break;
                        case ButtonState.Inactive: image = images.GetImage(ElementKind.Part10,
                                                                        _enabled ? ElementKind.Part17 : ElementKind.Part20); break;
                        case ButtonState.Pressed:  image = images.GetImage(ElementKind.Part6,
                                                                        ElementKind.Part19); break;
                    }
                }

                // Theme images are drawn at their own DPI-scaled size, not stretched to the button
                // rectangle.
                int width = DpiHelper.ToDevice(image.Width);
                int height = DpiHelper.ToDevice(image.Height);
                if (!_form.RightToLeftFrame)
                {
                    g.DrawImage(image,
                        _dxButton - xView,
                        _dyButton - yView,
                        width, height);
                }
                else
                {
                    // A flipped copy is made on each draw so the shared theme image stays
                    // unchanged, and the copy is disposed right after use. X uses plus xView to
                    // mirror the view offset, as in the ribbon branch.
                    Bitmap bmp = new Bitmap(image);
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipX);
                    g.DrawImage(bmp,
                        _dxButton + xView,
                        _dyButton - yView,
                        width, height);
                    bmp.Dispose();
                }
            }
        }
        #endregion

    }
}

/*
 * Places the caption icon of a C1RibbonForm and draws it. UpdateLayout must run first with the
 * frame rectangle. It decides visibility from the form's button and border settings, and takes
 * offsets either from custom style constants or from theme resources converted to device pixels.
 * It then stores a bounds rectangle and drawing offsets, and returns whether visibility changed.
 * DrawIcon draws CaptionIconImage at the stored offsets, sized to 16 logical pixels.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// This class provides a system icon for C1RibbonForms.
    /// </summary>
    internal class FormIcon2
    {
        // Owner Form
        private C1RibbonForm _form;

        private IntPtr _hWnd;

        /// <summary>
        /// _rcIcon is in the same coordinates as the rcFrame passed to UpdateLayout, while _dxIcon
        /// and _dyIcon are measured from the frame origin without rcFrame.X or rcFrame.Y.
        /// </summary>
        private Rectangle _rcIcon;
        private int _dxIcon;
        private int _dyIcon;
		private int _widthForm;
        private bool _visible;

        public FormIcon2(C1RibbonForm form)
        {
            _form = form;
        }

        internal IntPtr IconHandle
        {
            get
            {
                return _hWnd;
            }
            set
            {
                _hWnd = value;
            }
        }

        internal Rectangle IconBounds
        {
            get
            {
                return _rcIcon;
            }
        }

        internal int IconOffsetX
        {
            get
            {
                return _dxIcon;
            }
        }

        internal int IconOffsetY
        {
            get
            {
                return _dyIcon;
            }
        }

        internal bool IsVisible
        {
            get
            {
                return _visible;
            }
        }

        internal bool UpdateLayout(Rectangle rcFrame)
        {
            // Check if the icon is enabled.
            bool visibleOld = _visible;
            // Visibility is reset before the checks, so a hidden icon reports false while its
            // bounds and offsets keep their last values.
            _visible = false;
            FormBorderStyle borderStyle = _form.FormBorderStyle;

            // The icon shows only when both system and caption buttons are shown and the border is
            // not FixedDialog, FixedToolWindow or SizableToolWindow.
            if( (_form.ShowsSystemButtons)	
                && (_form.ShowsCaptionButtons)
                && !((borderStyle == FormBorderStyle.FixedDialog) ||
                (borderStyle == FormBorderStyle.FixedToolWindow) ||
                (borderStyle == FormBorderStyle.SizableToolWindow)))
            {
                _visible = true;

                int dxBorder, dxOffset, dyOffset, dSize, dWidth;
                if (_form.IsCustomVisualStyle)
                {
                    dxBorder = _form.GetCaptionInset();
                    StyleConstSet set = _form.RibbonStyle.ConstSet;
                    // In custom styles both offsets include the caption inset, and the rectangle
                    // height is the style's title height.
                    dxOffset = set[StyleConst.FormIconOffsetX] + dxBorder;
                    dyOffset = set[StyleConst.FormIconOffsetY] + dxBorder;
                    dWidth = set[StyleConst.FormTitleHeight];
                }
                else
                {
                    dxBorder = RibbonThemeResources.BottomCornerRadius;
                    // The height is the device-scaled tab height minus the corner radius, and the
                    // two paddings serve as x and y offsets before scaling.
                    dWidth = DpiHelper.ToDevice(RibbonThemeResources.TabHeight) - dxBorder;
                    dxOffset = RibbonThemeResources.GroupPaddingLeft;
                    dyOffset = RibbonThemeResources.GroupPaddingRight;

                    // When maximized, the offsets are nudged by theme: +4 and +5 for Office 2010
                    // or Windows 7 styles, +1 and +1 for the classic style. All nudges are in
                    // logical units, scaled below.
                    if (_form.CurrentWindowState == FormWindowState.Maximized)
                    {
                        if (RibbonThemeResources.IsOffice2010Style || RibbonThemeResources.IsWindows7Style)
                        {
                            dxOffset += 4;
                            dyOffset += 5;
                        }
                        else if (RibbonThemeResources.IsClassicStyle)
                        {
                            dxOffset += 1;
                            dyOffset += 1;
                        }
                    }
                    if (RibbonThemeResources.IsWindows7Style)
                    {
                        dxOffset += 2;
                    }
                    dxOffset = DpiHelper.ToDevice(dxOffset);
                    dyOffset = DpiHelper.ToDevice(dyOffset);
                }
                // The icon size is 16 logical pixels converted by DpiHelper.ToDevice. The same
                // conversion is used for DrawIcon and for the text layout after the icon.
                dSize = DpiHelper.ToDevice(16);

                if (!_form.RightToLeftFrame)
                {
                    // The bounds run from the border to the icon's right edge. For example, with
                    // dxBorder 4, dxOffset 8 and dSize 16, x is frame.X + 4 and width is 20,
                    // ending at frame.X + 24.
                    _rcIcon = new Rectangle(rcFrame.X + dxBorder,
                        rcFrame.Y + dxBorder,
                        dxOffset + dSize - dxBorder,
                        dWidth);
                    _dxIcon = dxOffset;
                    _dyIcon = dyOffset;
                }
                else
                {
                    // Right-to-left mirrors the icon against the frame's right edge. For a frame
                    // 800 wide with dxOffset 8 and dSize 16, _dxIcon is 776.
                    _rcIcon = new Rectangle(rcFrame.X + rcFrame.Width - dxOffset - dSize,
                        rcFrame.Y + dxBorder,
                        dxOffset + dSize - dxBorder,
                        dWidth);
                    _dxIcon = rcFrame.Width - dxOffset - dSize;
                    _dyIcon = dyOffset;
                }
            }
            // _widthForm records the frame width on every call, whether or not the icon is
            // visible.
            _widthForm = rcFrame.Width;
            // The result is true only when visibility flipped, not when the position alone moved.
            return (_visible != visibleOld);
        }

        internal void DrawIcon(Graphics g)
        {
            if (!_visible)
            {
                return;
            }

            // Without a CaptionIconImage nothing is drawn, but the icon's space stays reserved in
            // the layout.
            if (_form.CaptionIconImage != null)
            {
                int width = DpiHelper.ToDevice(16);
                g.DrawImage(_form.CaptionIconImage, _dxIcon, _dyIcon, width, width);
            }
		}

    }

}

using System;
using System.Drawing;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Provides data for the <see cref="RibbonFontComboBox.ShouldDrawFont"/> event.
    /// </summary>
    public class ShouldDrawFontEventArgs : EventArgs
    {
        private FontFamily _fontFamily;
        private bool       _drawUsingDefaultFont;
        /// <summary>
        /// Fonts are drawn by default; a handler must set ShouldDraw to false to leave one out.
        /// DrawUsingDefaultFont instead starts from the constructor argument.
        /// </summary>
        private bool       _shouldDraw = true;

        /// <summary>
        /// Initializes a new instance of the <see cref="ShouldDrawFontEventArgs"/> class.
        /// </summary>
        /// <param name="fontFamily">The font family.</param>
        /// <param name="drawUsingDefaultFont">If true, draw using default font, otherwise font from font family.</param>
        internal ShouldDrawFontEventArgs(FontFamily fontFamily, bool drawUsingDefaultFont)
        {
            _fontFamily = fontFamily;
            _drawUsingDefaultFont = drawUsingDefaultFont;
        }

        /// <summary>
        /// Gets the font family under consideration.
        /// </summary>
        public FontFamily FontFamily
        {
            get
            {
                return _fontFamily;
            }
        }

        /// <summary>
        /// Gets the font name.
        /// </summary>
        public string FontName
        {
            get
            {
                // The family must be non-null, because its name is read from it on every call
                // rather than cached at construction.
                return _fontFamily.Name;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether to draw using default font.
        /// </summary>
        public bool DrawUsingDefaultFont
        {
            get
            {
                return _drawUsingDefaultFont;
            }
            set
            {
                // The two flags are independent, so a handler can change one without resetting the
                // other.
                _drawUsingDefaultFont = value;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether font should be drawn.
        /// </summary>
        public bool ShouldDraw
        {
            get
            {
                return _shouldDraw;
            }
            set
            {
                _shouldDraw = value;
            }
        }
    }
}

using System;
using System.Globalization;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Provides data for the <see cref="RibbonControl.PrepareNumberFormat"/> event.
    /// </summary>
    public class PrepareNumberFormatEventArgs : EventArgs
    {
        /// <summary>
        /// The instance is kept by reference, so handler edits reach the caller's object; if that
        /// instance is read-only, its setters throw InvalidOperationException.
        /// </summary>
        private NumberFormatInfo _numberFormat;

        /// <summary>
        /// Initializes a new instance of the <see cref="PrepareNumberFormatEventArgs"/> class.
        /// </summary>
        /// <param name="numberFormat">Number format by default.</param>
        internal PrepareNumberFormatEventArgs(NumberFormatInfo numberFormat)
        {
            _numberFormat = numberFormat;
        }

        /// <summary>
        /// Gets NumberFormatInfo.
        /// </summary>
        public NumberFormatInfo NumberFormat
        {
            get { return _numberFormat; }
        }
    }
}

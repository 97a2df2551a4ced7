using System;
using System.Globalization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Provides data for the <see cref="RibbonControl.PrepareDateTimeFormat"/> event.
	/// </summary>
	public class PrepareDateTimeFormatEventArgs : EventArgs
	{
        /// <summary>
        /// The format object is stored by reference, not cloned, so a handler changing its
        /// properties edits the instance the control passed in.
        /// </summary>
        private DateTimeFormatInfo _dateTimeFormat;

        /// <summary>
        /// Initializes a new instance of the <see cref="PrepareDateTimeFormatEventArgs"/> class.
        /// </summary>
        /// <param name="dateTimeFormat">Date time by default.</param>
        internal PrepareDateTimeFormatEventArgs(DateTimeFormatInfo dateTimeFormat)
		{
			_dateTimeFormat = dateTimeFormat;
		}

        /// <summary>
        /// Gets DateTimeFormatInfo.
        /// </summary>
        public DateTimeFormatInfo DateTimeFormat
        {
            get { return _dateTimeFormat; }
        }
	}
}

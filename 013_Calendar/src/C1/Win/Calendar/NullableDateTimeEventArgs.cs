using System;

namespace C1.Win.Calendar
{
	/// <summary>
	/// Provides data for the <see cref="T:C1.Win.Calendar.C1DateEdit.DateValueSelected" /> event.
	/// </summary>
	public class NullableDateTimeEventArgs : EventArgs
	{
		private DateTime date;

		private bool dateIsNull;

		/// <summary>
		/// When dateIsNull is true, date carries no meaning and is only a placeholder value.
		/// </summary>
		internal NullableDateTimeEventArgs(DateTime date, bool dateIsNull)
		{
			this.date = date;
			this.dateIsNull = dateIsNull;
		}

		/// <summary>
		/// Gets the DateTime in current event.
		/// </summary>
		/// <remarks>
		/// Check <see cref="T:C1.Win.Calendar.NullableDateTimeEventArgs.DateIsNull" /> and then use normaly if false, otherwise ignore this value.
		/// </remarks>
		public DateTime Date
		{
			get
			{
				return this.date;
			}
		}

		/// <summary>
		/// Indicates whether <see cref="T:C1.Win.Calendar.NullableDateTimeEventArgs.Date" /> equal null.
		/// </summary>
		public bool DateIsNull
		{
			get
			{
				return this.dateIsNull;
			}
		}
	}
}

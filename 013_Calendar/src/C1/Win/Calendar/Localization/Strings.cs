/*
 * Holds the calendar's runtime text: Errors groups exception and validation messages, and
 * CalendarUIStrings holds button captions. Every getter hands its own method identity and an
 * English default to StringsManager.GetString, so each read returns a fresh lookup result rather
 * than a cached string. ResourceManager is a plain static slot, and UICulture always reflects the
 * calling thread's current UI culture.
 */
using System;
using System.Resources;
using System.Globalization;
using System.Reflection;
using System.Text;

using C1.Win.Localization;
namespace C1.Win.Calendar.Localization
{
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	public static class Strings
	{
		private static System.Resources.ResourceManager s_ResourceManager;

		public static System.Resources.ResourceManager ResourceManager
		{
			get { return s_ResourceManager; }
			set { s_ResourceManager = value; }
		}

		/// <summary>
		/// Not cached: each read returns CultureInfo.CurrentUICulture of whichever thread is
		/// calling.
		/// </summary>
		public static CultureInfo UICulture
		{
			get { return CultureInfo.CurrentUICulture; }
		}

		/// <summary>
		/// Messages for failed XML loading, era and year checks, caption format parsing and unknown
		/// day states or style names.
		/// </summary>
		public static class Errors
		{
			public static string NoCalendarViewInXml
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Cannot find 'C1CalendarView' node in Xml document.");
				}
			}
			public static string NoEra
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"There is no such era in the array or it is empty!");
				}
			}
			public static string InvalidYearValue
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Invalid year value!");
				}
			}
			public static string UnsupportedDate
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Unsupported date!");
				}
			}
			/// <summary>
			/// Unlike the other defaults, this one begins with " - " and no capital, so it only
			/// reads correctly when joined after other text.
			/// </summary>
			public static string IncorrectDayOfWeekValue
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod()," - incorrect DayOfWeek value!");
				}
			}
			public static string CaptionValidationError
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Validation error in CaptionFormat!");
				}
			}
			public static string DuplicateMonthFormat
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Duplicate entry of month format in string!");
				}
			}
			public static string DuplicateGunnemFormat
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Duplicate entry of gunnem format('E') in string!");
				}
			}
			public static string DuplicateYearFormat
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Duplicate entry of year format in string!");
				}
			}
			public static string DuplicateEraFormat
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Duplicate entry of era format in string!");
				}
			}
			public static string UnknownDayState
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Unknown day state!");
				}
			}
			public static string UnknownStyleName
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"Unknown day style name!");
				}
			}
		}
		public static class CalendarUIStrings
		{
			/// <summary>
			/// The '&amp;' in these defaults marks the next letter (T, C) as a WinForms-style
			/// mnemonic, which Control.IsMnemonic recognises. Whether the ampersand is drawn hidden
			/// or underlined depends on the HotkeyPrefix used to draw it.
			/// </summary>
			public static string Today
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"&Today");
				}
			}
			public static string Clear
			{
				get
				{
					return StringsManager.GetString(MethodBase.GetCurrentMethod(),"&Clear");
				}
			}
		}
	}
}

/*
 * Supplies design-time strings for the calendar. Two attribute subclasses tie description and
 * category text to the DesignStrings type, and DesignStrings exposes one static property per
 * string. Each getter passes its own method identity and an English fallback text to
 * StringsManager.GetString and returns that result, so the text is fetched anew on every read. A
 * settable ResourceManager slot and a UI culture captured on first use sit alongside them, and
 * none of the getters shown reads either one.
 */
using System;
using System.Resources;
using System.Globalization;
using System.Reflection;

using C1.Win.Localization;
namespace C1.Win.Calendar.Localization
{
	[AttributeUsage(AttributeTargets.All)]
	internal class C1DescriptionAttribute : Win.Localization.C1DescriptionAttribute
	{
		/// <summary>
		/// Passes DesignStrings as the string-holding type to the shared base attribute, together
		/// with the lookup key and the English description.
		/// </summary>
		public C1DescriptionAttribute(string key, string description) :
			base(typeof(DesignStrings), key, description)
		{ }
	}

	[AttributeUsage(AttributeTargets.All)]
	internal class C1CategoryAttribute : Win.Localization.C1CategoryAttribute
	{
		public C1CategoryAttribute(string categoryName) :
			base(typeof(DesignStrings), categoryName)
		{ }

		/// <summary>
		/// Adds an explicit lookup key to the category name, where the single-argument form passes
		/// only the name.
		/// </summary>
		public C1CategoryAttribute(string key, string categoryName) :
			base(typeof(DesignStrings), key, categoryName)
		{ }
	}

	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	public static class DesignStrings
	{
		private static System.Resources.ResourceManager _rm;
		private static CultureInfo _ci;

		public static System.Resources.ResourceManager ResourceManager
		{
			get { return DesignStrings._rm; }
			set { DesignStrings._rm = value; }
		}

		/// <summary>
		/// Captured once from the thread's current UI culture on the first read and then cached, so
		/// a later change of CurrentUICulture does not show here. Strings.UICulture, by contrast,
		/// reads the culture on every call.
		/// </summary>
		public static CultureInfo UICulture
		{
			get
			{
				if (_ci == null)
				{
					_ci = CultureInfo.CurrentUICulture;
				}

				return _ci;
			}
		}

		public static string StrAboutVerbCaption
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "About {0}");
			}
		}

		public static string Behavior
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Behavior");
			}
		}
		public static string Appearance
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Appearance");
			}
		}
		public static string Information
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Information");
			}
		}

		public static string MaxSelectionCount
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Maximum selection count");
			}
		}
		public static string MaxSelectionCountDescription
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Maximum number of days that can be selected in the control.");
			}
		}
		public static string CalendarDimensions
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Calendar dimensions");
			}
		}
		public static string CalendarDimensionsDescription
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Indicates how many months will be shown.");
			}
		}
		public static string MaxColumns
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Maximum column count");
			}
		}
		public static string MaxColumnsDescription
		{
			get
			{
				return StringsManager.GetString(MethodBase.GetCurrentMethod(), "Maximum columns for the CalendarDimensions property.");
			}
		}
	}
}

using System;
using System.Text.RegularExpressions;

/// <summary>
/// Date utility class. Provides methods for
/// converting DateTime objects to and from Strings.
/// </summary>

namespace Dorlaria.Common.Util
{
	/// <summary>
	/// Converts between DateTime and the fixed text forms yyyy-MM-dd and yyyy-MM-dd HH:mm:ss.
	/// </summary>
	public class DateFormatter
	{
		const string DATE_VAL_DELIM = "-";
		const string TIME_VAL_DELIM = ":";
		const string DATE_TIME_SEPARATOR = " ";
		const int EXPECTED_DATETIME_FORMAT_LENGTH = 19;
		const int EXPECTED_DATE_FORMAT_LENGTH = 10;

		/// <summary>
		/// De object omzetten in een datetime Aangezien SQL een DBNull teruggeeft bij een Null veld 
		/// (en niet 
		/// null) als een veld in een select Null teruggeeft is een convert van type: datetime niet 
		/// mogelijk.
		/// </summary>
		public static DateTime toDateTime(object o)
		{
			// Null and DBNull both map to DateTime.MinValue, which SQLHelper later renders as
			// NULL.
			if (o == null || o == System.DBNull.Value)
				return DateTime.MinValue;
			return Convert.ToDateTime(o);
		}

		public static string nowDateTime()
		{
			DateTime date = DateTime.Now;
			return String.Format("{0:D4}-{1:D2}-{2:D2} {3:D2}:{4:D2}:{5:D2}",
				date.Year, date.Month, date.Day, date.Hour, date.Minute, date.Second);
		}

		public static string nowDate()
		{
			DateTime date = DateTime.Now;
			return String.Format("{0:D4}-{1:D2}-{2:D2}",
				date.Year, date.Month, date.Day);
		}

		/// <summary>
		/// Compact form, e.g. 2023-04-05 06:07:08 gives "20230405 060708".
		/// </summary>
		public static string nowDateTimeDense()
		{
			DateTime date = DateTime.Now;
			return String.Format("{0:D4}{1:D2}{2:D2} {3:D2}{4:D2}{5:D2}",
				date.Year, date.Month, date.Day, date.Hour, date.Minute, date.Second);
		}

		/// <summary>
		/// Reads a string on the form YYYY-MM-dd HH:mm:ss and returns a DateTime object
		/// </summary>
		/// <param name="s"></param>
		/// <returns></returns>
		public static DateTime dateFromString(string s)
		{
			//Expecting YYYY-MM-DD HH:MM:SS
			if (s == String.Empty || s.Length == 0 || s.Length != EXPECTED_DATETIME_FORMAT_LENGTH)
				throw new Exception("Invalid input to dateFromString. Should be on format YYYY-MM-DD HH:MM:SS");                                            
			// Length 19 is checked first, but the separators are not, so text without a space
			// fails at index 1 with an index error.
			string[] dateTimeSplit = Regex.Split(s, DATE_TIME_SEPARATOR);
			string[] dateSplit = Regex.Split(dateTimeSplit[0], DATE_VAL_DELIM);
			string[] timeSplit = Regex.Split(dateTimeSplit[1], TIME_VAL_DELIM);
			if (dateSplit.Length == 3 && timeSplit.Length == 3)
			{
				return new DateTime(Convert.ToInt32(dateSplit[0]), Convert.ToInt32(dateSplit[1]) , Convert.ToInt32(dateSplit[2]),
					Convert.ToInt32(timeSplit[0]), Convert.ToInt32(timeSplit[1]) , Convert.ToInt32(timeSplit[2]));
			}
			else
				throw new Exception("Failed to parse " + s + " properly in dateFromString. Should be on format YYYY-MM-DD HH:MM:SS");
		}

		public static string makeDateTime(DateTime date)
		{
			return String.Format("{0:D4}-{1:D2}-{2:D2} {3:D2}:{4:D2}:{5:D2}",
				date.Year, date.Month, date.Day, date.Hour, date.Minute, date.Second);
		}

		public static string makeDate(DateTime date)
		{
			return String.Format("{0:D4}-{1:D2}-{2:D2}", date.Year, date.Month, date.Day);
		}

		public static bool isValidDateString(string dateString)
		{
			// The pattern is unanchored, but with exact length 10 it must cover the whole string.
			// Invalid values such as month 13 are caught by the DateTime constructor below.
			if (dateString.Length != EXPECTED_DATE_FORMAT_LENGTH || !Regex.IsMatch(dateString, @"\d{4}\-\d{2}\-\d{2}"))
				return false;
			
			string[] dateSplit = Regex.Split(dateString, DATE_VAL_DELIM);

			if (dateSplit.Length != 3)
				return false;
			try
			{
				DateTime date = new DateTime(Convert.ToInt32(dateSplit[0]), Convert.ToInt32(dateSplit[1]) , Convert.ToInt32(dateSplit[2]));
			}
			catch (System.Exception)
			{
				// doesn't pass the dateTime parsing test
				return false;
			}
			
			//Passes the tests
			return true;
		}        

		/// <summary>
		/// This method takes a DateTime.Ticks long valued string 
		/// <BR></BR>
		/// For example: <CODE>"632241991875587956"</CODE>
		/// <BR></BR>
		/// and returns its corresponding DateTime representation.  This method is needed
		/// because, in order to convert ViewState proporties to the output HTML, it's needed to output
		/// a valid datetime (or on that format at least) and not the resulting .Ticks number.
		/// </summary>
		/// <param name="stringTicks">A string representing the date time ticks. Ex: "632241991875587956"</param>
		/// <returns>A DateTime object</returns>
		public static DateTime dateFromTicks(string stringTicks)
		{
			// Ticks are counted from DateTime.MinValue, so "0" returns MinValue; negative or too
			// large values throw from Add.
			if (stringTicks == null || stringTicks.Length == 0)
				throw new Exception("No valid date ticks provided to convert to a DateTime");
			long ticks = 0;

			if (!Int64.TryParse(stringTicks, out ticks))
				throw new Exception("Not a valid date-time Ticks value. Cannot convert to a DateTime");
			return DateTime.MinValue.Add(new TimeSpan(ticks));
		}
		
		
	}
}

/*
 * Builds SQL text fragments, WHERE-clause conditions and literal values, by string concatenation
 * in Oracle or SQL Server syntax. The buildLikeStmt and buildCriteria methods join field, operator
 * and value, getSqlOperation maps an SqlOperation to its operator text, and every value passes
 * through toSQLValue, which quotes strings, writes numbers in en-US form and wraps dates in
 * TO_DATE or CONVERT. The target database and the default date format are static fields shared by
 * all callers, so setting DBType or DateTimeFormat changes every later call that relies on those
 * defaults.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Text;
using System.Globalization;

namespace Dorlaria.Common.Util
{
	#region ENUMs
	public enum MyDBType
	{
		Oracle = 0,
		SQLServer = 1,
		Other = 2
	}
	public enum SqlOperation
	{
		Equal = 0,
		LessThan,
		LessThanEqual,
		MoreThan,
		MoreThanEqual,
		NotEqual
	}
	public enum DateTimeFormat
	{
		LongDateTime = 0,
		ShortDateTime = 1,
		Time = 2
	}
	#endregion

	public class SQLHelper
	{
		#region CONSTANTs
		/// <summary>
		/// {0} is the field name and {1} the already uppercased, quote-doubled word; uppercasing
		/// both sides makes the match case-insensitive, and the % on each side matches the word
		/// anywhere in the field.
		/// </summary>
		private const string SQL_CHAR_LIKE_EXPRESSION = "UPPER({0}) LIKE '%{1}%'";

		private const string SQL_OR		 		= " OR ";
		private const string SQL_EQUAL	 		= " = ";
		private const string SQL_NOT_EQUAL		= " <> ";
		private const string SQL_IN 			= " IN ";
		private const string SQL_NOT_IN	 		= " NOT IN ";


		private const string SQL_CHAR_VALUE_EXPRESSION	= "'{0}'";

		private const string SQL_NULL			= "NULL";

		private const string LEFT_PARANTHESIS	= "(";
		private const string RIGHT_PARANTHESIS	= ")";
		private const char EMPTY_SPACE			= ' ';

		/// <summary>
		/// Doubling turns O'Brien into O''Brien, which SQL reads back as a single quote inside a
		/// string literal.
		/// </summary>
		private const string SQL_QUOTE			= "'";
		private const string SQL_QUOTE_X2		= "''";
		private const string SINGLE_SPACE		= " ";

		/// <summary>
		/// Patterns for DateTime.ToString; toSQLValue picks the Oracle time mask only when the
		/// format string equals BASS_TIME_FORMAT's text.
		/// </summary>
		private const string BASS_DATE_FORMAT_LONG    = "yyyy-MM-dd HH:mm:ss";
		private const string BASS_DATE_FORMAT_SHORT		= "yyyy-MM-dd";
		private const string BASS_TIME_FORMAT					= "HH:mm:ss";

        /// <summary>
        /// Style 120 tells SQL Server to read the text as yyyy-mm-dd hh:mi:ss.
        /// </summary>
        private const string MSSQL_DATE_FORMAT = "CONVERT(DATETIME, '{0}', 120)";

        /// <summary>
        /// The mask expects the long pattern; a short value passed here gets a mask longer than
        /// the text. Time-only values use ORACLE_TIME_FORMAT.
        /// </summary>
        private const string ORACLE_DATE_FORMAT = "TO_DATE('{0}', 'YYYY-MM-DD HH24:MI:SS')";

        private const string ORACLE_TIME_FORMAT = "TO_DATE('{0}', 'HH24:MI:SS')";

        private const string DBSQL_CULTURE_NAME = "en-US";

		#endregion

		#region PRIVATE Static VARAIBLEs
		/// <summary>
		/// Culture Informasi untuk BASS
		/// </summary>
		private static CultureInfo mBassCultureInfo = new CultureInfo(DBSQL_CULTURE_NAME);
		/// <summary>
		/// Oracle is the default target; overloads without a dbType argument use this value.
		/// </summary>
		private static MyDBType _myDBType = MyDBType.Oracle;
		
		/// <summary>
		/// Format used by the buildCriteriaDateTime overloads that take no format argument.
		/// </summary>
		private static DateTimeFormat _DateTimeFormat = Util.DateTimeFormat.LongDateTime;
		#endregion

		#region STATIC PROPERTIES
		public static MyDBType DBType
		{
			set
			{
				_myDBType = value;
			}
			get
			{
				return _myDBType;
			}
		}

		public static DateTimeFormat DateTimeFormat
		{
			get
			{
				return _DateTimeFormat;
			}
			set
			{
				_DateTimeFormat = value;
			}
		}
		#endregion

		#region Private methods
		private static string getSqlOperation(SqlOperation operationType)
		{
			return getSqlOperation(operationType, false);
		}

		/// <summary>
		/// Only Equal and NotEqual change with hasMultiValue, becoming IN and NOT IN; the other
		/// operators stay the same, and a value outside the enum yields an empty string.
		/// </summary>
		private static string getSqlOperation(SqlOperation operationType, bool hasMultiValue)
		{
			switch(operationType)
			{
				case SqlOperation.Equal :
					return hasMultiValue ? SQL_IN : SQL_EQUAL;
				case SqlOperation.LessThan :
					return " < ";
				case SqlOperation.LessThanEqual :
					return " <= ";
				case SqlOperation.MoreThan :
					return " > ";
				case SqlOperation.MoreThanEqual :
					return " >= ";
				case SqlOperation.NotEqual :
					return hasMultiValue ? SQL_NOT_IN : SQL_NOT_EQUAL;
				default :
					return string.Empty;
			}
		}
		#endregion

		#region Static Public methods
		public static string buildLikeStmt(string fieldName, string stringItems)
		{
			if(string.IsNullOrEmpty(fieldName))
				throw new NullReferenceException("parameter fieldName is null or empty in\r\n" +
					"buildLikeStmt(string fieldName, string stringItems)");

			// An input of only spaces is rejected here too, since it would yield "()", which is
			// not a valid condition.
			if(string.IsNullOrEmpty(stringItems) || stringItems.Trim(EMPTY_SPACE).Length == 0)
				throw new NullReferenceException("parameter stringItems is null or empty in\r\n" +
					"buildLikeStmt(string fieldName, string stringItems)");

			bool hasValue = false;

			StringBuilder sqlBuilder = new StringBuilder();
			sqlBuilder.Append(LEFT_PARANTHESIS);
			// Splitting on single spaces gives empty entries for doubled or edge spaces, e.g. " ab
			// c " gives "", "ab", "", "c", ""; the loop skips those.
			foreach(string item in stringItems.Split(EMPTY_SPACE))
			{
				if(string.IsNullOrEmpty(item))
					continue;

				// OR goes only between terms: "ab c'd" on NAME gives (UPPER(NAME) LIKE '%AB%' OR
				// UPPER(NAME) LIKE '%C''D%').
				if(hasValue)
					sqlBuilder.Append(SQL_OR);

				sqlBuilder.AppendFormat(SQL_CHAR_LIKE_EXPRESSION
					, fieldName
					, item.ToUpper().Replace(SQL_QUOTE, SQL_QUOTE_X2));

				hasValue = true;
			}
			sqlBuilder.Append(RIGHT_PARANTHESIS);

			return sqlBuilder.ToString();
		}

		public static string buildLikeStmt(string fieldName, List<string> stringItems)
		{
			if(string.IsNullOrEmpty(fieldName))
				throw new NullReferenceException("parameter fieldName is null or empty in\r\n" +
					"buildLikeStmt(string fieldName, List<string> stringItems)");

			// A null list throws here when Count is read; an empty list is rejected explicitly.
			if(stringItems.Count <= 0)
				throw new NullReferenceException("parameter stringItems is null or empty in\r\n" +
					"buildLikeStmt(string fieldName, List<string> stringItems)");

			bool hasValue = false;

			StringBuilder sqlBuilder = new StringBuilder();
			sqlBuilder.Append(LEFT_PARANTHESIS);
			// Unlike the string overload, no item is skipped: each is trimmed, so a blank item
			// becomes LIKE '%%', which matches any non-null value, and a null item throws.
			foreach(string item in stringItems)
			{
				if(hasValue)
					sqlBuilder.Append(SQL_OR);

				sqlBuilder.AppendFormat(SQL_CHAR_LIKE_EXPRESSION, fieldName
					, item.Trim().ToUpper().Replace(SQL_QUOTE, SQL_QUOTE_X2));
				
				hasValue = true;
			}
			sqlBuilder.Append(RIGHT_PARANTHESIS);

			return sqlBuilder.ToString();
		}

		public static string buildCriteria(string fieldName, SqlOperation operationType, object value)
		{
			if(string.IsNullOrEmpty(fieldName))
				throw new NullReferenceException("parameter fieldName is null or empty in\r\n" +
					"buildCriteria(string fieldName, SqlOperation operationType, object value)");

			// Only null is rejected; an empty string passes and toSQLValue writes it as NULL,
			// giving e.g. NAME = NULL.
			if(value == null)
				throw new NullReferenceException("parameter value is null or empty in\r\n" +
					"buildCriteria(string fieldName, SqlOperation operationType, object value)");

			StringBuilder sql = new StringBuilder();
			sql.Append(fieldName);
			sql.Append(getSqlOperation(operationType, false));
			sql.Append(toSQLValue(value));

            return sql.ToString();
		}

			//digunakan untuk SQL OR dan IN, SQL DATE FROM dan TO
		public static string buildCriteria(string fieldName, SqlOperation operationType, IList valueList)
		{
			if(string.IsNullOrEmpty(fieldName))
				throw new NullReferenceException("parameter fieldName is null or empty in\r\n" +
					"buildCriteria(string fieldName, SqlOperation operationType, IList valueList)");

			if(valueList == null || valueList.Count <= 0)
				throw new NullReferenceException("parameter objectList is null or empty in\r\n" +
					"buildCriteria(string fieldName, SqlOperation operationType, IList valueList)");

			// One item gives a plain comparison such as ID = 5; with Equal, several give a list
			// such as ID IN (1,2,3).
			bool hasMultiValue = valueList.Count > 1;

			System.Text.StringBuilder sql = new StringBuilder();
			sql.Append(fieldName);
			sql.Append(getSqlOperation(operationType, hasMultiValue));
			if(hasMultiValue)
			{
				sql.Append("(");
				foreach(object objValue in valueList)
				{
					sql.Append(toSQLValue(objValue));
					sql.Append(",");
				}
				// Drops the comma after the last value; this branch holds at least two values, so
				// a comma is always there.
				sql.Remove(sql.Length - 1, 1);
				sql.Append(")");
			}
			else
				sql.Append(toSQLValue(valueList[0]));

			return sql.ToString();
        }

		public static string buildCriteriaDateTime(string fieldName
			, SqlOperation operationType
			, DateTime value)
		{
			return buildCriteriaDateTime(fieldName, operationType, value
				, _DateTimeFormat
				, _myDBType);
        }

		public static string buildCriteriaDateTime(string fieldName
			, SqlOperation operationType
			, DateTime value, MyDBType dbType)
		{
			return buildCriteriaDateTime(fieldName, operationType, value
				, _DateTimeFormat
				, dbType);
        }

		public static string buildCriteriaDateTime(string fieldName
			, SqlOperation operationType
			, DateTime value
			, DateTimeFormat format)
		{
			return buildCriteriaDateTime(fieldName, operationType, value
				, format
				, _myDBType);
        }

		public static string buildCriteriaDateTime(string fieldName
			, SqlOperation operationType
			, DateTime value
			, DateTimeFormat format, MyDBType dbType)
		{
			if(string.IsNullOrEmpty(fieldName))
				throw new NullReferenceException("parameter fieldName is null or empty in\r\n" +
					"buildCriteria(string fieldName, SqlOperation operationType, object value)");

			StringBuilder sql = new StringBuilder();
			sql.Append(fieldName);
			sql.Append(getSqlOperation(operationType, false));

			// The shared database type is set to dbType while the value is formatted and put back
			// afterwards; the toSQLValue calls below also receive dbType directly.
			MyDBType savedDBType = _myDBType;
			_myDBType = dbType;

			// A format outside the three enum values appends no value, leaving only the field and
			// the operator.
			switch(format)
			{
                case DateTimeFormat.LongDateTime:
					sql.Append(toSQLValue(value, BASS_DATE_FORMAT_LONG,dbType));
					break;
				case DateTimeFormat.ShortDateTime:
                    sql.Append(toSQLValue(value, BASS_DATE_FORMAT_SHORT,dbType));
					break;
				case DateTimeFormat.Time:
					sql.Append(toSQLValue(value, BASS_TIME_FORMAT, dbType));
					break;
			}

			_myDBType = savedDBType;

			return sql.ToString();
		}

		/// <summary>
		/// DateTime values get the long pattern; other types get an empty format and use the
		/// default formatting. A null input throws NullReferenceException from GetType.
		/// </summary>
		public static string toSQLValue(object input)
		{
			string format = string.Empty;
			
			// DateTime obj == DateTimeFormat.LongDateTime
			if(input.GetType() == typeof(DateTime))
				format = BASS_DATE_FORMAT_LONG;

			return toSQLValue(input, format);
		}
        /// <summary>
        /// Same as the one-argument overload, but with the database type passed in instead of read
        /// from the shared field.
        /// </summary>
        public static string toSQLValue(object input, MyDBType dbType)
        {
            string format = string.Empty;

            // DateTime obj == DateTimeFormat.LongDateTime
            if (input.GetType() == typeof(DateTime))
                format = BASS_DATE_FORMAT_LONG;

            return toSQLValue(input, format, dbType);
        }

		public static string toSQLValue(object input, string customFormat)
		{
			return toSQLValue(input, customFormat, _myDBType);
		}

		public static string toSQLValue(object input, string customFormat, MyDBType dbType)
		{
			// Only string, Int16, Int32, Int64, Double, Decimal and DateTime produce a literal;
			// any other type, such as bool or float, becomes NULL.
			TypeCode typeCode = Type.GetTypeCode(input.GetType());
			bool withCustomFormat = !string.IsNullOrEmpty(customFormat);

			switch(typeCode)
			{
				case TypeCode.String :
					string strValue = Convert.ToString(input);
					// An empty string is written as NULL, not as ''.
					if(string.IsNullOrEmpty(strValue))
						return SQL_NULL;
					else
						return string.Format(SQL_CHAR_VALUE_EXPRESSION
							, strValue.Replace(SQL_QUOTE, SQL_QUOTE_X2));
				case TypeCode.Int16 :
					short shortValue = Convert.ToInt16(input);
					// With a custom format the number follows the current thread culture; without
					// one it uses the fixed en-US number format.
					if(withCustomFormat)
						return shortValue.ToString(customFormat);
					else
						return shortValue.ToString(mBassCultureInfo.NumberFormat);
				case TypeCode.Int32 :
					int intValue = Convert.ToInt32(input);
					if(withCustomFormat)
						return intValue.ToString(customFormat);
					else
						return intValue.ToString(mBassCultureInfo.NumberFormat);
				case TypeCode.Int64 :
					long longValue = Convert.ToInt64(input);
					if(withCustomFormat)
						return longValue.ToString(customFormat);
					else
						return longValue.ToString(mBassCultureInfo.NumberFormat);
				// For example 3.5 is written as 3.5 on the default path even when the thread
				// culture uses a decimal comma.
				case TypeCode.Double :
					double doubleValue = Convert.ToDouble(input);
					if(withCustomFormat)
						return doubleValue.ToString(customFormat);
					else
						return doubleValue.ToString(mBassCultureInfo.NumberFormat);
				case TypeCode.Decimal :
					decimal decimalValue = Convert.ToDecimal(input);
					if(withCustomFormat)
						return decimalValue.ToString(customFormat);
					else
						return decimalValue.ToString(mBassCultureInfo.NumberFormat);
				case TypeCode.DateTime :
					DateTime dtValue = Convert.ToDateTime(input);
                    // DateTime.MinValue is written as NULL; DateFormatter.toDateTime returns
                    // MinValue for null or DBNull, so such a value goes back to the database as
                    // NULL.
                    if (dtValue == DateTime.MinValue)
                    {
                        return SQL_NULL;
                    }
                    else
                    {
                        // Any type other than Oracle, Other included, gets the SQL Server CONVERT
                        // form.
                        if (dbType == MyDBType.Oracle)
                        {
                            // A value formatted with BASS_TIME_FORMAT, e.g. 13:45:00, gives
                            // TO_DATE('13:45:00', 'HH24:MI:SS'); any other pattern gets the long
                            // date-time mask.
                            return string.Format(customFormat == BASS_TIME_FORMAT ? ORACLE_TIME_FORMAT : ORACLE_DATE_FORMAT
                                , dtValue.ToString(customFormat, CultureInfo.InvariantCulture));
                        }
                        else
                        {
                            return string.Format(MSSQL_DATE_FORMAT, dtValue.ToString(customFormat, CultureInfo.InvariantCulture));
                        }
                    }
				default :
					return SQL_NULL;
			}
			
		}
		#endregion
	}
}

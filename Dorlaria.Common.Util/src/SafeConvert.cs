/*
 * Turns raw values from data readers and plain objects into strings, numbers, dates and booleans.
 * Null and DBNull become a fixed default instead of throwing, and so do empty strings in the
 * object overloads. The reader methods check IsDBNull at a column position before calling the
 * typed getter. The object methods run the null, DBNull and empty-string checks and then pass the
 * value to System.Convert, so unparsable text, whitespace-only strings and out-of-range numbers
 * still raise the usual Convert exceptions.
 */
using System;
using System.Text;

namespace Dorlaria.Common.Util
{
    public class SafeConvert
    {
        /// <summary>
        /// safeToBoolean reads a string as true when its upper-cased text equals one of these three
        /// constants; every other non-empty string is false.
        /// </summary>
        private const string STRING_TRUE = "TRUE";
        private const string STRING_T = "T";
        private const string STRING_1 = "1";

        public static string safeString(System.Data.IDataReader reader, int pos, string alternative)
        {
            return reader.IsDBNull(pos)
                       ? alternative
                       : reader.GetString(pos);
        }

        public static decimal safeDecimal(System.Data.IDataReader reader, int pos, decimal alternative)
        {
            return reader.IsDBNull(pos)
                       ? alternative
                       : reader.GetDecimal(pos);
        }

        /// <summary>
        /// A NULL column yields DateTime.MinValue, so callers test for that value rather than for
        /// null.
        /// </summary>
        public static System.DateTime safeDateTime(System.Data.IDataReader reader, int pos)
        {
            return reader.IsDBNull(pos)
                       ? System.DateTime.MinValue
                       : reader.GetDateTime(pos);
        }

        /// <summary>
        /// Null and DBNull both map to the empty string, so callers cannot tell them apart from a
        /// stored empty string.
        /// </summary>
        public static string safeToString(System.Object obj)
        {
            if (obj == null) return string.Empty;
            if (obj == System.DBNull.Value) return string.Empty;
            return System.Convert.ToString(obj);
        }

        public static Int16 safeToInt16(System.Object obj)
        {
            if (obj == null) return 0;
            if (obj == System.DBNull.Value) return 0;

            // Only a zero-length string is caught here; a string such as " " reaches
            // Convert.ToInt16 and throws FormatException, and values outside -32768..32767 throw
            // OverflowException.
            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return 0;
            }

            return System.Convert.ToInt16(obj);
        }

        public static int safeToInt(System.Object obj)
        {
            return safeToInt(obj, 0);
        }

        /// <summary>
        /// The caller's default is returned for null, DBNull and an empty string. Any other input
        /// goes to Convert.ToInt32, which rounds fractional numbers to the nearest even integer, so
        /// 2.5 becomes 2 and 3.5 becomes 4.
        /// </summary>
        public static int safeToInt(System.Object obj, int defaultFailReturnValue)
        {
            if (obj == null) return defaultFailReturnValue;
            if (obj == System.DBNull.Value) return defaultFailReturnValue;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return defaultFailReturnValue;
            }

            return System.Convert.ToInt32(obj);
        }

        public static Int64 safeToInt64(System.Object obj)
        {
            if (obj == null) return 0;
            if (obj == System.DBNull.Value) return 0;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return 0;
            }

            return System.Convert.ToInt64(obj);
        }

        public static double safeToDouble(System.Object obj)
        {
            if (obj == null) return 0;
            if (obj == System.DBNull.Value) return 0;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return 0;
            }

            return System.Convert.ToDouble(obj);
        }

        /// <summary>
        /// Applies the same checks and Convert.ToInt64 call as safeToInt64, so both give identical
        /// results.
        /// </summary>
        public static Int64 safeToLong(System.Object obj)
        {
            if (obj == null) return 0;
            if (obj == System.DBNull.Value) return 0;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return 0;
            }

            return System.Convert.ToInt64(obj);
        }

        public static decimal safeToDecimal(System.Object obj)
        {
            if (obj == null) return 0;
            if (obj == System.DBNull.Value) return 0;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return 0;
            }

            return System.Convert.ToDecimal(obj);
        }

        public static float safeToFloat(System.Object obj)
        {
            return safeToFloat(obj, 0);
        }

        public static float safeToFloat(System.Object obj, float defaultFailReturnValue)
        {
            if (obj == null) return defaultFailReturnValue;
            if (obj == System.DBNull.Value) return defaultFailReturnValue;

            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return defaultFailReturnValue;
            }

            return System.Convert.ToSingle(obj);
        }

        public static System.DateTime safeToDateTime(System.Object obj)
        {
            if (obj == null) return System.DateTime.MinValue;
            if (obj == System.DBNull.Value) return System.DateTime.MinValue;
            System.DateTime dt = System.DateTime.MinValue;
            // If the text form does not parse, TryParse leaves dt at DateTime.MinValue, and that
            // is returned; only values whose text parses go on to Convert.ToDateTime.
            if (!System.DateTime.TryParse(obj.ToString(), out dt))
                return dt;

            return System.Convert.ToDateTime(obj);
        }

        public static bool safeToBoolean(System.Object obj)
        {
            if (obj == null) return false;
            if (obj == System.DBNull.Value) return false;
            if (obj.GetType() == typeof(System.String))
            {
                if (System.Convert.ToString(obj).Length == 0) return false;
                // The comparison uses the upper-cased text, so "true", "t" and "1" also give true,
                // while "yes" or "0" give false.
                if ((obj.ToString().ToUpper() == STRING_TRUE) || (obj.ToString().ToUpper() == STRING_T) || (obj.ToString().ToUpper() == STRING_1))
                    return true;
                else
                    return false;
            }
            // Non-string values go to Convert.ToBoolean, where a number is true when it is
            // non-zero.
            return System.Convert.ToBoolean(obj);
        }
    }
}

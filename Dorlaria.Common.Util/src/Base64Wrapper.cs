/*
 * Converts between plain text and Base64 through ASCII bytes, so decode reverses encode for text
 * that is pure ASCII.
 */
using System;

using System.Text;

namespace Dorlaria.Common.Util
{
    /// <summary>
    /// A simple wrapper class of the base64 methods.
    /// </summary>
    public class Base64Wrapper
    {
        public static string decode(string b64)
        {
            ASCIIEncoding encoding = new ASCIIEncoding();
            // Convert.FromBase64String throws FormatException when the input is not valid Base64.
            byte[] bytes = Convert.FromBase64String(b64);
            return encoding.GetString(bytes);
        }

        public static string encode(string clearText)
        {
            ASCIIEncoding encoding = new ASCIIEncoding();
            // ASCIIEncoding replaces every character above 127 with '?', so such characters do not
            // survive a round trip.
            byte[] asciiBytes = encoding.GetBytes(clearText);
            return Convert.ToBase64String(asciiBytes);
        }
    }
}

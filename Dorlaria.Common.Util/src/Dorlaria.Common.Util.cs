/*
 * Checks form input strings and reads or builds XML through XPath. The numeric checks first parse
 * with the current culture through isNumeric, then remove group separators and turn the decimal
 * separator into "." before a regex limits digit counts. Every isDecimal overload ends in the
 * four-argument one, and the maxValue overloads add a decimal comparison afterwards. XmlHelper
 * wraps one document given to its constructor: XPath lookups that return strings throw when
 * nothing matches, while hasAttr and getAttr2 return false instead.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Janus.Windows.GridEX;
using System.Text.RegularExpressions;

namespace Dorlaria.Common.Util
{
    public class Validate {

        public static bool isAlphaNumeric(string expression) {

            if (expression.Length == 0) return false;
            else return Regex.IsMatch(expression, @"^\w*(?=\w*\d)(?=\w*[a-zA-Z])\w*$");

        }

        public static bool isNumeric(object expression)
        {

            double retNum;

            // NumberStyles.Any accepts signs, currency symbols, group separators, parentheses,
            // exponents and surrounding spaces, so this only says the text parses, not that it is
            // plain digits.
            return double.TryParse(expression.ToString(), System.Globalization.NumberStyles.Any, System.Globalization.NumberFormatInfo.CurrentInfo, out retNum);

        }

        public static bool isDigit(string expression) {

            if (expression.Length == 0) return false;
            else return !Regex.IsMatch(expression, @"[^0-9]");


        }

        public static bool isRealNumber(string expression, int maxLength)
        {

            if (!isNumeric(expression)) return false;

            string expTemp = expression.Replace(System.Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator, "");
            // Only digits remain allowed, so with en-US and maxLength 4, "1,234" becomes "1234"
            // and passes, while "12.5" and "-5" fail.
            return Regex.IsMatch(expTemp, @"^\d{0," + maxLength+ "}$");

        }

        public static bool isDecimal(string expression, int maxLength, int decimalPoint)
        {

            
            return isDecimal(expression, maxLength, decimalPoint, false);
        }

        public static bool isDecimal(string expression, int maxLength, int decimalPoint, bool negative)
        {

            bool status;
            string expTemp;

            status = isNumeric(expression);
            if (!status) return false;

            // Normalising to "." lets the patterns below use a literal dot: in de-DE "1.234,5"
            // becomes "1234,5" and then "1234.5".
            expTemp = expression.Replace(System.Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator, "");
            expTemp = expTemp.Replace(System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator, ".");
            //check precision
            status = (decimalPoint != 0 || !negative);
            // The three flags pick one of four patterns: no decimals with negatives allowed, no
            // decimals unsigned, decimals with an optional minus, or unsigned decimals; maxLength
            // bounds only the digits before the point.
            if (!status) return Regex.IsMatch(expTemp, @"^[-]?\d{0," + maxLength + "}$");

            //check pure precision
            status = (decimalPoint != 0 || negative);
            if (!status) return Regex.IsMatch(expTemp, @"^\d{0," + maxLength + "}$");

            //check negative
            status = !negative;
            if (!status) return Regex.IsMatch(expTemp, @"^[-]?\d{0," + maxLength + "}(\\.\\d{1," + decimalPoint + "})?$");

            // With maxLength 5 and decimalPoint 2, "123.45" passes, "123.456" fails on the
            // fraction and "-1" fails on the sign.
            return Regex.IsMatch(expTemp, @"^\d{0," + maxLength + "}(\\.\\d{1," + decimalPoint + "})?$");

        }

        public static bool isDecimal(string expression, int maxLength, int decimalPoint, decimal maxValue, bool negative)
        {

            bool status;

            status = isDecimal(expression, maxLength, decimalPoint, negative);
            if (status)
            {
                // The original expression is converted with the current culture, and a value equal
                // to maxValue is still accepted.
                status = (Convert.ToDecimal(expression) > maxValue);
                if (status) return false;

                return true;

            }

            return status;


        }

        public static bool isDecimal(string expression, int maxLength, int decimalPoint, decimal maxValue)
        {

            return isDecimal(expression, maxLength, decimalPoint, maxValue, false);

        }

        public static bool isFloatInput(string expression)
        {
            // The anchors allow exactly one character, a digit or the escaped decimal separator,
            // which suits checking a single keystroke.
            string pattern = @"^[\d\" + System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator + "]$";

            return Regex.IsMatch(expression.ToString(), pattern);


        }

        public static bool isIntegerInput(string expression) {
            // Without anchors this is true when any digit appears anywhere, so "a1b" passes.
            return Regex.IsMatch(expression.ToString(), @"\d");
        }

        public static bool isValidCode(string expression) {
            return Regex.IsMatch(expression.ToString(), @"^[a-zA-Z0-9]+$"); 
        }

        public static bool isValidCode(string expression, string regexp)
        {
            // The result is inverted, so regexp describes forbidden content and the code is valid
            // when nothing matches.
            return !Regex.IsMatch(expression.ToString(), regexp);

        }

        public static bool isEmailFormat(string expression)
        {
            // The local part and each domain label must start and end with a letter or digit, and
            // the last label must be 2 to 9 letters.
            return Regex.IsMatch(expression.ToString(), @"^([0-9a-zA-Z]([-.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$");

        }

        public static string convertLocaleDouble(string input) {

            // Every "," becomes the group separator and every "." becomes the decimal separator
            // in a single pass, so a replaced character is never replaced again when those
            // separators are themselves "," or ".".
            return Regex.Replace(input, "[,.]", m => m.Value == "," ? System.Globalization.NumberFormatInfo.CurrentInfo.NumberGroupSeparator : System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator);
            
        }

        public static bool isValidTime(string expression)
        {

            try
            {
                string[] vals = expression.Split(':');
                // Fewer than two parts or non-numeric text throws and is caught as false; parts
                // after the minutes are not checked, so "12:30:99" passes.
                if(Convert.ToDecimal(vals[0])<0 || Convert.ToDecimal(vals[0])>23) return false;
                if (Convert.ToDecimal(vals[1]) < 0 || Convert.ToDecimal(vals[1]) > 59) return false;

                return true;
            }
            catch (Exception) {
                return false;
            }
        }

    }


}







namespace Dorlaria.Common.Util
{
    public class XmlHelper
    {
        /// <summary>
        /// Every XPath lookup runs against this document, and createAttrNode makes nodes owned by
        /// it.
        /// </summary>
        private System.Xml.XmlDocument mDocument = null;

        public XmlHelper(System.Xml.XmlDocument doc)
        {
            mDocument = doc;
        }

        public string getAttr(string xpath, string item)
        {
            System.Xml.XmlNode node = mDocument.SelectSingleNode(xpath);

            if (node == null)
                throw new Exception("Found no item matching " + xpath + " in document");

            return getAttr(node, item);
        }

        public string getAttr(System.Xml.XmlNode node, string item)
        {
            System.Xml.XmlAttributeCollection attrs = node.Attributes;


            if (attrs == null)
                throw new Exception("No attributes available in node");

            if (attrs.GetNamedItem(item) == null)
                throw new Exception("No attribute named " + item + " available in node");

            // For an attribute node InnerText is the attribute's value.
            return attrs.GetNamedItem(item).InnerText;
        }

        public bool getAttr2(System.Xml.XmlNode node, string item)
        {
            System.Xml.XmlAttributeCollection attrs = node.Attributes;


            if (attrs == null)
                return false;

            if (attrs.GetNamedItem(item) == null)
                return false;

            // Only the exact lowercase text "true" gives true; "True" or "1" give false.
            if (node.Attributes != null && node.Attributes.GetNamedItem(item).Value == "true")
                return true;
            else
                return false;

        }

        public string getAttr(System.Xml.XmlAttributeCollection attrs, string tag)
        {
            System.Xml.XmlNode node = attrs.GetNamedItem(tag);

            // A missing attribute gives an empty string here instead of the exception the other
            // getAttr overloads throw.
            return ((node != null) ? node.InnerText : "");
        }

        public bool hasAttr(string xpath, string attrName)
        {
            System.Xml.XmlNode node = mDocument.SelectSingleNode(xpath);

            if (node == null)
                return false;

            // Attributes is null for nodes such as text or comments, which then count as lacking
            // the attribute.
            return (node.Attributes != null && node.Attributes.GetNamedItem(attrName) != null);
        }

        public string getValue(string xpath)
        {
            System.Xml.XmlNode node = mDocument.SelectSingleNode(xpath);

            if (node == null)
                throw new Exception("Found no item matching " + xpath + " in document");

            return node.InnerText;
        }

        public string getXml(string xpath)
        {
            System.Xml.XmlNode node = mDocument.SelectSingleNode(xpath);

            if (node == null)
                throw new Exception("Found no item matching " + xpath + " in document");

            return node.OuterXml;
        }

        public System.Xml.XmlNode createAttrNode(string name, string attrVal, System.Xml.XmlNode attachTo)
        {
            // The attribute has an empty namespace; when attachTo is null it is returned detached
            // for the caller to place, and SetNamedItem replaces any existing attribute of the
            // same name.
            System.Xml.XmlNode node = mDocument.CreateNode(System.Xml.XmlNodeType.Attribute, name, "");

            node.Value = attrVal;

            if (attachTo != null)
                attachTo.Attributes.SetNamedItem(node);

            return node;
        }


    }

}

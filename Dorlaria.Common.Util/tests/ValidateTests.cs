/*
 * Checks Validate's text tests: letters and digits, numbers with group separators, decimal length,
 * precision, sign and maximum, single-keystroke input, codes, email form, culture conversion and
 * clock times. XmlHelperTests reads attributes, values and XML through XPath paths and expects a
 * plain Exception that names the missing path or attribute.
 */
using System.Globalization;
using System.Xml;
using Dorlaria.Common.Util;
using Xunit;

// Inputs use "," as group and "." as decimal separator, as the test culture (invariant or en-US) has.
public class ValidateTests
{
    /// <summary>
    /// A true result needs at least one letter and at least one digit; empty text fails.
    /// </summary>
    [Theory]
    [InlineData("ab12", true)]
    [InlineData("abcd", false)]
    [InlineData("", false)]
    public void IsAlphaNumericWantsALetterAndADigit(string input, bool expected)
    {
        Assert.Equal(expected, Validate.isAlphaNumeric(input));
    }

    [Fact]
    public void NumbersAndDigits()
    {
        // isNumeric accepts a group separator and a decimal point, while isDigit accepts only
        // digits and rejects empty text.
        Assert.True(Validate.isNumeric("1,234.5"));
        Assert.False(Validate.isNumeric("12a"));
        Assert.True(Validate.isDigit("0123"));
        Assert.False(Validate.isDigit("12.3"));
        Assert.False(Validate.isDigit(""));
    }

    /// <summary>
    /// Digits are counted after group separators are removed, so 1,234 has four digits and fits a
    /// limit of 4.
    /// </summary>
    [Theory]
    [InlineData("1,234", 4, true)]
    [InlineData("12345", 4, false)]
    [InlineData("x", 4, false)]
    public void IsRealNumberCountsDigitsWithoutGroupSeparators(string input, int maxLength, bool expected)
    {
        Assert.Equal(expected, Validate.isRealNumber(input, maxLength));
    }

    /// <summary>
    /// 12345.67 passes a limit of 5 with 2 decimals, so the two decimal digits do not count toward
    /// the limit; 1.234 fails on its third decimal; a minus sign passes only when negative is true.
    /// </summary>
    [Theory]
    [InlineData("12345.67", 5, 2, false, true)]
    [InlineData("1.234", 5, 2, false, false)]
    [InlineData("-1.25", 5, 2, true, true)]
    [InlineData("-12", 3, 0, false, false)]
    [InlineData("-12", 3, 0, true, true)]
    [InlineData("1,234", 4, 0, false, true)]
    [InlineData("abc", 3, 0, true, false)]
    public void IsDecimalChecksLengthPrecisionAndSign(string input, int maxLength, int decimals, bool negative, bool expected)
    {
        Assert.Equal(expected, Validate.isDecimal(input, maxLength, decimals, negative));
    }

    [Fact]
    public void IsDecimalOverloads()
    {
        // The three-argument form refuses negatives. The form with a maximum accepts 1,000 at the
        // limit of 1000 but rejects 1,000.5 for being above it and 12.55 for its second decimal.
        Assert.True(Validate.isDecimal("12.5", 3, 1));
        Assert.False(Validate.isDecimal("-12.5", 3, 1));
        Assert.True(Validate.isDecimal("1,000", 4, 0, 1000m));
        Assert.False(Validate.isDecimal("1,000.5", 4, 1, 1000m));
        Assert.False(Validate.isDecimal("12.55", 3, 1, 1000m));
    }

    [Fact]
    public void KeystrokeAndCodeChecks()
    {
        // The keystroke checks expect a single character, so 77 fails; the integer check is
        // expected to pass a1 and refuse ab.
        Assert.True(Validate.isFloatInput("7"));
        Assert.False(Validate.isFloatInput("77"));
        Assert.True(Validate.isIntegerInput("a1"));
        Assert.False(Validate.isIntegerInput("ab"));
        Assert.True(Validate.isValidCode("AB12"));
        Assert.False(Validate.isValidCode("AB-12"));
        Assert.False(Validate.isValidCode("AB-12", "[-/]"));
        Assert.True(Validate.isValidCode("AB12", "[-/]"));
        // A domain with no dot, such as a bare example, fails the email check.
        Assert.True(Validate.isEmailFormat("jo.doe@mail.example.org"));
        Assert.False(Validate.isEmailFormat("jo.doe@example"));
    }

    [Theory]
    [InlineData("fr-FR")]
    [InlineData("de-DE")]
    public void ConvertLocaleDoubleWritesTheCultureSeparators(string culture)
    {
        CultureInfo saved = CultureInfo.CurrentCulture;
        CultureInfo.CurrentCulture = new CultureInfo(culture);
        try
        {
            // The group separator is read from the culture instead of being written out, because
            // French uses a space-like character whose exact form depends on the culture data.
            string group = NumberFormatInfo.CurrentInfo.NumberGroupSeparator;
            Assert.Equal("1" + group + "234,5", Validate.convertLocaleDouble("1,234.5"));
        }
        finally
        {
            CultureInfo.CurrentCulture = saved;
        }
    }

    /// <summary>
    /// Hours must be 0 to 23 and minutes 0 to 59; an hour with no minutes fails.
    /// </summary>
    [Theory]
    [InlineData("7:30", true)]
    [InlineData("24:00", false)]
    [InlineData("23:60", false)]
    [InlineData("7", false)]
    public void IsValidTimeChecksHourAndMinute(string input, bool expected)
    {
        Assert.Equal(expected, Validate.isValidTime(input));
    }
}

public class XmlHelperTests
{
    /// <summary>
    /// Each test gets a fresh document: one Item with a code attribute and a Name child.
    /// </summary>
    private static XmlHelper Helper()
    {
        var doc = new XmlDocument();
        doc.LoadXml("<Root><Item code=\"A1\"><Name>Bolt</Name></Item></Root>");
        return new XmlHelper(doc);
    }

    [Fact]
    public void ReadsAttributesValuesAndXml()
    {
        XmlHelper xml = Helper();
        Assert.Equal("A1", xml.getAttr("/Root/Item", "code"));
        Assert.True(xml.hasAttr("/Root/Item", "code"));
        Assert.False(xml.hasAttr("/Root/Item", "size"));
        // hasAttr returns false for a missing node, while getAttr throws for one.
        Assert.False(xml.hasAttr("/Root/None", "code"));
        Assert.Equal("Bolt", xml.getValue("/Root/Item/Name"));
        Assert.Equal("<Name>Bolt</Name>", xml.getXml("/Root/Item/Name"));
    }

    [Fact]
    public void MissingNodeOrAttributeThrows()
    {
        XmlHelper xml = Helper();
        // The messages must name the missing path or the missing attribute.
        Assert.Contains("/Root/None", Assert.Throws<System.Exception>(() => xml.getAttr("/Root/None", "code")).Message);
        Assert.Contains("size", Assert.Throws<System.Exception>(() => xml.getAttr("/Root/Item", "size")).Message);
        Assert.Throws<System.Exception>(() => xml.getValue("/Root/None"));
        Assert.Throws<System.Exception>(() => xml.getXml("/Root/None"));
    }
}

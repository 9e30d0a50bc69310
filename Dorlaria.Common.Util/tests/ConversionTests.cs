/*
 * Checks the conversion helpers by their results: the Base64Wrapper round trip, DateFormatter's
 * fixed text forms and parse failures, SafeConvert's fallbacks for null, DBNull and empty text,
 * and VersionIncrementer's carry rules. Each test class builds its own inputs, so none depends on
 * another. Only NowFormsGiveTheCurrentTime reads the clock, and it allows a five-second gap so
 * that a slow run still passes.
 */
using System;
using System.Data;
using Dorlaria.Common.Util;
using Xunit;

public class Base64WrapperTests
{
    [Fact]
    public void EncodesAndDecodesAscii()
    {
        Assert.Equal("SGVsbG8sIFdvcmxk", Base64Wrapper.encode("Hello, World"));
        Assert.Equal("Hello, World", Base64Wrapper.decode("SGVsbG8sIFdvcmxk"));
        // Text outside the Base64 alphabet must raise the framework's FormatException, not return
        // a fallback value.
        Assert.Throws<FormatException>(() => Base64Wrapper.decode("not base64!"));
    }
}

public class DateFormatterTests
{
    /// <summary>
    /// Month, day, hour, minute and second are all single digits, so the expected strings prove
    /// that every part is zero-padded.
    /// </summary>
    private static readonly DateTime When = new DateTime(2023, 4, 5, 6, 7, 8);

    [Fact]
    public void WritesAndReadsTheFixedForms()
    {
        Assert.Equal("2023-04-05 06:07:08", DateFormatter.makeDateTime(When));
        Assert.Equal("2023-04-05", DateFormatter.makeDate(When));
        Assert.Equal(When, DateFormatter.dateFromString("2023-04-05 06:07:08"));
        Assert.Equal(When, DateFormatter.toDateTime("2023-04-05 06:07:08"));
        // DBNull gives DateTime.MinValue instead of throwing, which matches what safeDateTime
        // returns for a DBNull cell further down.
        Assert.Equal(DateTime.MinValue, DateFormatter.toDateTime(DBNull.Value));
        // Ticks round trip: the instant's Ticks, written as decimal text, must parse back to the
        // same DateTime.
        Assert.Equal(When, DateFormatter.dateFromTicks(When.Ticks.ToString()));
    }

    [Fact]
    public void NowFormsGiveTheCurrentTime()
    {
        // nowDateTime keeps whole seconds, so the parsed value can trail DateTime.Now by a
        // fraction of a second; the 0 to 5 range absorbs that and a slow machine.
        DateTime now = DateFormatter.dateFromString(DateFormatter.nowDateTime());
        Assert.InRange((DateTime.Now - now).TotalSeconds, 0, 5);
        Assert.Equal(DateFormatter.makeDate(now), DateFormatter.nowDate());
        Assert.Matches(@"^\d{8} \d{6}$", DateFormatter.nowDateTimeDense());
        Assert.StartsWith(now.ToString("yyyyMMdd"), DateFormatter.nowDateTimeDense());
    }

    [Fact]
    public void BadTextThrows()
    {
        // Assert.Throws matches the exact type, so these calls must throw plain Exception, not a
        // subclass such as FormatException.
        Assert.Throws<Exception>(() => DateFormatter.dateFromString("2023-04-05"));
        Assert.Throws<Exception>(() => DateFormatter.dateFromString("2023/04/05 06:07:08"));
        // Empty text and text with a non-digit both fail as tick counts.
        Assert.Throws<Exception>(() => DateFormatter.dateFromTicks(""));
        Assert.Throws<Exception>(() => DateFormatter.dateFromTicks("12x"));
    }

    /// <summary>
    /// 2024 is a leap year and 2023 is not, so only the first February 29 is real; slashes fail
    /// even on a real date.
    /// </summary>
    [Theory]
    [InlineData("2024-02-29", true)]
    [InlineData("2023-02-29", false)]
    [InlineData("2023/02/28", false)]
    public void IsValidDateStringWantsARealDate(string input, bool expected)
    {
        Assert.Equal(expected, DateFormatter.isValidDateString(input));
    }
}

public class SafeConvertTests
{
    [Fact]
    public void ReaderValuesFallBackOnNull()
    {
        // Two rows, read in order through one reader: the first holds values, the second DBNull in
        // every column.
        var table = new DataTable();
        table.Columns.Add("s", typeof(string));
        table.Columns.Add("d", typeof(decimal));
        table.Columns.Add("t", typeof(DateTime));
        table.Rows.Add("bolt", 2.5m, new DateTime(2023, 4, 5));
        table.Rows.Add(DBNull.Value, DBNull.Value, DBNull.Value);
        using (IDataReader reader = table.CreateDataReader())
        {
            // Each Read moves to the next row, and the index passed to the helpers is the column's
            // position in the adds above.
            reader.Read();
            Assert.Equal("bolt", SafeConvert.safeString(reader, 0, "-"));
            Assert.Equal(2.5m, SafeConvert.safeDecimal(reader, 1, -1m));
            Assert.Equal(new DateTime(2023, 4, 5), SafeConvert.safeDateTime(reader, 2));
            reader.Read();
            Assert.Equal("-", SafeConvert.safeString(reader, 0, "-"));
            Assert.Equal(-1m, SafeConvert.safeDecimal(reader, 1, -1m));
            Assert.Equal(DateTime.MinValue, SafeConvert.safeDateTime(reader, 2));
        }
    }

    /// <summary>
    /// Shared check: null, DBNull and empty text all give the fallback, while "12" converts to
    /// twelve in the target type.
    /// </summary>
    private static void Converts<T>(Func<object, T> convert, T fallback, T fromTwelve)
    {
        Assert.Equal(fallback, convert(null));
        Assert.Equal(fallback, convert(DBNull.Value));
        Assert.Equal(fallback, convert(""));
        Assert.Equal(fromTwelve, convert("12"));
    }

    [Fact]
    public void NumbersFallBackOnNullDBNullAndEmptyText()
    {
        Converts(SafeConvert.safeToString, "", "12");
        Converts(SafeConvert.safeToInt16, (short)0, (short)12);
        Converts(SafeConvert.safeToInt, 0, 12);
        Converts(SafeConvert.safeToInt64, 0L, 12L);
        Converts(SafeConvert.safeToLong, 0L, 12L);
        Converts(SafeConvert.safeToDouble, 0d, 12d);
        Converts(SafeConvert.safeToDecimal, 0m, 12m);
        Converts(SafeConvert.safeToFloat, 0f, 12f);
        // Non-numeric text is not treated like empty text and throws FormatException; 40000 is
        // above Int16's maximum of 32767, so it throws OverflowException.
        Assert.Throws<FormatException>(() => SafeConvert.safeToInt("abc"));
        Assert.Throws<OverflowException>(() => SafeConvert.safeToInt16(40000));
    }

    [Fact]
    public void DatesAndBooleans()
    {
        Assert.Equal(new DateTime(2020, 1, 2), SafeConvert.safeToDateTime("2020-01-02"));
        // Unlike the number helpers, unparseable date text and DBNull give DateTime.MinValue
        // instead of throwing.
        Assert.Equal(DateTime.MinValue, SafeConvert.safeToDateTime("no date"));
        Assert.Equal(DateTime.MinValue, SafeConvert.safeToDateTime(DBNull.Value));
        Assert.True(SafeConvert.safeToBoolean("true"));
        // "yes", empty text and null are all false, while text that parses as a boolean is true
        // and so is the nonzero number 2.
        Assert.False(SafeConvert.safeToBoolean("yes"));
        Assert.False(SafeConvert.safeToBoolean(""));
        Assert.False(SafeConvert.safeToBoolean(null));
        Assert.True(SafeConvert.safeToBoolean(2));
    }
}

public class VersionIncrementerTests
{
    /// <summary>
    /// Without the flag the last part rises by one. With it, a part that reaches 10 resets to 0 and
    /// carries left, and the first part may grow past one digit, as 9.9.9 becoming 10.0.0 shows.
    /// </summary>
    [Theory]
    [InlineData("1.2.3", false, "1.2.4")]
    [InlineData("1.2.9", true, "1.3.0")]
    [InlineData("9.9.9", true, "10.0.0")]
    [InlineData("1.99999999999", false, "2.99999999999")]
    public void RaisesTheLastNumber(string input, bool singleDigits, string expected)
    {
        Assert.Equal(expected, new VersionIncrementer().incrementVersionNumber(input, singleDigits));
    }

    [Fact]
    public void RefusesEmptyInputAndWideSingleDigits()
    {
        var incrementer = new VersionIncrementer();
        // Empty input, and a part that is already two digits wide when the single-digit flag is
        // set, both throw plain Exception.
        Assert.Throws<Exception>(() => incrementer.incrementVersionNumber("", false));
        Assert.Throws<Exception>(() => incrementer.incrementVersionNumber("1.2.10", true));
    }
}

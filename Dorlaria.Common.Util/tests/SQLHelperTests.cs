/*
 * Checks the SQL text SQLHelper builds: LIKE groups, comparison and IN criteria, date criteria for
 * Oracle and SQL Server, and literals for each value type. Quotes inside text are doubled, and
 * empty names or values throw NullReferenceException. The expected strings assume the statics
 * start at Oracle and the long date-time format.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using Dorlaria.Common.Util;
using Xunit;

// SQLHelper keeps DBType and DateTimeFormat in statics; these tests live in one class, so they
// run one at a time, and each sets back what it changes.
public class SQLHelperTests
{
    /// <summary>
    /// Every part of this instant is a single digit, so the expected text shows zero padding.
    /// </summary>
    private static readonly DateTime When = new DateTime(2023, 4, 5, 6, 7, 8);

    [Fact]
    public void BuildLikeStmtOrsOneTermPerWord()
    {
        // The text is split on spaces, with runs of spaces treated as one; each word is
        // upper-cased, wrapped in %, and ORed with the others, and a quote inside a word is
        // doubled.
        Assert.Equal("(UPPER(NAME) LIKE '%AB%' OR UPPER(NAME) LIKE '%O''C%')", SQLHelper.buildLikeStmt("NAME", "ab  o'c"));
        // List items are trimmed, but spaces inside an item are kept.
        Assert.Equal("(UPPER(NAME) LIKE '%AB%' OR UPPER(NAME) LIKE '%X Y%')",
            SQLHelper.buildLikeStmt("NAME", new List<string> { " ab ", "x y" }));
        // An empty column name, empty or blank text, or an empty list each throw
        // NullReferenceException.
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildLikeStmt("", "ab"));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildLikeStmt("NAME", ""));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildLikeStmt("NAME", "  "));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildLikeStmt("NAME", new List<string>()));
    }

    [Fact]
    public void BuildCriteriaWritesOneValueOrAnInList()
    {
        Assert.Equal("QTY >= 5", SQLHelper.buildCriteria("QTY", SqlOperation.MoreThanEqual, 5));
        Assert.Equal("NAME <> 'O''Neil'", SQLHelper.buildCriteria("NAME", SqlOperation.NotEqual, "O'Neil"));
        // An array of two or more values becomes IN, or NOT IN for NotEqual; a one-element array
        // falls back to the plain operator.
        Assert.Equal("ID IN (1,2)", SQLHelper.buildCriteria("ID", SqlOperation.Equal, new[] { 1, 2 }));
        Assert.Equal("ID NOT IN ('a','b')", SQLHelper.buildCriteria("ID", SqlOperation.NotEqual, new[] { "a", "b" }));
        Assert.Equal("ID < 1", SQLHelper.buildCriteria("ID", SqlOperation.LessThan, new[] { 1 }));
        // A null value, an empty array or an empty column name throws.
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildCriteria("ID", SqlOperation.Equal, (object)null));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildCriteria("ID", SqlOperation.Equal, new int[0]));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildCriteria("", SqlOperation.Equal, 1));
    }

    [Fact]
    public void BuildCriteriaDateTimeUsesFormatAndDatabase()
    {
        // With no database argument the Oracle default applies, giving TO_DATE with the long mask.
        Assert.Equal("D <= TO_DATE('2023-04-05 06:07:08', 'YYYY-MM-DD HH24:MI:SS')",
            SQLHelper.buildCriteriaDateTime("D", SqlOperation.LessThanEqual, When));
        Assert.Equal("D > CONVERT(DATETIME, '2023-04-05 06:07:08', 120)",
            SQLHelper.buildCriteriaDateTime("D", SqlOperation.MoreThan, When, MyDBType.SQLServer));
        // Passing SQLServer for a single call leaves the static DBType at Oracle.
        Assert.Equal(MyDBType.Oracle, SQLHelper.DBType);
        // ShortDateTime drops the time from the text but keeps the long Oracle mask; Time shortens
        // both the text and the mask.
        Assert.Equal("D = TO_DATE('2023-04-05', 'YYYY-MM-DD HH24:MI:SS')",
            SQLHelper.buildCriteriaDateTime("D", SqlOperation.Equal, When, DateTimeFormat.ShortDateTime));
        Assert.Equal("D = TO_DATE('06:07:08', 'HH24:MI:SS')",
            SQLHelper.buildCriteriaDateTime("D", SqlOperation.Equal, When, DateTimeFormat.Time));
        // Every database other than Oracle, Other included, gets CONVERT with style 120.
        Assert.Equal("D = CONVERT(DATETIME, '06:07:08', 120)",
            SQLHelper.buildCriteriaDateTime("D", SqlOperation.Equal, When, DateTimeFormat.Time, MyDBType.Other));
        Assert.Throws<NullReferenceException>(() => SQLHelper.buildCriteriaDateTime("", SqlOperation.Equal, When));
    }

    [Fact]
    public void StaticSettingsApplyToLaterCalls()
    {
        // The statics apply to every later call, so finally puts the starting values back even
        // when an assert fails.
        SQLHelper.DBType = MyDBType.SQLServer;
        SQLHelper.DateTimeFormat = DateTimeFormat.ShortDateTime;
        try
        {
            Assert.Equal("D = CONVERT(DATETIME, '2023-04-05', 120)", SQLHelper.buildCriteriaDateTime("D", SqlOperation.Equal, When));
            // toSQLValue ignores the static DateTimeFormat and still writes the full time, but it
            // does follow the static DBType.
            Assert.Equal("CONVERT(DATETIME, '2023-04-05 06:07:08', 120)", SQLHelper.toSQLValue(When));
        }
        finally
        {
            SQLHelper.DBType = MyDBType.Oracle;
            SQLHelper.DateTimeFormat = DateTimeFormat.LongDateTime;
        }
    }

    [Fact]
    public void ToSQLValueWritesEachType()
    {
        Assert.Equal("'it''s'", SQLHelper.toSQLValue("it's"));
        // Empty text, a bool and DateTime.MinValue all become NULL.
        Assert.Equal("NULL", SQLHelper.toSQLValue(""));
        Assert.Equal("7", SQLHelper.toSQLValue((short)7));
        Assert.Equal("-7", SQLHelper.toSQLValue(-7L));
        Assert.Equal("1.5", SQLHelper.toSQLValue(1.5));
        // A decimal keeps its scale, so 2.50m stays 2.50; the string argument is a .NET number
        // format, as 000 turning 7 into 007 shows.
        Assert.Equal("2.50", SQLHelper.toSQLValue(2.50m));
        Assert.Equal("007", SQLHelper.toSQLValue(7, "000"));
        Assert.Equal("NULL", SQLHelper.toSQLValue(true));
        Assert.Equal("NULL", SQLHelper.toSQLValue(DateTime.MinValue));
        Assert.Equal("TO_DATE('2023-04-05 06:07:08', 'YYYY-MM-DD HH24:MI:SS')", SQLHelper.toSQLValue(When));
        Assert.Equal("CONVERT(DATETIME, '2023-04-05 06:07:08', 120)", SQLHelper.toSQLValue(When, MyDBType.Other));
        // The format string shapes the date text, but style 120 is written whatever the format.
        Assert.Equal("CONVERT(DATETIME, '2023-04', 120)", SQLHelper.toSQLValue(When, "yyyy-MM", MyDBType.SQLServer));
    }

    [Fact]
    public void DatesAreWrittenTheSameInEveryCulture()
    {
        CultureInfo saved = CultureInfo.CurrentCulture;
        // Thai culture uses the Buddhist calendar by default, so a culture-dependent format would
        // change the year; the literal must still read 2023.
        CultureInfo.CurrentCulture = new CultureInfo("th-TH");
        try
        {
            Assert.Equal("TO_DATE('2023-04-05 06:07:08', 'YYYY-MM-DD HH24:MI:SS')", SQLHelper.toSQLValue(When));
        }
        finally
        {
            CultureInfo.CurrentCulture = saved;
        }
    }
}

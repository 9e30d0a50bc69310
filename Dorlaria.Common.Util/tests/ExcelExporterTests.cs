/*
 * Drives ExcelExporter through its paths for tables, grids, column sets, selected rows, HTML files
 * and XML spreadsheets, and checks what each one writes. Export captures the path the exporter
 * prints to Console.Out, puts the console back even if the export throws, then reads the file line
 * by line and deletes it. The rows come from Sample in GridTests.cs.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using Dorlaria.Common.Util;
using Janus.Windows.GridEX;
using Xunit;

// The Excel stand-in writes each finished workbook to a .csv file and prints its path.
public class ExcelExporterTests
{
    private static string[] Export(Action<ExcelExporter> export)
    {
        // Console.Out is shared by the whole process, so it is swapped only around the export and
        // restored in finally; a throwing export would otherwise leave later output captured.
        TextWriter saved = Console.Out;
        var output = new StringWriter();
        Console.SetOut(output);
        try
        {
            export(new ExcelExporter());
        }
        finally
        {
            Console.SetOut(saved);
        }
        // The exporter prints only the file path, so the trimmed capture is the path itself.
        string file = output.ToString().Trim();
        string[] lines = File.ReadAllLines(file);
        File.Delete(file);
        return lines;
    }

    /// <summary>
    /// Maps the text "7" to red; the tests expect a cell holding 7 to come out empty in the file.
    /// </summary>
    private static readonly Dictionary<string, Color> SevenIsRed = new Dictionary<string, Color> { { "7", Color.Red } };

    [Fact]
    public void ExportsATableFromRowTwo()
    {
        // Table export starts at row two, so the first line is four commas for five empty fields.
        // Every column is written, the hidden and image ones included, and "B,2" is quoted because
        // it contains a comma.
        Assert.Equal(new[] { ",,,,", "A1,5,1,x,p", "\"B,2\",7,2,y,q", "C3,9,1,z,r" }, Export(e => e.ExportToExcel(Sample.Table())));
    }

    [Fact]
    public void ColourKeysFillCellsInsteadOfWritingThem()
    {
        Assert.Equal("\"B,2\",,2,y,q", Export(e => e.ExportToExcel(Sample.Table(), SevenIsRed))[2]);
    }

    [Fact]
    public void ExportsAGridsShownColumns()
    {
        // Grid export puts captions on the first line and skips the hidden and image columns.
        // Status goes through its value list, so 1 is written as Open, while 2 has no entry and
        // stays 2.
        string[] expected = { "Code,Qty,Status", "A1,5,Open", "\"B,2\",7,2", "C3,9,Open" };
        Assert.Equal(expected, Export(e => e.ExportToExcel(Sample.Grid(Sample.Table()))));
        expected[2] = "\"B,2\",,2";
        Assert.Equal(expected, Export(e => e.ExportToExcel(Sample.Grid(Sample.Table()), SevenIsRed)));
        // A grid bound to an empty clone of the table has no rows, and the exporter refuses it
        // with this message.
        Assert.Contains("No record is selected!",
            Assert.Throws<Exception>(() => new ExcelExporter().ExportToExcel(Sample.Grid(Sample.Table().Clone()))).Message);
    }

    [Fact]
    public void ColumnSetExportNumbersFiveRowBlocks()
    {
        GridEX grid = Sample.Grid(Sample.Table());
        grid.RootTable.ColumnSets.Add(new GridEXColumnSet { Caption = "Item", Visible = true });
        grid.RootTable.ColumnSets.Add(new GridEXColumnSet { Caption = "Count", Visible = true });
        string[] lines = Export(e => e.ExportToExcel(grid, SevenIsRed, 2));
        Assert.Equal("Item,Count,", lines[0].Substring(0, 11));
        Assert.Equal("\"B,2\",,2,", lines[2].Substring(0, 9));
        Assert.Equal(new[] { "", "3", "2", "1" }, new[] { 4, 6, 11, 16 }.Select(i => lines[i].Split(',')[0]));
    }

    [Fact]
    public void ExportsSelectedRowsWithFlagColumns()
    {
        GridEX grid = Sample.Grid(Sample.Table());
        grid.RootTable.Columns["Status"].Caption = "Contract";
        grid.MultiSelect = true;
        // MultiSelect must be on before two rows can be selected; only the selected rows A1 and
        // B,2 are exported.
        grid.Rows[0].Selected = grid.Rows[1].Selected = true;
        string[] lines = Export(e => e.ExportToExcel(grid.SelectedItems));
        // The Status column, captioned Contract, is written as a flag with its caption extended:
        // value 1 becomes 1 and value 2 becomes 0.
        Assert.Equal(new[] { "Code,Qty,\"Contract(1 = YES, 0 = NO)\"", "A1,5,1", "\"B,2\",7,0" }, lines);
        grid.ClearSelection();
        // With no rows selected the export throws plain Exception.
        Assert.Throws<Exception>(() => new ExcelExporter().ExportToExcel(grid.SelectedItems));
    }

    [Fact]
    public void FileOnlyExportWritesAnHtmlTable()
    {
        // Each run gets a new directory holding an old export.xls, which the export must replace.
        string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(dir);
        string target = Path.Combine(dir, "export.xls");
        File.WriteAllText(target, "old");
        DataTable table = new DataTable();
        table.Columns.Add("Id", typeof(long));
        table.Columns.Add("Name", typeof(string));
        table.Rows.Add(7L, "Bolt");
        var exporter = new ExcelExporter();
        exporter.ExportToExcelFileOnly(table, target);
        // By default the file is an HTML table with border 0, bold header cells and right-aligned
        // numbers; TrimEnd drops any trailing line break.
        Assert.Equal("<Table border=0><TR><TD><B>Id</B></TD><TD><B>Name</B></TD></TR><TR><TD align=right>7</TD><TD>Bolt</TD></TR></Table>",
            File.ReadAllText(target).TrimEnd());
        exporter.ShowExcelTableBorder = true;
        exporter.ExcelHeaderBold = false;
        // The two properties change later output to border 1 and plain header text;
        // convertToExcelFile returns the path it wrote.
        Assert.StartsWith("<Table border=1><TR><TD>Id</TD>", File.ReadAllText(exporter.convertToExcelFile(table, dir, "plain.xls")));
        // A target inside a directory that does not exist makes the export throw plain Exception.
        Assert.Throws<Exception>(() => exporter.ExportToExcelFileOnly(table, Path.Combine(dir, "none", "x.xls")));
    }

    [Fact]
    public void ExportGridToExcelWritesASpreadsheetFile()
    {
        // The .xml files already in the temp folder are listed first, so that the one new file can
        // be picked out afterwards.
        string[] before = Directory.GetFiles(Path.GetTempPath(), "*.xml");
        // Mono 6.8 cannot hand a document to its opener (Process.Start skips its xdg-open fallback),
        // so there the last step, opening the written file, throws.
        Exception error = Record.Exception(() => new ExcelExporter().ExportGridToExcel(Sample.Grid(Sample.Table())));
        // Convert.ToString(error) is the failure message, so any other exception shows up in the
        // test output.
        Assert.True(error == null || error is Win32Exception, Convert.ToString(error));
        string file = Directory.GetFiles(Path.GetTempPath(), "*.xml").Except(before).Single();
        string xml = File.ReadAllText(file);
        File.Delete(file);
        Assert.Contains("<?mso-application progid=\"Excel.Sheet\"?>", xml);
        Assert.Contains("<Data ss:Type=\"String\">B,2</Data>", xml);
        // The hidden column's value x must not appear as an element's text.
        Assert.DoesNotContain(">x<", xml);
    }
}

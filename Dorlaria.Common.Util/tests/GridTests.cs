/*
 * Shared sample data, plus checks for the grid helpers: record navigator text, row selection and
 * value reading, selection colours and cell button modes. Sample.Table gives three rows, and
 * Sample.Grid binds any source to a GridEX. Columns are set up only for a DataTable, so views,
 * null and arrays get a plainly bound grid. ExcelExporterTests uses the same Sample.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Dorlaria.Common.Util;
using Janus.Windows.GridEX;
using Xunit;

internal static class Sample
{
    // Code, Qty, Status (value list 1 = Open), Hidden (not shown), Pic (an image column).
    public static DataTable Table()
    {
        // Row two's code contains a comma, so CSV output must quote it, and its Status 2 has no
        // entry in the value list.
        var table = new DataTable();
        table.Columns.Add("Code", typeof(string));
        table.Columns.Add("Qty", typeof(int));
        table.Columns.Add("Status", typeof(int));
        table.Columns.Add("Hidden", typeof(string));
        table.Columns.Add("Pic", typeof(string));
        table.Rows.Add("A1", 5, 1, "x", "p");
        table.Rows.Add("B,2", 7, 2, "y", "q");
        table.Rows.Add("C3", 9, 1, "z", "r");
        return table;
    }

    public static GridEX Grid(object source)
    {
        // The grid is never placed on a form, so it gets its own BindingContext before it is
        // bound.
        var grid = new GridEX { BindingContext = new BindingContext() };
        grid.SetDataBinding(source, "");
        // The column names below exist only in Sample.Table, so other sources return before
        // reaching them.
        if (!(source is DataTable))
            return grid;
        // Only the value 1 gets display text, so exports show Open for 1 and the raw number
        // otherwise.
        grid.RootTable.Columns["Status"].ValueList = new GridEXValueListItemCollection { new GridEXValueListItem { Value = 1, Text = "Open" } };
        grid.RootTable.Columns["Hidden"].Visible = false;
        grid.RootTable.Columns["Pic"].ColumnType = ColumnType.Image;
        return grid;
    }
}

public class GridHelperTests
{
    [Fact]
    public void SetRecNavigatorShowsTheTotalOnlyWhenFiltered()
    {
        var navigator = new GridRecordNavigator();
        // An unfiltered grid gets only the Record/Of text, with no total.
        Assert.Equal("Record:|Of", navigator.setRecNavigator(Sample.Grid(Sample.Table())).BuiltInTexts[GridEXBuiltInText.RecordCountFormatText]);
        GridEX filtered = Sample.Grid(new DataView(Sample.Table(), "Qty > 5", "", DataViewRowState.CurrentRows));
        // FilterApplied marks the grid as filtered; the view already holds only the two rows whose
        // Qty is above 5, and that count appears in the text.
        filtered.RootTable.FilterApplied = "Qty > 5";
        navigator.setRecNavigator(filtered);
        Assert.Equal("Total Records: 2      Record:|Of", filtered.BuiltInTexts[GridEXBuiltInText.RecordCountFormatText]);
        // After the grid is rebound to the full table the total is 3, so the count follows the
        // bound source.
        filtered.SetDataBinding(Sample.Table(), "");
        navigator.setRecNavigator(filtered);
        Assert.Equal("Total Records: 3      Record:|Of", filtered.BuiltInTexts[GridEXBuiltInText.RecordCountFormatText]);
        // A grid bound to null reports a total of 0, and a string array as the source throws
        // InvalidCastException.
        Assert.Equal("Total Records: 0      Record:|Of", navigator.setRecNavigator(Sample.Grid(null)).BuiltInTexts[GridEXBuiltInText.RecordCountFormatText]);
        Assert.Throws<InvalidCastException>(() => navigator.setRecNavigator(Sample.Grid(new[] { "a" })));
    }

    [Fact]
    public void SelectsRowsAndReadsValues()
    {
        GridEX grid = Sample.Grid(Sample.Table());
        // Selecting by the Code value C3 moves the current row to index 2, and safeStr reads that
        // row's Qty as text.
        GridSetting.SetSelectedRow(grid, "Code", "C3");
        Assert.Equal(2, grid.Row);
        Assert.Equal("9", SafeGridValue.safeStr(grid, "Qty"));
        GridSetting.SetDefaultRowSelected(grid, 1);
        Assert.Equal("B,2", SafeGridValue.safeStr(grid, "Code"));
        GridEX empty = Sample.Grid(null);
        // On an empty grid, selecting row 1 leaves Row at -1, and safeStr returns empty text
        // instead of throwing.
        GridSetting.SetDefaultRowSelected(empty, 1);
        Assert.Equal(-1, empty.Row);
        Assert.Equal("", SafeGridValue.safeStr(empty, "Code"));
    }

    [Fact]
    public void HighlightSelectRowColorUsesHighlightForRecords()
    {
        GridEX grid = Sample.Grid(Sample.Table());
        GridSetting.HighlightSelectRowColor(grid);
        Assert.Equal(SystemColors.Highlight, grid.SelectedFormatStyle.BackColor);
        Assert.Equal(SystemColors.HighlightText, grid.SelectedFormatStyle.ForeColor);
        GridEX empty = Sample.Grid(null);
        // With no records the selected style is left alone, so its BackColor stays Color.Empty.
        GridSetting.HighlightSelectRowColor(empty);
        Assert.Equal(Color.Empty, empty.SelectedFormatStyle.BackColor);
    }

    [Fact]
    public void SetGridColButtonModeSetsButtonColumns()
    {
        GridEX grid = Sample.Grid(Sample.Table());
        GridEXColumn code = grid.RootTable.Columns["Code"], qty = grid.RootTable.Columns["Qty"];
        code.ButtonStyle = ButtonStyle.Ellipsis;
        code.ButtonDisplayMode = qty.ButtonDisplayMode = CellButtonDisplayMode.CurrentRow;
        // Only Code has a button style (Ellipsis), so only Code changes, and Qty keeps CurrentRow.
        SetGridColButtonMode.setColbuttondisplaymode(grid, CellButtonDisplayMode.Always);
        Assert.Equal(CellButtonDisplayMode.Always, code.ButtonDisplayMode);
        Assert.Equal(CellButtonDisplayMode.CurrentRow, qty.ButtonDisplayMode);
        // The Spec form targets one column by name; the All form sets every column, Qty included.
        SetGridColButtonMode.setSpecColbuttondisplaymode(grid, "Code", CellButtonDisplayMode.CurrentRow);
        Assert.Equal(CellButtonDisplayMode.CurrentRow, code.ButtonDisplayMode);
        SetGridColButtonMode.setAllColbuttondisplaymode(grid, CellButtonDisplayMode.Always);
        Assert.Equal(CellButtonDisplayMode.Always, qty.ButtonDisplayMode);
        Assert.Equal(CellButtonDisplayMode.Always, code.ButtonDisplayMode);
    }
}

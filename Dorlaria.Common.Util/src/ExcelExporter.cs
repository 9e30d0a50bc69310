/*
 * Exports tabular data to Excel in two ways: by driving one Excel instance through late-bound COM
 * calls, and by writing files to disk for other programs to open. The COM exports each add a
 * workbook to the instance the constructor started and write into its first sheet one cell at a
 * time through the Cell overloads. Most of them then resize columns through AutofitCell, and all
 * of them end by making Excel visible and handing it to the user. Cell and AutofitCell share the
 * constructor's letter table to turn column numbers into sheet addresses. The file exports write
 * either an HTML table built from a DataTable or the Janus grid exporter's XML output.
 */
using System;
using System.Text;
using System.IO;
using System.Data;
using System.Reflection;
using System.Collections;
using System.Diagnostics;
using System.Globalization;
using System.Collections.Generic;

using Janus.Windows.GridEX;
using Janus.Windows.GridEX.Export;

using System.Drawing;

namespace Dorlaria.Common.Util
{
    public class ExcelExporter
    {
        /// <summary>
        /// Late-bound Excel.Application object created once in the constructor. Every COM export
        /// adds its own workbook to this same instance, so repeated exports on one exporter open
        /// several workbooks in one Excel.
        /// </summary>
        private object objApp;

        /// <summary>
        /// Maps the column numbers 1 to 26 to sheet letters. It is filled in the constructor and
        /// read by both Cell overloads and AutofitCell to build addresses such as C4.
        /// </summary>
        private Hashtable mHTable;
        private string mDecimalSeparator = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
        /// <summary>
        /// Short date pattern of the current culture, captured at construction and applied as the
        /// number format of DateTime values in Cell.
        /// </summary>
        private string mDateFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;

        /// <summary>
        /// Read only by convertToExcelFile, which turns it into the HTML table's border attribute,
        /// 1 when true and 0 when false.
        /// </summary>
        private bool _ShowExcelTableBorder = false;
        /// <summary>
        /// Read only by convertToExcelFile; when true, each header name is wrapped in bold tags.
        /// </summary>
        private bool _ExcelHeaderBold = true;


        /// <summary>
        /// Any failure here, including one while filling the letter table, is replaced by an
        /// ApplicationException with a fixed message, so the original error's type and details are
        /// not kept. A missing or unregistered Excel therefore surfaces at construction, before any
        /// export method can run.
        /// </summary>
        public ExcelExporter()
        {

            try
            {
                // CreateObject resolves the Excel.Application ProgID and starts a new automation
                // instance. An instance started this way stays hidden until an export sets
                // Visible.
                objApp = Microsoft.VisualBasic.Interaction.CreateObject("Excel.Application");

                // Only keys 1 to 26 are added. Two-letter columns are produced arithmetically from
                // these keys in Cell and AutofitCell.
                mHTable = new Hashtable();
                mHTable.Add(1, "A");
                mHTable.Add(2, "B");
                mHTable.Add(3, "C");
                mHTable.Add(4, "D");
                mHTable.Add(5, "E");
                mHTable.Add(6, "F");
                mHTable.Add(7, "G");
                mHTable.Add(8, "H");
                mHTable.Add(9, "I");
                mHTable.Add(10, "J");
                mHTable.Add(11, "K");
                mHTable.Add(12, "L");
                mHTable.Add(13, "M");
                mHTable.Add(14, "N");
                mHTable.Add(15, "O");
                mHTable.Add(16, "P");
                mHTable.Add(17, "Q");
                mHTable.Add(18, "R");
                mHTable.Add(19, "S");
                mHTable.Add(20, "T");
                mHTable.Add(21, "U");
                mHTable.Add(22, "V");
                mHTable.Add(23, "W");
                mHTable.Add(24, "X");
                mHTable.Add(25, "Y");
                mHTable.Add(26, "Z");
            }
            catch (System.Exception)
            {
                throw new System.ApplicationException("Unable to open Excel!\r\nPlease check if you have Excel installed in your computer.");
            }
        }

        public bool ShowExcelTableBorder
        {
            get
            {
                return _ShowExcelTableBorder;
            }
            set
            {
                _ShowExcelTableBorder = value;
            }
        }

        public bool ExcelHeaderBold
        {
            get
            {
                return _ExcelHeaderBold;
            }
            set
            {
                _ExcelHeaderBold = value;
            }
        }

        /// <summary>
        /// Writes the table as an HTML table file at target instead of filling a live workbook,
        /// although the constructor has already started Excel. The directory part of target must
        /// exist. A bare file name has an empty directory part, which Directory.Exists reports as
        /// missing, so the call throws. Any existing file at target is deleted before writing.
        /// </summary>
        public void ExportToExcelFileOnly(DataTable dTable, string target)
        {
            if (!System.IO.Directory.Exists(Path.GetDirectoryName(target))) { throw new System.Exception(string.Format("Directory {0} not found!", Path.GetDirectoryName(target))); }

            if (System.IO.File.Exists(target)) { File.Delete(target); }

            // Splits target into its folder and its file name; convertToExcelFile joins them again
            // with a backslash.
            convertToExcelFile(dTable, Path.GetDirectoryName(target), Path.GetFileName(target));
        }

        /// <summary>
        /// calls ExcelLoadData to insert the data of a DataTable object into an Excel SpreadSheet
        /// </summary>
        public void ExportToExcel(DataTable dTable)
        {
            // A null color map makes ExcelLoadData write each field through the plain Cell
            // overload.
            ExcelLoadData(dTable, null);
        }

        public void ExportToExcel(System.Data.DataTable dTable, Dictionary<string, System.Drawing.Color> colorList)
        {
            // A field whose text is a key in colorList is shown as a colored cell instead of as
            // text; the colored Cell overload does this.
            ExcelLoadData(dTable, colorList);
        }

        /// <summary>
        /// Exports only the selected grid rows into a new workbook and then shows Excel. Row 1
        /// holds column captions and each selected row follows from row 2. Columns that fail the
        /// filter are skipped without leaving a gap, so sheet column numbers do not match grid
        /// column positions.
        /// </summary>
        public void ExportToExcel(GridEXSelectedItemCollection grdEXCollection)
        {
            object objBook;
            object objBooks;
            object objSheets;
            object objSheet;

            string cellname = "";
            // Every late-bound call in this method passes this en-US culture, so arguments are
            // handled with one fixed culture whatever the machine's regional settings.
            CultureInfo ci = new CultureInfo("en-US");

            try
            {
                objBooks = objApp.GetType().InvokeMember("Workbooks", BindingFlags.GetProperty, null, objApp, null, ci);
                // Workbooks.Add creates a fresh workbook, and Worksheets.Item(1) below picks its
                // first sheet, which receives all output.
                objBook = objBooks.GetType().InvokeMember("Add", BindingFlags.InvokeMethod, null, objBooks, null, ci);
                objSheets = objBook.GetType().InvokeMember("Worksheets", BindingFlags.GetProperty, null, objBook, null, ci);
                object[] oIndex1 = new object[1];
                oIndex1[0] = 1;
                objSheet = objSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, null, objSheets, oIndex1, ci);

                int iRow = 1;
                int iCol = 1;

                // The check runs after the workbook has been added, so on an empty selection a
                // blank workbook stays in the still hidden Excel instance. The exception is then
                // rewrapped by the catch at the end.
                if (grdEXCollection.Count <= 0)
                    throw new System.Exception("No record is selected!");


                #region Write header row
                // Captions come from the table of the first selected item only.
                foreach (GridEXColumn column in grdEXCollection[0].Table.Columns)
                {
                    // The two captions are rewritten on the grid's own column objects, and before
                    // the visibility test, so hidden columns are renamed too and the new text
                    // stays on the grid after the export. A later call sees the rewritten caption,
                    // matches neither test, and leaves it unchanged. The data loop below finds
                    // these columns by their rewritten captions.
                    if (column.Caption == "Contract")
                    {
                        column.Caption = "Contract(1 = YES, 0 = NO)";
                    }
                    else if (column.Caption == "Mtrl Substitute")
                    {
                        column.Caption = "Mtrl Substitute(1 = YES, 0 = NO)";
                    }

                    // Header columns are counted only when they are visible, have a caption and are
                    // not image columns. The data loop below applies the same filter, and that
                    // filter keeps each header aligned with its data column.
                    if (!(column.Visible && column.Caption.Length > 0 && column.ColumnType != ColumnType.Image))
                        continue;
                    else
                    {
                        Cell(iRow, iCol, column.Caption, objSheet);
                        iCol++;
                    }
                }
                #endregion

                #region write data
                iRow = 2;
                // Each selected item is written to its own sheet row, from row 2 down, in the
                // collection's order.
                foreach (GridEXSelectedItem row in grdEXCollection)
                {
                    GridEXRow gridExRow = row.GetRow();

                    iCol = 1;
                    foreach (GridEXCell cell in gridExRow.Cells)
                    {
                        // Same three-part filter as the header loop, so the Nth written cell of a
                        // row lands under the Nth written caption.
                        if (!(cell.Column.Visible && cell.Column.Caption.Length > 0 && cell.Column.ColumnType != ColumnType.Image))
                            continue;
                        {
                            // Value-list columns store a key but display looked-up text, so the
                            // list item's text is written instead of the key.
                            if (cell.Column.ValueList != null)
                            {
                                if (cell.Column.Caption == "Contract(1 = YES, 0 = NO)")
                                {
                                    // The leading apostrophe makes Excel keep 1 or 0 as text. Any
                                    // value other than the text 1, null included, is written as 0.
                                    if (Convert.ToString(cell.Value) == "1")
                                        Cell(iRow, iCol, "'1", objSheet);
                                    else
                                        Cell(iRow, iCol, "'0", objSheet);
                                }
                                else if (cell.Column.Caption == "Mtrl Substitute(1 = YES, 0 = NO)")
                                {
                                    if (Convert.ToString(cell.Value) == "1")
                                        Cell(iRow, iCol, "'1", objSheet);
                                    else
                                        Cell(iRow, iCol, "'0", objSheet);
                                }
                                else
                                {
                                    // When the list has no entry for the value, the raw value is
                                    // written instead. Carriage returns are stripped, so a CRLF
                                    // break becomes a lone line feed inside the cell.
                                    if (cell.Column.ValueList[cell.Value] != null)
                                        Cell(iRow, iCol, cell.Column.ValueList[cell.Value].Text.ToString(), objSheet);
                                    else
                                    {
                                        if (cell.Value == null)
                                            Cell(iRow, iCol, "", objSheet);
                                        else
                                            Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet);
                                    }
                                }
                                iCol++;
                            }
                            else
                            {
                                // Columns without a value list write the cell's formatted Text
                                // rather than its Value, so the sheet matches what the grid shows.
                                // The null test is on Value, and a null Value writes an empty
                                // string.
                                if (cell.Value == null)
                                    Cell(iRow, iCol, "", objSheet);
                                else
                                    Cell(iRow, iCol, cell.Text, objSheet);
                                iCol++;
                            }
                        }
                    }
                    iRow = iRow + 1;
                }
                #endregion

                iRow = 1;
                iCol = 1;
                #region Autofit columns
                // Counts visible, captioned columns, with image columns included, and autofits
                // that many sheet columns starting at A. AutofitCell resizes a whole column from
                // its row 1 cell.
                foreach (GridEXColumn column in grdEXCollection[0].Table.Columns)
                {
                    if (!(column.Visible && column.Caption.Length > 0))
                        continue;
                    else
                    {
                        AutofitCell(iRow, iCol, objSheet);
                        iCol++;
                    }
                }
                #endregion

                // Excel is shown only after all cells are written. Setting UserControl to true
                // hands the instance to the user, so Excel stays open when this object releases
                // it.
                object[] Parms = new Object[1];
                Parms[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, Parms, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, Parms, ci);
            }
            catch (System.Exception ex)
            {
                // Every failure, including the empty-selection check, is rethrown as a plain
                // Exception. Its message is the full text of the original, stack trace included,
                // but the original exception type is not kept.
                throw new System.Exception(ex.ToString() + cellname);
            }
        }

        /// <summary>
        /// This function will export a GridEX to 
        /// an xml files using GridEXExporter 
        /// and opens the file with its format
        /// </summary>
        public void ExportGridToExcel(Janus.Windows.GridEX.GridEX grdEx)
        {
            // Bypasses COM automation entirely. The Janus exporter writes the grid, including
            // child tables and collapsed rows, to a file, and the file is then opened with the
            // program the system associates with its extension.
            GridEXExporter gridExcel = new GridEXExporter();

            // GetTempFileName creates an empty .tmp file and returns its path. Appending .xml
            // yields a second, distinct name such as tmp1A2B.tmp.xml, and the empty .tmp file is
            // left in place.
            string fileName = string.Format("{0}.xml", Path.GetTempFileName());
            Stream stream = new FileStream(fileName, FileMode.Create);

            gridExcel.GridEX = grdEx;
            gridExcel.IncludeChildTables = true;
            gridExcel.IncludeCollapsedRows = true;
            gridExcel.IncludeHeaders = true;
            gridExcel.IncludeExcelProcessingInstruction = true;
            gridExcel.Export(stream);
            // Closing before Process.Start flushes the written content, so the opening program
            // reads a complete file that is no longer held open here.
            stream.Close();

            Process.Start(fileName);
        }

        /// <summary>
        /// Exports an Excel Worksheet based on the 
        /// Grid column and rows and its excel column type
        /// </summary>
        public void ExportToExcel(GridEX grdEx)
        {

            // Uses the same sheet layout as the selection export, but covers the rows returned by
            // grdEx.GetRows and does not rewrite any captions. Cells without a value list write
            // their Value text with carriage returns removed, not the formatted Text.
            object objBook;
            object objBooks;
            object objSheets;
            object objSheet;

            string cellname = "";
            CultureInfo ci = new CultureInfo("en-US");

            try
            {
                objBooks = objApp.GetType().InvokeMember("Workbooks", BindingFlags.GetProperty, null, objApp, null, ci);
                objBook = objBooks.GetType().InvokeMember("Add", BindingFlags.InvokeMethod, null, objBooks, null, ci);
                objSheets = objBook.GetType().InvokeMember("Worksheets", BindingFlags.GetProperty, null, objBook, null, ci);
                object[] oIndex1 = new object[1];
                oIndex1[0] = 1;
                objSheet = objSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, null, objSheets, oIndex1, ci);

                int iRow = 1;
                int iCol = 1;
                // A grid with no rows throws after the workbook has been added, as in the
                // selection export.
                if (grdEx.RowCount <= 0)
                    throw new System.Exception("No record is selected!");

                #region Write headers
                // Captions come from RootTable only. Columns are filtered as in the data loop, so
                // each header stays above its data.
                foreach (GridEXColumn column in grdEx.RootTable.Columns)
                {
                    if (!(column.Visible && column.Caption.Length > 0 && column.ColumnType != ColumnType.Image))
                        continue;
                    else
                    {
                        Cell(iRow, iCol, column.Caption, objSheet);
                        iCol++;
                    }
                }
                #endregion

                iRow = 2;

                // Rows are written in array order, one sheet row each, starting at row 2.
                GridEXRow[] rows = grdEx.GetRows();

                for (int j = 0; j < rows.Length; ++j)
                {
                    GridEXRow row = rows[j];

                    GridEXRow gridExRow = row;
                    iCol = 1;
                    foreach (GridEXCell cell in row.Cells)
                    {
                        object value = string.Empty;
                        if (!(cell.Column.Visible && cell.Column.Caption.Length > 0 && cell.Column.ColumnType != ColumnType.Image))
                            continue;
                        {
                            if (cell.Column.ValueList != null)
                            {
                                // A value-list hit writes the list item's Text; a miss falls
                                // through to the raw value.
                                if (cell.Column.ValueList[cell.Value] != null)
                                    Cell(iRow, iCol, cell.Column.ValueList[cell.Value].Text.ToString(), objSheet);
                                else
                                {
                                    if (cell.Value == null)
                                        Cell(iRow, iCol, "", objSheet);
                                    else
                                        Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet);
                                }
                                iCol = iCol + 1;
                            }
                            else
                            {
                                if (cell.Value == null)
                                    Cell(iRow, iCol, "", objSheet);
                                else
                                    Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet);
                                iCol = iCol + 1;
                            }
                        }
                    }
                    iRow = iRow + 1;
                }

                iRow = 1;
                iCol = 1;
                #region Autofit columns
                // Autofits one sheet column per visible, captioned root column, with image columns
                // included in the count.
                foreach (GridEXColumn column in grdEx.RootTable.Columns)
                {
                    if (!(column.Visible && column.Caption.Length > 0))
                        continue;
                    else
                    {
                        AutofitCell(iRow, iCol, objSheet);
                        iCol++;
                    }
                }
                #endregion

                object[] Parms = new Object[1];
                Parms[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, Parms, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, Parms, ci);
            }
            catch (System.Exception ex)
            {
                throw new System.Exception(ex.ToString() + cellname);
            }
        }

        /// <summary>
        /// Writes column-set captions in row 1 instead of column captions, merges four fixed
        /// five-cell blocks in column A, then writes grid cells from row 2. Plain cells are written
        /// through the colored Cell overload. Unlike the other grid exports, this one does not skip
        /// image columns and does not autofit any columns.
        /// </summary>
        public void ExportToExcel(GridEX grdEx, Dictionary<string, System.Drawing.Color> colorList, int columnSetCount)
        {
            object objBook;
            object objBooks;
            object objSheets;
            object objSheet;

            string cellname = "";
            CultureInfo ci = new CultureInfo("en-US");

            try
            {
                objBooks = objApp.GetType().InvokeMember("Workbooks", BindingFlags.GetProperty, null, objApp, null, ci);
                objBook = objBooks.GetType().InvokeMember("Add", BindingFlags.InvokeMethod, null, objBooks, null, ci);
                objSheets = objBook.GetType().InvokeMember("Worksheets", BindingFlags.GetProperty, null, objBook, null, ci);
                object[] oIndex1 = new object[1];
                oIndex1[0] = 1;
                objSheet = objSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, null, objSheets, oIndex1, ci);

                int iRow = 1;
                int iCol = 1;
                if (grdEx.RowCount <= 0)
                    throw new System.Exception("No record is selected!");

                #region Write headers
                // Each visible column set with a caption takes the next sheet column in row 1.
                foreach (GridEXColumnSet columnSet in grdEx.RootTable.ColumnSets)
                {
                    if (!(columnSet.Visible && columnSet.Caption.Length > 0))
                        continue;
                    else
                    {
                        Cell(iRow, iCol, columnSet.Caption, objSheet);
                        iCol++;
                    }
                }
                #endregion

                iRow = 2;
                // Range with two corners, A2 and A6, spans five cells. Those cells are merged and
                // the value 4 is written into them. The next three blocks, A7:A11, A12:A16 and
                // A17:A21, receive 3, 2 and 1. These blocks are fixed and do not depend on how
                // many rows the grid has.
                object oRange = objSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, objSheet, new Object[] { "A2", "A6" }, ci);
                oRange.GetType().InvokeMember("MergeCells", BindingFlags.SetProperty, null, oRange, new object[] { true }, ci);
                oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, new object[] { 4 }, ci);

                oRange = objSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, objSheet, new Object[] { "A7", "A11" }, ci);
                oRange.GetType().InvokeMember("MergeCells", BindingFlags.SetProperty, null, oRange, new object[] { true }, ci);
                oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, new object[] { 3 }, ci);

                oRange = objSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, objSheet, new Object[] { "A12", "A16" }, ci);
                oRange.GetType().InvokeMember("MergeCells", BindingFlags.SetProperty, null, oRange, new object[] { true }, ci);
                oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, new object[] { 2 }, ci);

                oRange = objSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, objSheet, new Object[] { "A17", "A21" }, ci);
                oRange.GetType().InvokeMember("MergeCells", BindingFlags.SetProperty, null, oRange, new object[] { true }, ci);
                oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, new object[] { 1 }, ci);

                GridEXRow[] rows = grdEx.GetRows();
                for (int j = 0; j < rows.Length; ++j)
                {
                    GridEXRow row = rows[j];

                    // The cast requires each row's DataRow to be a DataRowView. Any other bound
                    // object makes it throw, and the catch at the end rewraps the error.
                    DataRowView dr = (DataRowView)row.DataRow;

                    iCol = 1;
                    foreach (GridEXCell cell in row.Cells)
                    {
                        object value = string.Empty;
                        // There is no image-column test here. A Bitmap value reaches Cell as the
                        // text System.Drawing.Bitmap, which Cell skips while the column counter
                        // still advances, leaving a blank cell.
                        if (!(cell.Column.Visible && cell.Column.Caption.Length > 0))
                            continue;
                        {
                            if (cell.Column.ValueList != null)
                            {
                                if (cell.Column.ValueList[cell.Value] != null)
                                    Cell(iRow, iCol, cell.Column.ValueList[cell.Value].Text.ToString(), objSheet);
                                else
                                {
                                    if (cell.Value == null)
                                        Cell(iRow, iCol, "", objSheet);
                                    else
                                        Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet);
                                }
                                iCol = iCol + 1;
                            }
                            else
                            {
                                // Only cells without a value list go through the color map;
                                // value-list cells always use the uncolored overload.
                                if (cell.Value == null)
                                    Cell(iRow, iCol, "", objSheet);
                                else
                                    Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet, colorList);
                                iCol = iCol + 1;
                            }
                        }
                    }
                    iRow = iRow + 1;
                }

                object[] Parms = new Object[1];
                Parms[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, Parms, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, Parms, ci);
                Parms = new Object[1];
                Parms[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, Parms, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, Parms, ci);
            }
            catch (System.Exception ex)
            {
                throw new System.Exception(ex.ToString() + cellname);
            }
        }

        /// <summary>
        /// Same as the single-argument grid export, except that cells without a value list are
        /// written through the colored Cell overload. A cell whose text is a key of colorList is
        /// painted in that key's color and shows no text.
        /// </summary>
        public void ExportToExcel(GridEX grdEx, Dictionary<string, System.Drawing.Color> colorList)
        {
            object objBook;
            object objBooks;
            object objSheets;
            object objSheet;

            string cellname = "";
            CultureInfo ci = new CultureInfo("en-US");

            try
            {
                objBooks = objApp.GetType().InvokeMember("Workbooks", BindingFlags.GetProperty, null, objApp, null, ci);
                objBook = objBooks.GetType().InvokeMember("Add", BindingFlags.InvokeMethod, null, objBooks, null, ci);
                objSheets = objBook.GetType().InvokeMember("Worksheets", BindingFlags.GetProperty, null, objBook, null, ci);
                object[] oIndex1 = new object[1];
                oIndex1[0] = 1;
                objSheet = objSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, null, objSheets, oIndex1, ci);

                int iRow = 1;
                int iCol = 1;
                if (grdEx.RowCount <= 0)
                    throw new System.Exception("No record is selected!");

                #region Write headers
                foreach (GridEXColumn column in grdEx.RootTable.Columns)
                {
                    if (!(column.Visible && column.Caption.Length > 0 && column.ColumnType != ColumnType.Image))
                        continue;
                    else
                    {
                        Cell(iRow, iCol, column.Caption, objSheet);
                        iCol++;
                    }
                }
                #endregion

                iRow = 2;
                // Rows come from GetRows and are written from sheet row 2 downward in array order.
                GridEXRow[] rows = grdEx.GetRows();
                for (int j = 0; j < rows.Length; ++j)
                {
                    GridEXRow row = rows[j];

                    GridEXRow gridExRow = row;

                    iCol = 1;
                    foreach (GridEXCell cell in row.Cells)
                    {
                        object value = string.Empty;
                        if (!(cell.Column.Visible && cell.Column.Caption.Length > 0 && cell.Column.ColumnType != ColumnType.Image))
                            continue;
                        {
                            if (cell.Column.ValueList != null)
                            {
                                if (cell.Column.ValueList[cell.Value] != null)
                                    Cell(iRow, iCol, cell.Column.ValueList[cell.Value].Text.ToString(), objSheet);
                                else
                                {
                                    if (cell.Value == null)
                                        Cell(iRow, iCol, "", objSheet);
                                    else
                                        Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet);
                                }
                                iCol = iCol + 1;
                            }
                            else
                            {
                                if (cell.Value == null)
                                    Cell(iRow, iCol, "", objSheet);
                                else
                                    Cell(iRow, iCol, cell.Value.ToString().Replace("\r", ""), objSheet, colorList);
                                iCol = iCol + 1;
                            }
                        }
                    }
                    iRow = iRow + 1;
                }

                iRow = 1;
                iCol = 1;
                #region Autofit columns
                // Autofits as many sheet columns as there are visible, captioned root columns,
                // with image columns counted.
                foreach (GridEXColumn column in grdEx.RootTable.Columns)
                {
                    if (!(column.Visible && column.Caption.Length > 0))
                        continue;
                    else
                    {
                        AutofitCell(iRow, iCol, objSheet);
                        iCol++;
                    }
                }
                #endregion

                object[] Parms = new Object[1];
                Parms[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, Parms, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, Parms, ci);
            }
            catch (System.Exception ex)
            {
                throw new System.Exception(ex.ToString() + cellname);
            }
        }

        /// <summary>
        /// Builds the whole table as HTML markup in memory and writes it with a single WriteLine.
        /// The file holds an HTML table rather than a workbook, although Excel can open such files.
        /// Returns the full path of the written file.
        /// </summary>
        public string convertToExcelFile(DataTable oDataTable, string directoryPath, string fileName)
        {
            string fullFileName = "";

            // For example, C:\out with a.xls gives C:\out\a.xls, and C:\out\ with a.xls gives the
            // same path without a doubled backslash.
            if (directoryPath.EndsWith(@"\"))
                fullFileName = directoryPath + fileName;
            else
                fullFileName = directoryPath + @"\" + fileName;

            // CreateText overwrites any existing file at this path.
            StreamWriter oStreamWriter = System.IO.File.CreateText(fullFileName);
            StringBuilder stringBuilder = new StringBuilder();
            int border = 0;

            if (_ShowExcelTableBorder)
            {
                border = 1;
            }

            string bStart = "";
            string bEnd = "";

            if (_ExcelHeaderBold)
            {
                bStart = "<B>";
                bEnd = "</B>";
            }

            stringBuilder.Append("<Table border=" + border.ToString() + ">");
            stringBuilder.Append("<TR>");
            // The header row uses each DataColumn's ColumnName, since a DataTable carries no
            // display captions here.
            foreach (DataColumn oCol in oDataTable.Columns)
            {
                stringBuilder.Append("<TD>" + bStart + oCol.ColumnName + bEnd + "</TD>");
            }
            stringBuilder.Append("</TR>");

            foreach (DataRow oDataRow in oDataTable.Rows)
            {
                stringBuilder.Append("<TR>");
                foreach (DataColumn oDataColumn in oDataTable.Columns)
                {
                    // Only values boxed as long (Int64) are right-aligned; int, decimal and double
                    // values keep the default alignment. A DBNull field concatenates as an empty
                    // string, so it produces an empty cell.
                    if (oDataRow[oDataColumn.ColumnName] is long)
                    {
                        stringBuilder.Append("<TD align=right>" + oDataRow[oDataColumn.ColumnName] + "</TD>");
                    }
                    else
                    {
                        stringBuilder.Append("<TD>" + oDataRow[oDataColumn.ColumnName] + "</TD>");
                    }
                }
                stringBuilder.Append("</TR>");
            }
            stringBuilder.Append("</Table>");
            oStreamWriter.WriteLine(stringBuilder.ToString());
            oStreamWriter.Close();

            return fullFileName;
        }

        /// <summary>
        /// Writes a DataTable into a new workbook of the shared Excel instance, one sheet cell per
        /// field, starting at A2. Row 1 is left empty because no column names are written, but the
        /// autofit pass below still addresses row 1 to resize each column. Each field is passed as
        /// its ToString text, so DBNull becomes an empty cell.
        /// </summary>
        private void ExcelLoadData(System.Data.DataTable dTable, Dictionary<string, System.Drawing.Color> colorList)
        {
            try
            {
                object objBook;
                object objBooks;
                object objSheets;

                object objSheet;
                object[] oIndex;
                CultureInfo ci = new CultureInfo("en-US");

                objBooks = objApp.GetType().InvokeMember("Workbooks", BindingFlags.GetProperty, null, objApp, null, ci);
                objBook = objBooks.GetType().InvokeMember("Add", BindingFlags.InvokeMethod, null, objBooks, null, ci);
                objSheets = objBook.GetType().InvokeMember("Worksheets", BindingFlags.GetProperty, null, objBook, null, ci);
                oIndex = new object[1];
                oIndex[0] = 1;
                objSheet = objSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, null, objSheets, oIndex, ci);
                int iRow = 2;
                int iCol = 1;

                foreach (DataRow row in dTable.Rows)
                {
                    iCol = 1;
                    for (int i = 0; i < dTable.Columns.Count; i++)
                    {
                        // colorList picks the overload for each cell: null uses the plain Cell,
                        // and any dictionary uses the colored one. row[iCol - 1] reads the same
                        // field as row[i], because iCol starts at 1 and rises together with i.
                        if (colorList == null)
                            Cell(iRow, iCol, row[iCol - 1].ToString(), objSheet);
                        else
                            Cell(iRow, iCol, row[iCol - 1].ToString(), objSheet, colorList);
                        iCol++;
                    }
                    iRow++;
                }

                iRow = 1;
                iCol = 1;

                // One autofit per DataColumn, so columns A onward are resized to match the written
                // fields.
                foreach (DataColumn column in dTable.Columns)
                {
                    AutofitCell(iRow, iCol, objSheet);
                    iCol++;
                }

                // oIndex is reused as the one-element array holding true for both the Visible and
                // the UserControl setters.
                oIndex = new object[1];
                oIndex[0] = true;
                objApp.GetType().InvokeMember("Visible", BindingFlags.SetProperty, null, objApp, oIndex, ci);
                objApp.GetType().InvokeMember("UserControl", BindingFlags.SetProperty, null, objApp, oIndex, ci);
            }
            catch (System.Exception ex)
            {
                // Rewraps any failure as a plain Exception carrying the original's full text,
                // stack trace included.
                throw new System.Exception(ex.ToString());
            }
        }

        /// <summary>
        /// Writes one value into the cell at Row, Col of oSheet. It sets a number format chosen
        /// from the value's runtime type, then either paints the cell or writes the value. Value
        /// must not be null, because its type is read first, which is why callers pass an empty
        /// string for null cells.
        /// </summary>
        private void Cell(int Row, int Col, Object Value, Object oSheet, Dictionary<string, System.Drawing.Color> colorList)
        {
            #region Set Excel Cell Fields

            Object oRange;
            Object[] Parms;

            #region Set Cell name
            CultureInfo ci = new CultureInfo("en-US");
            int iCol = Col;
            String RangeName = "";
            int iAlpha = 0;

            // Converts a 1-based column number into sheet letters using the 26-entry letter table.
            // The division is integer division. For example,
            // column 28 gives (27)/26 = 1, so the first letter is "A" and the second is 28 - 26 =
            // 2, which is "B", giving "AB". Column 52 gives 51/26 = 1 and 52 - 26 = 26, which is
            // "AZ". The table only holds keys 1 to 26, so the highest column that resolves is 702
            // ("ZZ"). Any higher column finds no entry, and calling ToString on the missing entry
            // throws.
            if (iCol > 26)
            {
                int iBeta = (iCol - 1) / 26;
                iAlpha = iCol - iBeta * 26;
                RangeName = RangeName + mHTable[iBeta].ToString();
                RangeName = RangeName + mHTable[iAlpha].ToString();
            }
            else
            {
                RangeName = RangeName + mHTable[iCol].ToString();
            }

            // Missing as the second Range argument makes the range the single cell named by the
            // first argument, for example AB3.
            Parms = new Object[2] { RangeName + Row.ToString(), System.Reflection.Missing.Value };

            #endregion

            oRange = oSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, oSheet, Parms, ci);

            // Int16, Int32, Int64 and Decimal values all get a fixed two-decimal format here,
            // whereas the plain overload chooses between 0 and 0.00.
            if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int16 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int32 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int64 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Decimal)
            {
                Parms = new System.Object[1] { "0.00" };
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Double)
            {
                Parms = new System.Object[1] { "0.00" };
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.DateTime)
            {
                // Dates use the short date pattern captured at construction.
                Parms = new System.Object[1] { mDateFormat };
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (Value.ToString() == "System.Drawing.Bitmap")
            {
                // A Bitmap, or a string equal to its default type-name text, leaves the cell
                // untouched: no format, color or value is set.
                return;
            }
            else
            {
                // The @ format marks the cell as text, so Excel keeps the string as written
                // instead of converting it, for example 007 to 7.
                Parms = new System.Object[1] { "@" };

                // Carriage returns are removed so CRLF breaks become single line feeds, and the
                // color lookup below uses this stripped text.
                Value = Value.ToString().Replace("\r", "");
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }

            object oInterior = oRange.GetType().InvokeMember("Interior", BindingFlags.GetProperty, null, oRange, null, ci);

            // The lookup matches the value's text against the dictionary keys using the
            // dictionary's own comparer.
            if (colorList.ContainsKey(Value.ToString()))
            {
                // ColorTranslator.ToWin32 packs the color as red + green × 256 + blue × 65536, the
                // integer form that Interior.Color takes. For example, pure red gives 255.
                oInterior.GetType().InvokeMember("Color", BindingFlags.SetProperty, null, oInterior, new object[] { ColorTranslator.ToWin32(colorList[Value.ToString()]) }, ci);
            }
            else
            {
                // The value is written only when no color matched, so a painted cell stays empty.
                Parms = new Object[1] { Value };
                oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            #endregion
        }

        /// <summary>
        /// Uses the same addressing as the colored overload and always writes the value. Value must
        /// not be null.
        /// </summary>
        private void Cell(int Row, int Col, Object Value, Object oSheet)
        {
            #region Set Excel Cell Fields
            Object oRange;
            Object[] Parms;

            #region Set Cell name
            CultureInfo ci = new CultureInfo("en-US");
            int iCol = Col;
            String RangeName = "";
            int iAlpha = 0;

            // For column 27, (27 − 1) / 26 = 1 and 27 − 26 = 1, so the address starts with AA. At
            // most two letters are ever produced.
            if (iCol > 26)
            {
                int iBeta = (iCol - 1) / 26;
                iAlpha = iCol - iBeta * 26;
                RangeName = RangeName + mHTable[iBeta].ToString();
                RangeName = RangeName + mHTable[iAlpha].ToString();
            }
            else
            {
                RangeName = RangeName + mHTable[iCol].ToString();
            }

            Parms = new Object[2] { RangeName + Row.ToString(), System.Reflection.Missing.Value };

            #endregion

            oRange = oSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, oSheet, Parms, ci);

            if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int16 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int32 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Int64 ||
                System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Decimal)
            {
                Parms = new System.Object[1];
                // A decimal whose text has a dot after its first character gets two decimals, and
                // any other value gets 0. For example, 12.5m printing as 12.5 gives 0.00, while 42
                // gives 0.
                if (Value.ToString().IndexOf(".") > 0)
                    Parms[0] = "0.00";
                else
                    Parms[0] = "0";
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.Double)
            {
                // Doubles always get two decimals, whether or not they have a fractional part.
                Parms = new System.Object[1] { "0.00" };
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (System.Type.GetTypeCode(Value.GetType()) == System.TypeCode.DateTime)
            {
                Parms = new System.Object[1] { mDateFormat };
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }
            else if (Value.ToString() == "System.Drawing.Bitmap")
            {
                return;
            }
            else
            {
                Parms = new System.Object[1] { "@" };

                Value = Value.ToString().Replace("\r", "");
                oRange.GetType().InvokeMember("NumberFormat", BindingFlags.SetProperty, null, oRange, Parms, ci);
            }

            // Unlike the colored overload, this one writes every value that was not skipped as a
            // bitmap.
            Parms = new Object[1] { Value };
            oRange.GetType().InvokeMember("Value", BindingFlags.SetProperty, null, oRange, Parms, ci);
            #endregion
        }

        /// <summary>
        /// Resizes the whole sheet column that contains the cell at Row, Col to fit its contents.
        /// The row only selects a cell inside that column, and every caller passes 1. As in Cell,
        /// column numbers above 702 fail on the letter lookup.
        /// </summary>
        private void AutofitCell(int Row, int Col, Object oSheet)
        {
            CultureInfo ci = new CultureInfo("en-US");

            int iCol = Col;
            String RangeName = "";
            int iAlpha = 0;

            if (iCol > 26)
            {
                int iBeta = (iCol - 1) / 26;
                iAlpha = iCol - iBeta * 26;
                RangeName = RangeName + mHTable[iBeta].ToString();
                RangeName = RangeName + mHTable[iAlpha].ToString();
            }
            else
            {
                RangeName = RangeName + mHTable[iCol].ToString();
            }

            Object[] Parms = new Object[2] { RangeName + Row.ToString(), System.Reflection.Missing.Value };
            Object oRange = oSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, null, oSheet, Parms, ci);
            // EntireColumn widens the one-cell range to its full column, so AutoFit measures every
            // row written in that column.
            object oCol = oRange.GetType().InvokeMember("EntireColumn", BindingFlags.GetProperty, null, oRange, null, ci);
            oCol.GetType().InvokeMember("AutoFit", BindingFlags.InvokeMethod, null, oCol, null, ci);
        }
    }
}

// Stand-in for Excel.Application, the spreadsheet program that Dorlaria.Common.Util's ExcelExporter
// drives through late-bound InvokeMember calls; Interaction.CreateObject finds it by its ProgId in a
// dll beside the program. Only the members ExcelExporter reaches. It keeps the cells it is given and,
// when the export ends (Visible or UserControl set), writes each changed workbook to a .csv file
// and prints that file's path.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;

namespace Excel.StandIn
{
    [ProgId("Excel.Application")]
    public class Application
    {
        public Workbooks Workbooks { get; } = new Workbooks();

        // Showing the program or handing it to the user ends an export.
        public bool Visible
        {
            set { Workbooks.WriteChanged(); }
        }

        public bool UserControl
        {
            set { Workbooks.WriteChanged(); }
        }
    }

    public class Workbooks
    {
        private static int sBooksMade;
        private readonly List<Workbook> mBooks = new List<Workbook>();

        public Workbook Add()
        {
            var book = new Workbook("Book" + System.Threading.Interlocked.Increment(ref sBooksMade));
            mBooks.Add(book);
            return book;
        }

        internal void WriteChanged()
        {
            foreach (Workbook book in mBooks)
                if (book.Worksheets.Changed)
                    Console.WriteLine(book.Write());
        }
    }

    public class Workbook
    {
        private readonly string mName;

        internal Workbook(string name) { mName = name; }

        // A new workbook holds one sheet.
        public Sheets Worksheets { get; } = new Sheets();

        // Writes the first sheet as CSV into the temp folder and returns the file's path.
        internal string Write()
        {
            string path = Path.Combine(Path.GetTempPath(),
                mName + "-" + System.Diagnostics.Process.GetCurrentProcess().Id + ".csv");
            File.WriteAllText(path, Worksheets[1].ToCsv(), Encoding.UTF8);
            Worksheets.Changed = false;
            return path;
        }
    }

    public class Sheets
    {
        private readonly Worksheet[] mSheets = { new Worksheet() };

        internal bool Changed
        {
            get { return mSheets[0].Changed; }
            set { mSheets[0].Changed = value; }
        }

        // Sheets are numbered from 1.
        public Worksheet this[int index]
        {
            get { return mSheets[index - 1]; }
        }
    }

    internal class CellData
    {
        public object Value;
        public string NumberFormat;
        public int? Color;
    }

    public class Worksheet
    {
        internal const int MaxRow = 1048576;
        internal readonly Dictionary<(int Row, int Col), CellData> Cells = new Dictionary<(int, int), CellData>();
        internal readonly List<Range> Merged = new List<Range>();
        internal bool Changed;

        // Range("B3") or Range("A2", "A6"); a second argument passed as Missing takes the default.
        [IndexerName("Range")]
        public Range this[object cell1, object cell2 = null]
        {
            get
            {
                var first = Address(cell1);
                var last = cell2 == null || cell2 is Missing ? first : Address(cell2);
                return new Range(this, first.Row, first.Col, last.Row, last.Col);
            }
        }

        // "AB12" gives row 12, column 28.
        private static (int Row, int Col) Address(object cell)
        {
            string text = Convert.ToString(cell, CultureInfo.InvariantCulture).ToUpperInvariant();
            int i = 0, col = 0;
            while (i < text.Length && text[i] >= 'A' && text[i] <= 'Z')
                col = col * 26 + (text[i++] - 'A' + 1);
            int row;
            if (col == 0 || !int.TryParse(text.Substring(i), NumberStyles.None, CultureInfo.InvariantCulture, out row) || row < 1)
                throw new ArgumentException("Not a cell address: " + text);
            return (row, col);
        }

        internal CellData At(int row, int col)
        {
            CellData cell;
            if (!Cells.TryGetValue((row, col), out cell))
                Cells[(row, col)] = cell = new CellData();
            return cell;
        }

        internal string ToCsv()
        {
            int rows = 0, cols = 0;
            foreach (var kv in Cells)
            {
                if (kv.Value.Value == null) continue;
                rows = Math.Max(rows, kv.Key.Row);
                cols = Math.Max(cols, kv.Key.Col);
            }
            var sb = new StringBuilder();
            for (int r = 1; r <= rows; r++)
            {
                for (int c = 1; c <= cols; c++)
                {
                    if (c > 1) sb.Append(',');
                    CellData cell;
                    if (Cells.TryGetValue((r, c), out cell))
                        sb.Append(Quote(Shown(cell)));
                }
                sb.Append("\r\n");
            }
            return sb.ToString();
        }

        // The text a cell shows: numbers and dates through their number format, text as it is.
        private static string Shown(CellData cell)
        {
            var formattable = cell.Value as IFormattable;
            if (formattable == null || cell.Value is string || cell.NumberFormat == null || cell.NumberFormat == "@")
                return Convert.ToString(cell.Value, CultureInfo.InvariantCulture) ?? "";
            return formattable.ToString(cell.NumberFormat, CultureInfo.InvariantCulture);
        }

        private static string Quote(string text)
        {
            if (text.IndexOfAny(new[] { ',', '"', '\r', '\n' }) < 0) return text;
            return "\"" + text.Replace("\"", "\"\"") + "\"";
        }
    }

    public class Range
    {
        private readonly Worksheet mSheet;
        private readonly int mRow1, mCol1, mRow2, mCol2;

        internal Range(Worksheet sheet, int row1, int col1, int row2, int col2)
        {
            mSheet = sheet;
            mRow1 = Math.Min(row1, row2); mRow2 = Math.Max(row1, row2);
            mCol1 = Math.Min(col1, col2); mCol2 = Math.Max(col1, col2);
        }

        private IEnumerable<CellData> Each()
        {
            for (int r = mRow1; r <= mRow2; r++)
                for (int c = mCol1; c <= mCol2; c++)
                    yield return mSheet.At(r, c);
        }

        private bool SameArea(Range other)
        {
            return other.mRow1 == mRow1 && other.mCol1 == mCol1 && other.mRow2 == mRow2 && other.mCol2 == mCol2;
        }

        // A text starting with an apostrophe is stored as text without it. A merged range keeps
        // its value in its top-left cell.
        public object Value
        {
            set
            {
                var text = value as string;
                if (text != null && text.StartsWith("'"))
                    value = text.Substring(1);
                if (mSheet.Merged.Exists(SameArea))
                    mSheet.At(mRow1, mCol1).Value = value;
                else
                    foreach (CellData cell in Each()) cell.Value = value;
                mSheet.Changed = true;
            }
        }

        public string NumberFormat
        {
            set { foreach (CellData cell in Each()) cell.NumberFormat = value; }
        }

        // Merging keeps only the top-left value.
        public bool MergeCells
        {
            set
            {
                mSheet.Merged.RemoveAll(SameArea);
                if (!value) return;
                CellData topLeft = mSheet.At(mRow1, mCol1);
                foreach (CellData cell in Each())
                    if (cell != topLeft) cell.Value = null;
                mSheet.Merged.Add(this);
                mSheet.Changed = true;
            }
        }

        public Interior Interior
        {
            get { return new Interior(this); }
        }

        public Range EntireColumn
        {
            get { return new Range(mSheet, 1, mCol1, Worksheet.MaxRow, mCol2); }
        }

        // A .csv file has no column widths, so there is nothing to fit.
        public void AutoFit() { }

        internal void SetColor(int color)
        {
            foreach (CellData cell in Each()) cell.Color = color;
            mSheet.Changed = true;
        }
    }

    public class Interior
    {
        private readonly Range mRange;

        internal Interior(Range range) { mRange = range; }

        // A BGR colour number, as ColorTranslator.ToWin32 gives.
        public int Color
        {
            set { mRange.SetColor(value); }
        }
    }
}

// Stand-in for Excel.Application, the spreadsheet program that Dorlaria.Common.Util's ExcelExporter
// drives through late-bound InvokeMember calls; Interaction.CreateObject finds it by its ProgId in a
// dll beside the program. Only the members ExcelExporter reaches. It keeps the cell values it is
// given and, when the export ends (Visible or UserControl set), writes each workbook not yet written
// to a .csv file and prints that file's path. A .csv file holds no formats, colours or widths.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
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
            set { Workbooks.WriteNew(); }
        }

        public bool UserControl
        {
            set { Workbooks.WriteNew(); }
        }
    }

    public class Workbooks
    {
        private static int sBooksMade;
        private readonly List<Workbook> mUnwritten = new List<Workbook>();

        public Workbook Add()
        {
            var book = new Workbook("Book" + System.Threading.Interlocked.Increment(ref sBooksMade));
            mUnwritten.Add(book);
            return book;
        }

        internal void WriteNew()
        {
            foreach (Workbook book in mUnwritten)
                Console.WriteLine(book.Write());
            mUnwritten.Clear();
        }
    }

    public class Workbook
    {
        private readonly string mName;

        internal Workbook(string name) { mName = name; }

        public Sheets Worksheets { get; } = new Sheets();

        // Writes the sheet as CSV into the temp folder and returns the file's path.
        internal string Write()
        {
            string path = Path.Combine(Path.GetTempPath(),
                mName + "-" + System.Diagnostics.Process.GetCurrentProcess().Id + ".csv");
            File.WriteAllText(path, Worksheets[1].ToCsv(), Encoding.UTF8);
            return path;
        }
    }

    public class Sheets
    {
        private readonly Worksheet mSheet = new Worksheet();

        // A new workbook holds one sheet; sheets are numbered from 1.
        public Worksheet this[int index]
        {
            get { return index == 1 ? mSheet : throw new ArgumentOutOfRangeException(nameof(index)); }
        }
    }

    public class Worksheet
    {
        internal const int MaxRow = 1048576;
        internal readonly Dictionary<(int Row, int Col), object> Values = new Dictionary<(int, int), object>();

        // Range("A2", "A6"), or Range("B3", Missing): late binding passes Missing as the default.
        [IndexerName("Range")]
        public Range this[object cell1, object cell2 = null]
        {
            get
            {
                var first = Address(cell1);
                var last = cell2 == null ? first : Address(cell2);
                return new Range(this, first.Row, first.Col, last.Row, last.Col);
            }
        }

        // "AB12" gives row 12, column 28.
        private static (int Row, int Col) Address(object cell)
        {
            string text = (string)cell;
            int i = 0, col = 0;
            while (i < text.Length && char.IsLetter(text[i]))
                col = col * 26 + (text[i++] - 'A' + 1);
            return (int.Parse(text.Substring(i), NumberStyles.None, CultureInfo.InvariantCulture), col);
        }

        internal string ToCsv()
        {
            int rows = 0, cols = 0;
            foreach (var cell in Values.Keys)
            {
                rows = Math.Max(rows, cell.Row);
                cols = Math.Max(cols, cell.Col);
            }
            var sb = new StringBuilder();
            for (int r = 1; r <= rows; r++)
            {
                for (int c = 1; c <= cols; c++)
                {
                    if (c > 1) sb.Append(',');
                    object value;
                    if (Values.TryGetValue((r, c), out value))
                        sb.Append(Quote(Convert.ToString(value, CultureInfo.InvariantCulture)));
                }
                sb.Append("\r\n");
            }
            return sb.ToString();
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
            mRow1 = row1; mCol1 = col1; mRow2 = row2; mCol2 = col2;
        }

        // ExcelExporter gives a value to single cells and to merged ranges, and either keeps it in
        // its top-left cell. A text starting with an apostrophe is stored as text without it.
        public object Value
        {
            set
            {
                var text = value as string;
                mSheet.Values[(mRow1, mCol1)] = text != null && text.StartsWith("'") ? text.Substring(1) : value;
            }
        }

        // Merging keeps only the top-left value.
        public bool MergeCells
        {
            set
            {
                if (!value) return;
                for (int r = mRow1; r <= mRow2; r++)
                    for (int c = mCol1; c <= mCol2; c++)
                        if (r != mRow1 || c != mCol1) mSheet.Values.Remove((r, c));
            }
        }

        public string NumberFormat
        {
            set { }
        }

        public Interior Interior
        {
            get { return new Interior(); }
        }

        public Range EntireColumn
        {
            get { return new Range(mSheet, 1, mCol1, Worksheet.MaxRow, mCol2); }
        }

        public void AutoFit() { }
    }

    public class Interior
    {
        public int Color
        {
            set { }
        }
    }
}

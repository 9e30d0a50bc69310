// Validates an input, builds SQL criteria from it, and exports a small table through ExcelExporter.
using System;
using System.Data;
using System.IO;
using Dorlaria.Common.Util;

class Program
{
    static void Main(string[] args)
    {
        string qty = args.Length > 0 ? args[0] : "12.5";
        Console.WriteLine("isDecimal(\"{0}\", 5, 2): {1}", qty, Validate.isDecimal(qty, 5, 2));
        Console.WriteLine(SQLHelper.buildCriteria("QTY", SqlOperation.MoreThanEqual, decimal.Parse(qty)) + " AND " +
            SQLHelper.buildCriteria("CODE", SqlOperation.Equal, new[] { "A1", "B2" }));

        var table = new DataTable();
        table.Columns.Add("Code", typeof(string));
        table.Columns.Add("Qty", typeof(decimal));
        table.Rows.Add("A1", decimal.Parse(qty));
        table.Rows.Add("B2", 3m);
        var output = new StringWriter();
        TextWriter console = Console.Out;
        Console.SetOut(output);
        new ExcelExporter().ExportToExcel(table);
        Console.SetOut(console);
        string file = output.ToString().Trim();
        Console.WriteLine("Exported to " + file + ":");
        Console.Write(File.ReadAllText(file));
    }
}

// Validates an input, builds SQL criteria from it, and exports a small table through ExcelExporter;
// the Excel stand-in prints the path of the .csv file it writes.
using System;
using System.Data;
using Dorlaria.Common.Util;

class Program
{
    static void Main(string[] args)
    {
        string qty = args.Length > 0 ? args[0] : "12.5";
        if (!Validate.isDecimal(qty, 5, 2))
        {
            Console.WriteLine(qty + " is not a quantity of up to 5 digits and 2 decimals");
            return;
        }
        Console.WriteLine(SQLHelper.buildCriteria("QTY", SqlOperation.MoreThanEqual, decimal.Parse(qty)));

        var table = new DataTable();
        table.Columns.Add("Code");
        table.Columns.Add("Qty", typeof(decimal));
        table.Rows.Add("A1", decimal.Parse(qty));
        new ExcelExporter().ExportToExcel(table);
    }
}

// Stands in for the Janus Windows Forms controls (not served by any registry): the GridEX exporter,
// which writes a grid's visible columns and rows as an Excel 2003 XML spreadsheet (SpreadsheetML)
// with System.Xml's XmlWriter.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using System.Xml;

namespace Janus.Windows.GridEX.Export
{
    public class GridEXExporter
    {
        private const string SpreadsheetNamespace = "urn:schemas-microsoft-com:office:spreadsheet";

        public GridEX GridEX { get; set; }

        /// <summary>Held only: the grid has no child tables.</summary>
        public bool IncludeChildTables { get; set; }

        /// <summary>Held only: the grid has no collapsed rows.</summary>
        public bool IncludeCollapsedRows { get; set; }

        public bool IncludeHeaders { get; set; }

        /// <summary>Writes the instruction that makes the file open in Excel.</summary>
        public bool IncludeExcelProcessingInstruction { get; set; }

        /// <summary>Writes one worksheet: a header row of the visible columns' captions, then one row per record.</summary>
        public void Export(Stream stream)
        {
            List<GridEXColumn> columns = new List<GridEXColumn>();
            foreach (GridEXColumn column in GridEX.RootTable.Columns)
            {
                if (column.Visible)
                    columns.Add(column);
            }

            XmlWriterSettings settings = new XmlWriterSettings();
            settings.Indent = true;
            settings.Encoding = new UTF8Encoding(false);
            settings.CloseOutput = false;
            using (XmlWriter writer = XmlWriter.Create(stream, settings))
            {
                writer.WriteStartDocument();
                if (IncludeExcelProcessingInstruction)
                    writer.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                writer.WriteStartElement("", "Workbook", SpreadsheetNamespace);
                writer.WriteAttributeString("xmlns", "ss", null, SpreadsheetNamespace);
                writer.WriteStartElement("", "Worksheet", SpreadsheetNamespace);
                writer.WriteAttributeString("ss", "Name", SpreadsheetNamespace, "Sheet1");
                writer.WriteStartElement("", "Table", SpreadsheetNamespace);

                if (IncludeHeaders)
                {
                    writer.WriteStartElement("", "Row", SpreadsheetNamespace);
                    foreach (GridEXColumn column in columns)
                        WriteCell(writer, column.Caption);
                    writer.WriteEndElement();
                }
                foreach (GridEXRow row in GridEX.GetRows())
                {
                    writer.WriteStartElement("", "Row", SpreadsheetNamespace);
                    foreach (GridEXColumn column in columns)
                        WriteCell(writer, row.Cells[column.Key].Value);
                    writer.WriteEndElement();
                }

                writer.WriteEndElement();
                writer.WriteEndElement();
                writer.WriteEndElement();
                writer.WriteEndDocument();
            }
        }

        /// <summary>Writes a number as a Number cell and anything else as a String cell.</summary>
        private static void WriteCell(XmlWriter writer, object value)
        {
            TypeCode type = Convert.GetTypeCode(value);
            bool number = type >= TypeCode.SByte && type <= TypeCode.Decimal;
            writer.WriteStartElement("", "Cell", SpreadsheetNamespace);
            writer.WriteStartElement("", "Data", SpreadsheetNamespace);
            writer.WriteAttributeString("ss", "Type", SpreadsheetNamespace, number ? "Number" : "String");
            writer.WriteString(Convert.ToString(value, CultureInfo.InvariantCulture));
            writer.WriteEndElement();
            writer.WriteEndElement();
        }
    }
}

// Stand-in for the CarlosAg.ExcelXmlWriter library (not served): the members that
// 001_CaltaVik/src/ExcelUtils.vb (DataTableToExcelWriter) calls. Workbook.Save writes a
// SpreadsheetML 2003 XML file (the XML format that Excel opens as a workbook).
using System.Collections.Generic;
using System.Text;
using System.Xml;

namespace CarlosAg.ExcelXmlWriter
{
    public sealed class Workbook
    {
        private const string NsSpreadsheet = "urn:schemas-microsoft-com:office:spreadsheet";

        public Workbook()
        {
            Worksheets = new WorksheetCollection();
            Styles = new WorksheetStyleCollection();
        }

        public WorksheetCollection Worksheets { get; private set; }
        public WorksheetStyleCollection Styles { get; private set; }

        public void Save(string filename)
        {
            var settings = new XmlWriterSettings { Indent = true, Encoding = new UTF8Encoding(false) };
            using (XmlWriter w = XmlWriter.Create(filename, settings))
            {
                w.WriteStartDocument();
                w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                w.WriteStartElement("Workbook", NsSpreadsheet);
                w.WriteAttributeString("xmlns", "o", null, "urn:schemas-microsoft-com:office:office");
                w.WriteAttributeString("xmlns", "x", null, "urn:schemas-microsoft-com:office:excel");
                w.WriteAttributeString("xmlns", "ss", null, NsSpreadsheet);

                w.WriteStartElement("Styles", NsSpreadsheet);
                foreach (WorksheetStyle style in Styles)
                {
                    w.WriteStartElement("Style", NsSpreadsheet);
                    w.WriteAttributeString("ID", NsSpreadsheet, style.ID);
                    // Of a style, only a bold font and a number format are written. The library's
                    // styles can also carry alignment, borders, interior and other font settings,
                    // which these stub classes lack.
                    if (style.Font.Bold)
                    {
                        w.WriteStartElement("Font", NsSpreadsheet);
                        w.WriteAttributeString("Bold", NsSpreadsheet, "1");
                        w.WriteEndElement();
                    }
                    if (!string.IsNullOrEmpty(style.NumberFormat))
                    {
                        w.WriteStartElement("NumberFormat", NsSpreadsheet);
                        w.WriteAttributeString("Format", NsSpreadsheet, style.NumberFormat);
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                }
                w.WriteEndElement();

                foreach (Worksheet sheet in Worksheets)
                {
                    w.WriteStartElement("Worksheet", NsSpreadsheet);
                    w.WriteAttributeString("Name", NsSpreadsheet, sheet.Name);
                    w.WriteStartElement("Table", NsSpreadsheet);
                    foreach (WorksheetRow row in sheet.Table.Rows)
                    {
                        w.WriteStartElement("Row", NsSpreadsheet);
                        foreach (WorksheetCell cell in row.Cells)
                        {
                            w.WriteStartElement("Cell", NsSpreadsheet);
                            if (!string.IsNullOrEmpty(cell.StyleID))
                                w.WriteAttributeString("StyleID", NsSpreadsheet, cell.StyleID);
                            w.WriteStartElement("Data", NsSpreadsheet);
                            // Every cell is written with Type String. The library's cell data also
                            // carries a data type such as Number or DateTime, but this stub has
                            // none to set, so numeric values reach Excel as text and a style's
                            // NumberFormat does not change how they show.
                            w.WriteAttributeString("Type", NsSpreadsheet, "String");
                            w.WriteString(cell.Data.Text ?? "");
                            w.WriteEndElement();
                            w.WriteEndElement();
                        }
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                w.WriteEndDocument();
            }
        }
    }

    public sealed class WorksheetCollection : List<Worksheet>
    {
        public Worksheet Add(string name)
        {
            var sheet = new Worksheet(name);
            Add(sheet);
            return sheet;
        }
    }

    public sealed class Worksheet
    {
        public Worksheet(string name)
        {
            Name = name;
            Table = new WorksheetTable();
        }

        public string Name { get; set; }
        public WorksheetTable Table { get; private set; }
    }

    public sealed class WorksheetTable
    {
        public WorksheetTable() { Rows = new WorksheetRowCollection(); }
        public WorksheetRowCollection Rows { get; private set; }
    }

    public sealed class WorksheetRowCollection : List<WorksheetRow>
    {
        public WorksheetRow Add()
        {
            var row = new WorksheetRow();
            Add(row);
            return row;
        }
    }

    public sealed class WorksheetRow
    {
        public WorksheetRow() { Cells = new WorksheetCellCollection(); }
        public WorksheetCellCollection Cells { get; private set; }
    }

    public sealed class WorksheetCellCollection : List<WorksheetCell> { }

    /// <summary>A cell given as text: it is written as a String cell with its style.</summary>
    public sealed class WorksheetCell
    {
        public WorksheetCell(string text, string styleID)
        {
            Data = new WorksheetCellData { Text = text };
            StyleID = styleID;
        }

        public WorksheetCellData Data { get; private set; }
        public string StyleID { get; set; }
    }

    public sealed class WorksheetCellData
    {
        public string Text { get; set; }
    }

    public sealed class WorksheetStyleCollection : List<WorksheetStyle> { }

    public sealed class WorksheetStyle
    {
        public WorksheetStyle(string id)
        {
            ID = id;
            Font = new WorksheetStyleFont();
        }

        public string ID { get; private set; }
        public string NumberFormat { get; set; }
        public WorksheetStyleFont Font { get; private set; }
    }

    public sealed class WorksheetStyleFont
    {
        public bool Bold { get; set; }
    }
}

// Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine, not served): a plain report
// renderer. ReportDocument keeps what the code gives it (report file, data source, parameters,
// sort fields, selection formula, print options) and renders a plain text listing of the data
// source: exports write that listing into the requested file, printing sends it to the printer.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : IDisposable
    {
        internal const string ListingMark = "Report listing:";
        internal const int LinesPerPage = 60;

        private object _dataSource;
        private string _loadedListing;
        private PrintOptions _printOptions;

        public ReportDocument()
        {
            Reset();
        }

        public string FileName { get; private set; }
        public string RecordSelectionFormula { get; set; }
        public bool IsLoaded { get { return FileName != null; } }

        /// <summary>The print options of the loaded report; before a report is loaded there are none.</summary>
        public PrintOptions PrintOptions
        {
            get
            {
                if (!IsLoaded) throw new InvalidOperationException("Load report failed: no report is loaded.");
                return _printOptions;
            }
        }
        public DataDefinition DataDefinition { get; private set; }
        public Database Database { get; private set; }

        /// <summary>Every parameter of the report and its subreports, with its current values.</summary>
        public ParameterFields ParameterFields
        {
            get
            {
                var fields = new ParameterFields();
                fields.AddRange(DataDefinition.ParameterFields.Select(p => p.Field));
                return fields;
            }
        }

        public void Load(string filename)
        {
            if (!File.Exists(filename)) throw new FileNotFoundException("Load report failed.", filename);
            Reset();
            FileName = filename;
            // A report that the stand-in exported as CrystalReport comes back with its listing.
            string text = File.ReadAllText(filename, Encoding.UTF8);
            _loadedListing = text.StartsWith(ListingMark, StringComparison.Ordinal) ? text : null;
        }

        public void SetDataSource(DataSet dataSet) { _dataSource = dataSet; }
        public void SetDataSource(DataTable dataTable) { _dataSource = dataTable; }

        /// <summary>Sets a parameter of the named subreport (or of the main report when it is empty).</summary>
        public void SetParameterValue(string name, object val, string subreport)
        {
            // A name the report does not have is added as a new parameter instead of failing;
            // Crystal Reports throws for a parameter name the report does not define.
            ParameterFieldDefinition field = DataDefinition.ParameterFields.Get(name, subreport ?? "");
            var values = new ParameterValues();
            values.Add(new ParameterDiscreteValue { Value = val });
            field.ApplyCurrentValues(values);
        }

        public void SetParameterValue(string name, object val)
        {
            SetParameterValue(name, val, "");
        }

        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            // The formatType argument is ignored, so every format gets the same UTF-8 text
            // listing; Crystal Reports writes a file in the requested format, such as PDF, Excel
            // or Word.
            File.WriteAllText(fileName, RenderListing(), Encoding.UTF8);
        }

        public Stream ExportToStream(ExportFormatType formatType)
        {
            // As with ExportToDisk, the format is ignored and the stream holds the UTF-8 text
            // listing, not a file in the requested format.
            return new MemoryStream(Encoding.UTF8.GetBytes(RenderListing()));
        }

        /// <summary>Prints the listing on PrintOptions' printer; page 0 to 0 prints every page.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            // Pages here are 60-line slices of the text listing rather than the report's designed
            // pages, so startPageN and endPageN count those slices.
            List<string[]> pages = RenderPages();
            int first = startPageN <= 0 ? 1 : startPageN;
            int last = endPageN <= 0 ? pages.Count : Math.Min(endPageN, pages.Count);
            if (first > last) return;

            using (var document = new PrintDocument())
            {
                document.DocumentName = Path.GetFileName(FileName ?? "report");
                if (!string.IsNullOrEmpty(PrintOptions.PrinterName))
                    document.PrinterSettings.PrinterName = PrintOptions.PrinterName;
                document.PrinterSettings.Copies = (short)Math.Max(1, nCopies);
                document.PrinterSettings.Collate = collated;
                foreach (PaperSource source in document.PrinterSettings.PaperSources)
                {
                    if (source.RawKind == (int)PrintOptions.PaperSource)
                    {
                        document.DefaultPageSettings.PaperSource = source;
                        break;
                    }
                }
                int current = first;
                using (var font = new Font(FontFamily.GenericMonospace, 9f))
                {
                    document.PrintPage += (s, e) =>
                    {
                        float y = e.MarginBounds.Top;
                        foreach (string line in pages[current - 1])
                        {
                            e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y);
                            y += font.GetHeight(e.Graphics);
                        }
                        current++;
                        e.HasMorePages = current <= last;
                    };
                    document.Print();
                }
            }
        }

        public void Close()
        {
            Reset();
        }

        public void Dispose()
        {
            Reset();
        }

        internal List<string[]> RenderPages()
        {
            string[] lines = RenderListing().Replace("\r\n", "\n").TrimEnd('\n').Split('\n');
            var pages = new List<string[]>();
            for (int i = 0; i < lines.Length; i += LinesPerPage)
                pages.Add(lines.Skip(i).Take(LinesPerPage).ToArray());
            return pages;
        }

        /// <summary>
        /// The report as text: its file, selection formula, parameters and margins, then each table
        /// of the data source with its columns and rows (in the order of the sort fields given).
        /// </summary>
        internal string RenderListing()
        {
            if (_dataSource == null && _loadedListing != null) return _loadedListing;

            var sb = new StringBuilder();
            sb.AppendLine(ListingMark + " " + Path.GetFileName(FileName ?? ""));
            // The selection formula is only written into the listing and filters no rows, unlike
            // Crystal Reports, which applies it to the records.
            if (!string.IsNullOrEmpty(RecordSelectionFormula))
                sb.AppendLine("Selection: " + RecordSelectionFormula);
            foreach (ParameterFieldDefinition p in DataDefinition.ParameterFields)
            {
                string values = string.Join("; ", p.Field.CurrentValues.OfType<ParameterDiscreteValue>().Select(v => Format(v.Value)).ToArray());
                sb.AppendLine("Parameter " + (p.ReportName.Length > 0 ? p.ReportName + "/" : "") + p.Name + ": " + values);
            }
            PageMargins m = _printOptions.PageMargins;
            sb.AppendLine(string.Format(CultureInfo.InvariantCulture, "Margins (twips): top {0}, bottom {1}, left {2}, right {3}", m.topMargin, m.bottomMargin, m.leftMargin, m.rightMargin));

            var tables = new List<DataTable>();
            if (_dataSource is DataSet) tables.AddRange(((DataSet)_dataSource).Tables.Cast<DataTable>());
            else if (_dataSource is DataTable) tables.Add((DataTable)_dataSource);
            foreach (DataTable table in tables)
            {
                var view = new DataView(table);
                string sort = string.Join(", ", DataDefinition.SortFields
                    .Where(f => f.Field != null && f.Field.TableName == table.TableName && table.Columns.Contains(f.Field.Name))
                    .Select(f => "[" + f.Field.Name + "]" + (f.SortDirection == SortDirection.AscendingOrder ? " ASC" : " DESC")).ToArray());
                if (sort.Length > 0) view.Sort = sort;

                sb.AppendLine();
                sb.AppendLine(string.Format(CultureInfo.InvariantCulture, "Table {0} ({1} rows)", table.TableName, view.Count));
                sb.AppendLine(string.Join("\t", table.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray()));
                foreach (DataRowView row in view)
                    sb.AppendLine(string.Join("\t", row.Row.ItemArray.Select(Format).ToArray()));
            }
            return sb.ToString();
        }

        private static string Format(object value)
        {
            if (value == null || value is DBNull) return "";
            if (value is byte[]) return "(" + ((byte[])value).Length + " bytes)";
            return Convert.ToString(value, CultureInfo.CurrentCulture).Replace("\t", " ").Replace("\r", " ").Replace("\n", " ");
        }

        private void Reset()
        {
            FileName = null;
            _dataSource = null;
            _loadedListing = null;
            RecordSelectionFormula = "";
            _printOptions = new PrintOptions();
            DataDefinition = new DataDefinition();
            Database = new Database();
        }
    }

    public class PrintOptions
    {
        private PageMargins _margins;

        public string PrinterName { get; set; }
        public PaperSourceKind PaperSource { get; set; }

        public PageMargins PageMargins { get { return _margins; } }

        public void ApplyPageMargins(PageMargins margins) { _margins = margins; }
    }

    public class DataDefinition
    {
        public DataDefinition()
        {
            ParameterFields = new ParameterFieldDefinitions();
            SortFields = new SortFields();
        }

        public ParameterFieldDefinitions ParameterFields { get; private set; }
        public SortFields SortFields { get; private set; }
    }

    /// <summary>The report's parameters; a name not met before is added on first use.</summary>
    public class ParameterFieldDefinitions : List<ParameterFieldDefinition>
    {
        public ParameterFieldDefinition this[string name]
        {
            get { return Get(name, ""); }
        }

        internal ParameterFieldDefinition Get(string name, string reportName)
        {
            ParameterFieldDefinition field = this.FirstOrDefault(p => p.Name == name && p.ReportName == reportName);
            if (field == null)
            {
                field = new ParameterFieldDefinition(name, reportName);
                Add(field);
            }
            return field;
        }
    }

    public class ParameterFieldDefinition
    {
        internal ParameterFieldDefinition(string name, string reportName)
        {
            Field = new ParameterField { Name = name, ReportName = reportName };
        }

        internal ParameterField Field { get; private set; }
        public string Name { get { return Field.Name; } }
        public string ReportName { get { return Field.ReportName; } }
        public ParameterValues CurrentValues { get { return Field.CurrentValues; } }

        public void ApplyCurrentValues(ParameterValues values)
        {
            var copy = new ParameterValues();
            copy.AddRange(values);
            Field.CurrentValues = copy;
        }
    }

    /// <summary>The report's sort fields; asking for position i creates the positions up to it.</summary>
    public class SortFields : List<SortField>
    {
        public new SortField this[int index]
        {
            get
            {
                while (Count <= index) Add(new SortField());
                return base[index];
            }
        }
    }

    public class SortField
    {
        public FieldDefinition Field { get; set; }
        public SortDirection SortDirection { get; set; }
    }

    public abstract class FieldDefinition
    {
        public string Name { get; internal set; }
        public string TableName { get; internal set; }
    }

    public class DatabaseFieldDefinition : FieldDefinition
    {
    }

    public class Database
    {
        public Database() { Tables = new Tables(); }
        public Tables Tables { get; private set; }
    }

    /// <summary>The report's tables by name; a name not met before is added on first use.</summary>
    public class Tables : List<Table>
    {
        public Table this[string name]
        {
            get
            {
                // A table name not yet present is created and added here, where Crystal Reports'
                // Tables indexer fails for a name the report lacks.
                Table table = this.FirstOrDefault(t => t.Name == name);
                if (table == null)
                {
                    table = new Table(name);
                    Add(table);
                }
                return table;
            }
        }
    }

    public class Table
    {
        internal Table(string name)
        {
            Name = name;
            Fields = new DatabaseFieldDefinitions(name);
        }

        public string Name { get; private set; }
        public DatabaseFieldDefinitions Fields { get; private set; }
    }

    public class DatabaseFieldDefinitions : List<DatabaseFieldDefinition>
    {
        private readonly string _tableName;
        internal DatabaseFieldDefinitions(string tableName) { _tableName = tableName; }

        public DatabaseFieldDefinition this[string name]
        {
            get
            {
                DatabaseFieldDefinition field = this.FirstOrDefault(f => f.Name == name);
                if (field == null)
                {
                    field = new DatabaseFieldDefinition { Name = name, TableName = _tableName };
                    Add(field);
                }
                return field;
            }
        }
    }
}

// Stand-in for Excel (the host program, reached by COM as "Excel.Application") and for the Office
// interop types that 001_CaltaVik/src/ExcelUtils.vb uses. Application carries the ProgId, so
// CreateObject("Excel.Application") finds it without COM. A workbook keeps the cells it is given
// and SaveAs writes them to the named file as an Excel 97-2003 (.xls) workbook through NPOI.
using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.InteropServices;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlFileFormat
    {
        xlWorkbookNormal = -4143
    }

    public enum XlSaveAsAccessMode
    {
        xlNoChange = 1
    }

    [ComVisible(true)]
    [ProgId("Excel.Application")]
    [Guid("00024500-0000-0000-C000-000000000046")]
    public class Application
    {
        public Application()
        {
            Workbooks = new Workbooks(this);
        }

        public bool Visible { get; set; }
        public bool DisplayAlerts { get; set; }
        public Workbooks Workbooks { get; private set; }

        /// <summary>Number of sheets a new workbook starts with.</summary>
        public int SheetsInNewWorkbook { get { return 3; } }

        /// <summary>Ends the program: open workbooks are closed without saving.</summary>
        public void Quit()
        {
            Workbooks.Clear();
        }
    }

    public class Workbooks
    {
        private readonly Application _application;
        private readonly List<Workbook> _items = new List<Workbook>();

        internal Workbooks(Application application) { _application = application; }

        public int Count { get { return _items.Count; } }

        /// <summary>Workbooks(1) is the first open workbook.</summary>
        public Workbook this[object index]
        {
            get { return _items[Convert.ToInt32(index) - 1]; }
        }

        public Workbook Add(object template = null)
        {
            var book = new Workbook(_application.SheetsInNewWorkbook);
            _items.Add(book);
            return book;
        }

        internal void Clear() { _items.Clear(); }
    }

    public class Workbook
    {
        internal Workbook(int sheetCount)
        {
            Sheets = new Sheets(this);
            for (int i = 1; i <= sheetCount; i++) Sheets.Items.Add(new Worksheet(this, "Sheet" + i));
        }

        public Sheets Sheets { get; private set; }
        public string FullName { get; private set; }

        /// <summary>Writes every sheet's cells to Filename as an Excel 97-2003 workbook.</summary>
        public void SaveAs(object Filename = null, object FileFormat = null, object Password = null, object WriteResPassword = null,
            object ReadOnlyRecommended = null, object CreateBackup = null, XlSaveAsAccessMode AccessMode = XlSaveAsAccessMode.xlNoChange,
            object ConflictResolution = null, object AddToMru = null, object TextCodepage = null, object TextVisualLayout = null,
            object Local = null)
        {
            string fileName = Filename as string;
            if (string.IsNullOrEmpty(fileName)) fileName = FullName;
            if (string.IsNullOrEmpty(fileName)) throw new ArgumentException("SaveAs needs a file name.", "Filename");

            var book = new HSSFWorkbook();
            ICellStyle dateStyle = book.CreateCellStyle();
            dateStyle.DataFormat = HSSFDataFormat.GetBuiltinFormat("m/d/yy");
            foreach (Worksheet ws in Sheets.Items)
            {
                ISheet sheet = book.CreateSheet(ws.Name);
                foreach (KeyValuePair<Tuple<int, int>, object> cell in ws.Values)
                {
                    IRow row = sheet.GetRow(cell.Key.Item1 - 1) ?? sheet.CreateRow(cell.Key.Item1 - 1);
                    ICell target = row.CreateCell(cell.Key.Item2 - 1);
                    object value = cell.Value;
                    if (value == null || value is DBNull) continue;
                    if (value is bool) target.SetCellValue((bool)value);
                    else if (value is DateTime) { target.SetCellValue((DateTime)value); target.CellStyle = dateStyle; }
                    else if (value is string || value is char) target.SetCellValue(value.ToString());
                    else if (value is IConvertible) target.SetCellValue(Convert.ToDouble(value));
                    else target.SetCellValue(value.ToString());
                }
                foreach (int column in ws.AutoFitColumns)
                {
                    try { sheet.AutoSizeColumn(column - 1); }
                    catch (Exception) { /* widths need font metrics; without them the column keeps its width */ }
                }
            }
            using (var stream = new FileStream(fileName, FileMode.Create, FileAccess.Write))
                book.Write(stream);
            FullName = fileName;
        }
    }

    public class Sheets
    {
        private readonly Workbook _workbook;
        internal readonly List<Worksheet> Items = new List<Worksheet>();

        internal Sheets(Workbook workbook) { _workbook = workbook; }

        public int Count { get { return Items.Count; } }

        /// <summary>Sheets(1) is the first sheet; a name finds the sheet of that name.</summary>
        public object this[object index]
        {
            get
            {
                string name = index as string;
                if (name != null) return Items.Find(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase));
                return Items[Convert.ToInt32(index) - 1];
            }
        }
    }

    public class Worksheet
    {
        private readonly Workbook _workbook;
        internal readonly SortedDictionary<Tuple<int, int>, object> Values = new SortedDictionary<Tuple<int, int>, object>();
        internal readonly SortedSet<int> AutoFitColumns = new SortedSet<int>();

        internal Worksheet(Workbook workbook, string name)
        {
            _workbook = workbook;
            Name = name;
        }

        public string Name { get; set; }

        /// <summary>Every cell of the sheet.</summary>
        public Range Cells { get { return new Range(this, 1, 1, 65536, 256); } }

        /// <summary>The range between two cell references such as "A1" and "H1".</summary>
        public Range Range(object Cell1, object Cell2 = null)
        {
            int r1, c1, r2, c2;
            ParseReference(Convert.ToString(Cell1), out r1, out c1);
            if (Cell2 == null) { r2 = r1; c2 = c1; }
            else ParseReference(Convert.ToString(Cell2), out r2, out c2);
            return new Range(this, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2));
        }

        /// <summary>Saves the workbook the sheet belongs to.</summary>
        public void SaveAs(object Filename = null, object FileFormat = null, object Password = null, object WriteResPassword = null,
            object ReadOnlyRecommended = null, object CreateBackup = null, object AddToMru = null, object TextCodepage = null,
            object TextVisualLayout = null, object Local = null)
        {
            _workbook.SaveAs(Filename, FileFormat);
        }

        /// <summary>"B12" gives row 12, column 2; a column alone ("H") gives row 1.</summary>
        private static void ParseReference(string reference, out int row, out int column)
        {
            reference = (reference ?? "").Replace("$", "").Trim().ToUpperInvariant();
            int i = 0;
            column = 0;
            while (i < reference.Length && reference[i] >= 'A' && reference[i] <= 'Z')
            {
                column = column * 26 + (reference[i] - 'A' + 1);
                i++;
            }
            row = i < reference.Length ? int.Parse(reference.Substring(i)) : 1;
            if (column == 0 || row <= 0) throw new ArgumentException("Not a cell reference: " + reference);
        }
    }

    public class Range
    {
        private readonly Worksheet _sheet;
        private readonly int _row1, _col1, _row2, _col2;

        internal Range(Worksheet sheet, int row1, int col1, int row2, int col2)
        {
            _sheet = sheet;
            _row1 = row1; _col1 = col1; _row2 = row2; _col2 = col2;
        }

        public Range Cells { get { return this; } }

        /// <summary>The whole columns that the range spans.</summary>
        public Range EntireColumn { get { return new Range(_sheet, 1, _col1, 65536, _col2); } }

        /// <summary>The cell at (RowIndex, ColumnIndex), counted from 1 at the range's top left; setting it writes the cell's value.</summary>
        public object this[object RowIndex, object ColumnIndex]
        {
            get
            {
                int row = _row1 + Convert.ToInt32(RowIndex) - 1, column = _col1 + Convert.ToInt32(ColumnIndex) - 1;
                return new Range(_sheet, row, column, row, column);
            }
            set
            {
                int row = _row1 + Convert.ToInt32(RowIndex) - 1, column = _col1 + Convert.ToInt32(ColumnIndex) - 1;
                var range = value as Range;
                _sheet.Values[Tuple.Create(row, column)] = range != null ? range.Value : value;
            }
        }

        /// <summary>The value of the range's top left cell.</summary>
        public object Value
        {
            get
            {
                object value;
                return _sheet.Values.TryGetValue(Tuple.Create(_row1, _col1), out value) ? value : null;
            }
        }

        /// <summary>Marks the range's columns to be fitted to their contents when the workbook is saved.</summary>
        public object AutoFit()
        {
            for (int c = _col1; c <= _col2; c++) _sheet.AutoFitColumns.Add(c);
            return true;
        }
    }
}

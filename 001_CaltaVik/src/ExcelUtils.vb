' Writes tabular data to spreadsheet files by three independent routes: driving a hidden Excel
' instance over COM to fill one sheet per table of a DataSet, building a binary workbook with NPOI
' from one DataTable, and writing an XML workbook from one DataTable with typed cell styles. Each
' class is used on its own and shares no state with the others. In every route, a caption or alias
' table can rename header cells, and in two of them it also decides which columns are written.
Imports Microsoft.Office.Interop
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports CarlosAg.ExcelXmlWriter

Public Class DataSetToExcelWriterCOM
    ''' <summary>
    ''' Each table in DS fills the sheet whose index matches its position in the DataSet, so the new
    ''' workbook must already hold at least as many sheets as DS has tables. The captions table must
    ''' not be Nothing, because WriteData indexes it by table name.
    ''' </summary>
    Public Sub ExportToExcel(ByVal DS As DataSet, ByVal strFileName As String, ByVal lastcolumn As String, ByVal writeheader As Boolean, ByVal captions As Hashtable, ByVal startrow As Integer)
        Dim ActiveWorkbook As Excel.Workbook
        Dim ActiveWorkbooks As Excel.Workbooks
        Dim ActiveApplication As Excel.Application
        Dim SheetRange As Excel.Range
        Dim ActiveWorksheet As Excel.Worksheet
        Dim tCount As Integer = 1

        Try

            Dim CLSID As New Guid("00024500-0000-0000-C000-000000000046")

            ActiveApplication = CreateObject("Excel.Application")
            ActiveApplication.Visible = False
            ' Alerts are turned off so the SaveAs calls overwrite an existing file without a
            ' prompt.
            ActiveApplication.DisplayAlerts = False

            ActiveWorkbook = ActiveApplication.Workbooks.Add()

            ' The file is created on disk before any data is written; each pass of the loop below
            ' saves it again.
            ActiveWorkbook.SaveAs(strFileName, Excel.XlFileFormat.xlWorkbookNormal, _
            System.Reflection.Missing.Value, System.Reflection.Missing.Value, False, _
            System.Reflection.Missing.Value, Excel.XlSaveAsAccessMode.xlNoChange, _
            System.Reflection.Missing.Value, System.Reflection.Missing.Value, _
            System.Reflection.Missing.Value, System.Reflection.Missing.Value, _
            System.Reflection.Missing.Value)

            ActiveWorkbooks = ActiveApplication.Workbooks

            Dim CurrentDataTable As DataTable

            For Each CurrentDataTable In DS.Tables

                'Initialize a worksheet
                ActiveWorksheet = CType(ActiveWorkbooks(1).Sheets(tCount), Excel.Worksheet)
                ' The sheet is renamed after its table before any data is written to it.
                ActiveWorksheet.Name = CurrentDataTable.TableName
                'Initialize the range in order to be able to add data to the worksheet
                SheetRange = ActiveWorksheet.Cells
                WriteData(CurrentDataTable, SheetRange.Cells, writeheader, captions, startrow)
                ' lastcolumn is a cell address such as "F1", so columns A through F are sized to
                ' their content.
                ActiveWorksheet.Range("A1", lastcolumn).EntireColumn.AutoFit()
                ' Saving after every table means the file on disk always holds every sheet filled
                ' so far.
                ActiveWorksheet.SaveAs(strFileName, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                tCount += 1
            Next
            Exit Sub

        Catch e As Exception
            Throw e
        Finally

            ' Excel is told to quit before its COM references are released, so the hidden instance
            ' does not outlive the export.
            ActiveApplication.Quit()

            'Release the allocated COM object
            If Marshal.IsComObject(ActiveApplication) Then
            Marshal.ReleaseComObject(SheetRange)
            Marshal.ReleaseComObject(ActiveWorksheet)
            Marshal.ReleaseComObject(ActiveWorkbook)
            Marshal.ReleaseComObject(ActiveWorkbooks)
            Marshal.ReleaseComObject(ActiveApplication)
            End If
            ActiveApplication = Nothing
            ActiveWorkbooks = Nothing
            ActiveWorkbook = Nothing
            ActiveWorksheet = Nothing
            SheetRange = Nothing
            ' Clearing the variables and then collecting lets the runtime wrappers for the COM
            ' objects be finalized right away, rather than at some later collection.
            GC.Collect() 'force instanteaus cleanijng up of memory
        End Try
    End Sub

    ''' <summary>
    ''' Writes one table into the cell range, starting below startrow. When the table has an entry
    ''' in captions, that entry maps column names to header text, and only the columns it contains
    ''' are written, both in the header and in the data.
    ''' </summary>
    Private Function WriteData(ByVal DT_DataTable As DataTable, _
    ByVal objCells As Excel.Range, _
    ByVal writeheader As Boolean, _
    ByVal captions As Hashtable, ByVal startrow As Integer) As String

        Dim iRow As Integer
        Dim iColumn As Integer
        Dim c As Hashtable
        Dim written As Integer

        'write the title row

        iRow = startRow
        ' captions is keyed by table name; a table with no entry gets Nothing here, and then every
        ' column is written under its own name.
        c = CType(captions(DT_DataTable.TableName), Hashtable)

        ' Excel cells are 1-based.
        If writeheader = True Then
            ' With startrow 0, the header goes on row 1 and the first data row on row 2; without a
            ' header, data starts on row 1.
            iRow += 1

            If c Is Nothing Then
                For iColumn = 0 To DT_DataTable.Columns.Count - 1
                    objCells(iRow, iColumn + 1) = DT_DataTable.Columns(iColumn).ToString
                Next
            Else
                written = 0
                For iColumn = 0 To DT_DataTable.Columns.Count - 1
                    If c.Contains(DT_DataTable.Columns(iColumn).ToString) Then
                        ' written counts the columns written so far, so kept columns are
                        ' packed to the left with no gaps.
                        objCells(iRow, written + 1) = c(DT_DataTable.Columns(iColumn).ToString)
                        written += 1
                    End If
                Next
            End If
        End If

        iRow += 1

        For iRowDataTable As Integer = 0 To DT_DataTable.Rows.Count - 1

            written = 0
            For iColumnDataTable As Integer = 0 To DT_DataTable.Columns.Count - 1
                ' Columns missing from the caption table are skipped here as well, so the data
                ' stays under the packed headers. For example, with columns A, B and C and
                ' captions for A and C, values land in sheet columns 1 and 2.
                If c IsNot Nothing AndAlso Not c.Contains(DT_DataTable.Columns(iColumnDataTable).ToString) Then Continue For

                'Write a row in Excel Worksheet. 

                objCells(iRowDataTable + iRow, written + 1) = DT_DataTable.Rows(iRowDataTable).Item(iColumnDataTable)

                written += 1
            Next
        Next
    End Function
End Class

Public Class ExcelExporter
    ''' <summary>
    ''' columnaliases must not be Nothing, because it is indexed for every column. The header goes
    ''' on row 0 and data row j goes on sheet row j + 1.
    ''' </summary>
    Public Sub ExportToExcel(ByVal dt As DataTable, ByVal sheetname As String, ByVal filename As String, ByVal columnaliases As Hashtable)
        Dim workbook As NPOI.HSSF.UserModel.HSSFWorkbook = New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet As NPOI.HSSF.UserModel.HSSFSheet = workbook.CreateSheet(sheetname)
        Dim row As NPOI.HSSF.UserModel.HSSFRow = sheet.CreateRow(0)
        For i As Integer = 0 To dt.Columns.Count - 1
            Dim cell As NPOI.HSSF.UserModel.HSSFCell = row.CreateCell(i)
            Dim colName As String = dt.Columns(i).ToString()
            ' The header uses the alias for each column, or its own name where it has none;
            ' every column is exported whether or not it has an alias.
            cell.SetCellValue(If(columnaliases(colName), colName))
        Next
        For j As Integer = 0 To dt.Rows.Count - 1
            Dim row1 As NPOI.HSSF.UserModel.HSSFRow = sheet.CreateRow(j + 1)
            For k As Integer = 0 To dt.Columns.Count - 1
                Dim cell As NPOI.HSSF.UserModel.HSSFCell = row1.CreateCell(k)
                Dim colName As String = dt.Columns(k).ToString()
                ' Every value is written as text through ToString, so numbers and dates become
                ' strings and a DBNull becomes an empty cell value.
                cell.SetCellValue(dt.Rows(j)(colName).ToString())
            Next
        Next
        ' FileMode.Create replaces any existing file with the same name.
        Dim f As System.IO.FileStream = New System.IO.FileStream(filename, IO.FileMode.Create)
        workbook.Write(f)
        f.Close()
    End Sub

End Class

Public Class DataTableToExcelWriter

    Private Const STYLE_ID_DECIMAL As String = "decimalstyle"
    Private Const STYLE_ID_INTEGER As String = "integerstyle"
    Private Const STYLE_ID_STRING As String = "stringstyle"
    Private Const STYLE_ID_HEADER As String = "headerstyle"
    Private Const FALSE_VALUE As String = "Nem"
    Private Const TRUE_VALUE As String = "Igen"

    ''' <summary>
    ''' The table and file name are set once in the constructor; the book and sheet are rebuilt on
    ''' each call to Write.
    ''' </summary>
    Private m_Table As DataTable
    Private m_FileName As String
    Private m_Book As Workbook
    Private m_Sheet As Worksheet
    Private m_ColumnAliases As Hashtable
    Private m_OnlyExportColumnsWithAlias As Boolean

    ''' <summary>
    ''' The property only exposes the Hashtable, and callers fill it with column name to header text
    ''' pairs before calling Write.
    ''' </summary>
    Public ReadOnly Property ColumnAliases() As Hashtable
        Get
            Return m_ColumnAliases
        End Get
    End Property

    Public Sub New(ByVal table As DataTable, ByVal fileName As String)
        Me.New(table, fileName, False)
    End Sub

    Public Sub New(ByVal table As DataTable, ByVal fileName As String, ByVal onlyExportColumnsWithAlias As Boolean)
        m_Table = table
        m_FileName = fileName
        m_ColumnAliases = New Hashtable()
        m_OnlyExportColumnsWithAlias = onlyExportColumnsWithAlias
    End Sub

    ''' <summary>
    ''' The styles must be added before any cells refer to their ids. The header row is written
    ''' before the data so it becomes the first sheet row.
    ''' </summary>
    Public Sub Write()
        m_Book = New Workbook()
        m_Sheet = m_Book.Worksheets.Add("Sample")

        CreateWorksheetStyles()
        WriteColumns()
        WriteRows()

        m_Book.Save(m_FileName)
    End Sub

    Private Sub CreateWorksheetStyles()
        Dim style As WorksheetStyle

        style = New WorksheetStyle(STYLE_ID_DECIMAL)
        ' Decimal cells get a number format with a grouping space and two digits after a comma.
        style.NumberFormat = "# ##0,00"
        m_Book.Styles.Add(style)

        style = New WorksheetStyle(STYLE_ID_INTEGER)
        style.NumberFormat = "0"
        m_Book.Styles.Add(style)

        style = New WorksheetStyle(STYLE_ID_STRING)
        m_Book.Styles.Add(style)

        style = New WorksheetStyle(STYLE_ID_HEADER)
        style.Font.Bold = True
        m_Book.Styles.Add(style)
    End Sub

    Private Sub WriteColumns()
        Dim destRow As WorksheetRow
        destRow = m_Sheet.Table.Rows.Add()

        For Each col As DataColumn In m_Table.Columns
            If IsColumnHaveAlias(col.ColumnName) Then
                Dim cell As WorksheetCell = New WorksheetCell(GetColumnName(col.ColumnName), STYLE_ID_HEADER)
                destRow.Cells.Add(cell)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The same filter is used by WriteColumns and WriteRow, so headers and data cells stay
    ''' aligned. It returns False only when the flag is set and the column has no alias; otherwise
    ''' every column is exported.
    ''' </summary>
    Private Function IsColumnHaveAlias(ByVal columnName As String) As Boolean
        If m_OnlyExportColumnsWithAlias AndAlso Not ColumnAliases.ContainsKey(columnName) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the alias if one exists, or the column's own name if it does not.
    ''' </summary>
    Private Function GetColumnName(ByVal columnName As String) As String
        If ColumnAliases.Count = 0 Then Return columnName
        If ColumnAliases(columnName) Is Nothing Then Return columnName
        Return ColumnAliases(columnName)
    End Function

    Private Sub WriteRows()
        Dim destRow As WorksheetRow

        For Each row As DataRow In m_Table.Rows
            destRow = m_Sheet.Table.Rows.Add()
            WriteRow(row, destRow)
        Next
    End Sub

    Private Sub WriteRow(ByVal sourceRow As DataRow, ByVal destRow As WorksheetRow)
        Dim value As Object
        Dim cell As WorksheetCell

        For Each col As DataColumn In m_Table.Columns
            value = sourceRow.Item(col.ColumnName)

            If IsColumnHaveAlias(col.ColumnName) Then
                cell = New WorksheetCell(GetValue(col, value), GetStyleId(col.DataType))

                destRow.Cells.Add(cell)
            End If
        Next
    End Sub

    ''' <summary>
    ''' DBNull becomes an empty string, and Booleans become TRUE_VALUE or FALSE_VALUE. Dates become
    ''' a short date string in the current culture. Every other type uses its own ToString.
    ''' </summary>
    Private Function GetValue(ByVal column As DataColumn, ByVal value As Object) As String
        If Convert.IsDBNull(value) = True Then
            value = ""
        ElseIf column.DataType Is GetType(Boolean) Then
            value = IIf(CType(value, Boolean) = True, TRUE_VALUE, FALSE_VALUE)
        ElseIf column.DataType Is GetType(Date) Then
            Dim tmp As Date
            tmp = value
            value = tmp.ToShortDateString
        End If

        Return value.ToString()
    End Function

    ''' <summary>
    ''' Only Int32 gets the integer style, and only Decimal and Double get the decimal style. Every
    ''' other type, including Int64 and Single, falls through to the string style.
    ''' </summary>
    Private Function GetStyleId(ByVal srcType As Type) As String
        If srcType Is GetType(Int32) Then
            Return STYLE_ID_INTEGER
        ElseIf srcType Is GetType(Decimal) OrElse srcType Is GetType(Double) Then
            Return STYLE_ID_DECIMAL
        ElseIf srcType Is GetType(Date) Then
            Return STYLE_ID_STRING
        ElseIf srcType Is GetType(Boolean) Then
            Return STYLE_ID_STRING
        ElseIf srcType Is GetType(String) Then
            Return STYLE_ID_STRING
        End If

        Return STYLE_ID_STRING
    End Function
End Class

' Shows a Crystal Reports document in a viewer form and lets the user print it, export it to a
' file or email it as a PDF. The report is built in one of two ways: from an .rpt file under the
' Reports folder, filled with a DataSet, parameters, sort fields and a selection formula; or from
' stored report bytes. Each constructor stores its arguments in fields, then runs
' InitializeComponent, then Initialize or InitializeSaved to load the shared ReportDocument, and
' only then SetMargins. Printing goes through the base form's _Print event. After a confirmed
' print, UpdateTable runs the stored SQL and the caller's callbacks, and it can rebuild the report
' once and store its bytes. For invoices, the row timestamp in _inv_tsData is checked before
' printing and read again after callbacks.
Imports System.Data.SqlClient
Imports sys = System
Imports com = COM.GlobalLib
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Drawing.Printing


Partial Public Class isfPrintView
    Inherits DataForm
    ''' <summary>
    ''' When non-empty, Initialize appends it to the Verzio parameter. Only the fourth constructor
    ''' sets it; a value set later affects only later Initialize calls, such as the rebuild in
    ''' UpdateTable or the email export.
    ''' </summary>
    Public ReportID As String = ""
    Dim _ReportFileName As String
    Dim _DataSet As DataSet
    Dim _SelectionFormula As String
    ''' <summary>
    ''' Read by index together with _ParameterValues, so the values array must be at least as long
    ''' as the names array.
    ''' </summary>
    Dim _ParameterNames() As String = Nothing
    Dim _ParameterValues() As String = Nothing
    Dim _SubParameterNames() As String = Nothing
    ''' <summary>
    ''' Value for the parameter of the same index in _SubParameterNames.
    ''' </summary>
    Dim _SubParameterValues() As String = Nothing
    ''' <summary>
    ''' Subreport name for the same index; the three sub-parameter arrays are walked together.
    ''' </summary>
    Dim _SubParameterReports() As String = Nothing
    ''' <summary>
    ''' Parallel with _SortDirections and _SortTables; an entry whose table name is empty is
    ''' skipped.
    ''' </summary>
    Dim _SortFields() As String
    Dim _SortDirections() As String
    Dim _SortTables() As String
    ''' <summary>
    ''' Run by UpdateTable after a confirmed print; an empty string skips it. It is read with
    ''' .Length, so Nothing ends UpdateTable in its error handler.
    ''' </summary>
    Dim _SQLUpdateStr As String
    ''' <summary>
    ''' Set only by the third constructor, otherwise 0. UpdateTable uses it as the key when it
    ''' writes the rebuilt report back and reads the timestamp again.
    ''' </summary>
    Dim _Inv_UniId As Integer = 0
    ''' <summary>
    ''' Set only by the first constructor; InitializeSaved writes these bytes to a temporary .rpt
    ''' file.
    ''' </summary>
    Dim _ReportByte As Byte() = Nothing
    ''' <summary>
    ''' Set once the rebuilt report has been written back, so later prints on this form skip the
    ''' rebuild and the store.
    ''' </summary>
    Dim _ReportSaved As Boolean = False
    ''' <summary>
    ''' Last zoom factor reported by the viewer's ViewZoom event; ReportViewer_Click steps it.
    ''' </summary>
    Dim ZoomLevel As Integer
    ''' <summary>
    ''' Default name in the save dialog, text of the viewer's tab, and base name of the temporary
    ''' PDF for email.
    ''' </summary>
    Dim _FileNameForSave As String = ""

    ''' <summary>
    ''' Working variables shared by every parameter loop; each loop overwrites them for each
    ''' parameter it sets.
    ''' </summary>
    Dim ParameterFieldDefinition As ParameterFieldDefinition
    Dim ParameterValues As CrystalDecisions.Shared.ParameterValues
    Dim ParameterDiscreteValue As ParameterDiscreteValue
    ''' <summary>
    ''' Created with the form and used for the form's whole life. UpdateTable and the email send
    ''' close it and reload it through Initialize.
    ''' </summary>
    Dim ReportDocument As New ReportDocument
    Dim crSortField As CrystalDecisions.CrystalReports.Engine.SortField
    Dim crSortDirection As CrystalDecisions.Shared.SortDirection
    Dim crDatabaseFieldDefinition As CrystalDecisions.CrystalReports.Engine.DatabaseFieldDefinition
    ''' <summary>
    ''' Extra name/value pairs applied by AddParametersToReport after the constructor's parameters
    ''' and Verzio.
    ''' </summary>
    Dim ReportParameters As Collections.Specialized.NameValueCollection

    ''' <summary>
    ''' Turns on the concurrency check before printing and the timestamp reread after refresh
    ''' callbacks.
    ''' </summary>
    Private _isInvoice As Boolean = False
    Public Property Set_isInvoice() As Boolean
        Set(ByVal value As Boolean)
            _isInvoice = value
        End Set
        Get
            Return _isInvoice
        End Get
    End Property
    ''' <summary>
    ''' Key of the invoice row used by the concurrency check and by the timestamp reread in Export
    ''' and UpdateTable.
    ''' </summary>
    Private _inv_UniIdData As Integer
    Public Property Set_inv_UniIdData() As Integer
        Set(ByVal value As Integer)
            _inv_UniIdData = value
        End Set
        Get
            Return _inv_UniIdData
        End Get
    End Property
    ''' <summary>
    ''' Timestamp last read for the invoice row; IsInvoiceModifiedByOthers compares it with the
    ''' database.
    ''' </summary>
    Private _inv_tsData As Array
    Private _inv_ts As Array
    Public Property Set_inv_tsData() As Array
        Set(ByVal value As Array)
            _inv_tsData = value
        End Set
        Get
            Return _inv_tsData
        End Get
    End Property
    ''' <summary>
    ''' Selects the table into which UpdateTable writes the rebuilt report bytes; Invoice by
    ''' default.
    ''' </summary>
    Dim _reportsavetype As Enums.ReportSaveType = Enums.ReportSaveType.Invoice
    Public Property ReportSaveType() As Enums.ReportSaveType
        Set(ByVal value As Enums.ReportSaveType)
            _reportsavetype = value
        End Set
        Get
            Return _reportsavetype
        End Get
    End Property
    ''' <summary>
    ''' Read by InitEmailPanel during _InitializeDataForm, so it must be set before that event
    ''' fires.
    ''' </summary>
    Private _showemailpanel As Boolean = False
    Public Property ShowEmailPanel() As Boolean
        Set(ByVal value As Boolean)
            _showemailpanel = value
        End Set
        Get
            Return _showemailpanel
        End Get
    End Property
    ''' <summary>
    ''' Copied into the sender form's subject box when an email is sent.
    ''' </summary>
    Private _emailsubject As String = ""
    Public Property EmailSubject() As String
        Set(ByVal value As String)
            _emailsubject = value
        End Set
        Get
            Return _emailsubject
        End Get
    End Property
    ''' <summary>
    ''' Copied into the sender form's body box when an email is sent.
    ''' </summary>
    Private _emailtext As String = ""
    Public Property EmailText() As String
        Set(ByVal value As String)
            _emailtext = value
        End Set
        Get
            Return _emailtext
        End Get
    End Property
    '***************************************************************************************************
    '  Konstruktor
    '***************************************************************************************************
    Public Sub New(ByVal ReportByte As Byte(), ByVal SQLUpdateStr As String, Optional ByVal FileNameForSave As String = "", Optional ByVal TopMargin As Integer = 0, Optional ByVal BottomMargin As Integer = 0, Optional ByVal LeftMargin As Integer = 0, Optional ByVal RightMargin As Integer = 0)
        ' Path for a saved report: there is no DataSet, and the report comes from _ReportByte. The
        ' fields are assigned before InitializeSaved, which reads them.
        MyBase.New()
        _ReportByte = ReportByte
        _SQLUpdateStr = SQLUpdateStr
        _FileNameForSave = FileNameForSave
        InitializeComponent()
        ' Needs ReportViewer, which exists only after InitializeComponent.
        InitializeSaved()
        ' Runs after loading because SetMargins does nothing on an unloaded report.
        SetMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
    End Sub
    Public Sub New(ByVal ReportFileName As String,
                   ByVal DataSet As DataSet,
                   ByVal SelectionFormula As String,
                   ByVal ParameterNames() As String,
                   ByVal ParameterValues() As String,
                   ByVal SQLUpdateStr As String,
                   Optional ByVal SubParameterNames() As String = Nothing,
                   Optional ByVal SubParameterValues() As String = Nothing,
                   Optional ByVal SubParameterReports() As String = Nothing,
                   Optional ByVal FileNameForSave As String = "",
                   Optional ByVal TopMargin As Integer = 0, Optional ByVal BottomMargin As Integer = 0, Optional ByVal LeftMargin As Integer = 0, Optional ByVal RightMargin As Integer = 0)
        ' Variant for reports with subreport parameters; all three sub-parameter arrays are
        ' optional.
        MyBase.New()
        _ReportFileName = ReportFileName
        _DataSet = DataSet
        _SelectionFormula = SelectionFormula
        _ParameterNames = ParameterNames
        _ParameterValues = ParameterValues
        _SQLUpdateStr = SQLUpdateStr
        _SubParameterNames = SubParameterNames
        _SubParameterValues = SubParameterValues
        _SubParameterReports = SubParameterReports
        _FileNameForSave = FileNameForSave
        InitializeComponent()
        Initialize()
        SetMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
    End Sub
    Public Sub New(ByVal ReportFileName As String,
                   ByVal DataSet As DataSet,
                   ByVal SelectionFormula As String,
                   ByVal ParameterNames() As String,
                   ByVal ParameterValues() As String,
                   ByVal SQLUpdateStr As String,
                   ByVal Inv_UniId As Integer,
                   Optional ByVal FileNameForSave As String = "",
                   Optional ByVal TopMargin As Integer = 0, Optional ByVal BottomMargin As Integer = 0, Optional ByVal LeftMargin As Integer = 0, Optional ByVal RightMargin As Integer = 0)
        ' Variant for invoices; it also records the invoice key that UpdateTable uses.
        MyBase.New()
        _ReportFileName = ReportFileName
        _DataSet = DataSet
        _SelectionFormula = SelectionFormula
        _ParameterNames = ParameterNames
        _ParameterValues = ParameterValues
        _SQLUpdateStr = SQLUpdateStr
        _Inv_UniId = Inv_UniId
        _FileNameForSave = FileNameForSave
        InitializeComponent()
        Initialize()
        SetMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
    End Sub
    Public Sub New(ByVal ReportFileName As String,
                   ByVal DataSet As DataSet,
                   ByVal ParameterNames() As String,
                   ByVal ParameterValues() As String,
                   ByVal SortFields() As String,
                   ByVal SortDirections() As String,
                   ByVal SortTables() As String,
                   ByVal SQLUpdateStr As String,
                   ByVal ReportParameters As Collections.Specialized.NameValueCollection,
                   Optional ByVal FileNameForSave As String = "",
                   Optional ByVal reportId As String = "",
                   Optional ByVal TopMargin As Integer = 0, Optional ByVal BottomMargin As Integer = 0, Optional ByVal LeftMargin As Integer = 0, Optional ByVal RightMargin As Integer = 0)
        ' Variant with sort fields and extra report parameters. Its selection formula is always
        ' empty.
        MyBase.New()
        _ReportFileName = ReportFileName
        _DataSet = DataSet
        ' With an empty formula, Initialize sets no RecordSelectionFormula.
        _SelectionFormula = ""
        _ParameterNames = ParameterNames
        _ParameterValues = ParameterValues
        _SortFields = SortFields
        _SortDirections = SortDirections
        _SortTables = SortTables
        _SQLUpdateStr = SQLUpdateStr
        _FileNameForSave = FileNameForSave
        Me.ReportParameters = ReportParameters
        Me.ReportID = reportId
        InitializeComponent()
        Initialize()
        SetMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)
    End Sub
    Private Sub SetMargins(Optional ByVal TopMargin As Integer = 0, Optional ByVal BottomMargin As Integer = 0, Optional ByVal LeftMargin As Integer = 0, Optional ByVal RightMargin As Integer = 0)
        ' A zero argument keeps the margin already in the loaded report. Only non-zero sides are
        ' changed. With no report loaded (missing or failed to load) nothing is changed.
        If Not ReportDocument.IsLoaded Then Exit Sub
        Dim rptdocmargins = ReportDocument.PrintOptions.PageMargins
        If TopMargin <> 0 Then rptdocmargins.topMargin = TopMargin
        If BottomMargin <> 0 Then rptdocmargins.bottomMargin = BottomMargin
        If LeftMargin <> 0 Then rptdocmargins.leftMargin = LeftMargin
        If RightMargin <> 0 Then rptdocmargins.rightMargin = RightMargin
        ' The changed margins take effect on the report only through this call.
        ReportDocument.PrintOptions.ApplyPageMargins(rptdocmargins)
    End Sub

    ''' <summary>
    ''' Each key gets one discrete value. Because this runs after Verzio, a key named Verzio
    ''' replaces that value. A key that is not a parameter of the report makes the lookup fail
    ''' inside Initialize's Try.
    ''' </summary>
    Private Sub AddParametersToReport()
        If Not ReportParameters Is Nothing AndAlso ReportParameters.Count > 0 Then
            For Each key As String In ReportParameters.Keys
                ParameterFieldDefinition = ReportDocument.DataDefinition.ParameterFields(key)
                ParameterValues = New ParameterValues
                ParameterDiscreteValue = New ParameterDiscreteValue
                ParameterDiscreteValue.Value = ReportParameters(key)
                ParameterValues.Add(ParameterDiscreteValue)
                ParameterFieldDefinition.ApplyCurrentValues(ParameterValues)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets the navigator buttons and then shows or hides the email panel according to
    ''' ShowEmailPanel.
    ''' </summary>
    Private Sub isfPrintView__InitializeDataForm() Handles MyBase._InitializeDataForm

        SetNaviButtons(True, False, False, False, False, True, True)

        InitEmailPanel()
    End Sub
    ''' <summary>
    ''' Refreshes the viewer and fits the whole page when the form loads; an error here is logged,
    ''' not thrown.
    ''' </summary>
    Private Sub isfPrintView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReportViewer.Refresh()
            ReportViewer.Zoom(Enums.ZoomFactors.WholePage)
        Catch ex As Exception
            Globals.Log(ex, "Hiba a kimutatás betöltése közben!", Me.GetType.ToString)
        End Try
    End Sub
    '***************************************************************************************************
    ' Inicializálja ReportViewer-t a kiválasztott report nevének megfelelően
    '***************************************************************************************************
    Private Sub Initialize()
        ' Order of steps: load the file, sort fields, named parameters, sub-parameters, Verzio,
        ' extra parameters, the Csomagos flag, data source, selection formula, tab text. A missing
        ' file shows a message and returns with nothing loaded. Any exception is logged and leaves
        ' the report partly set up.
        Try
            ' MyDir is concatenated directly, so it has to end with a path separator.
            Dim FileName As String = Globals.MyDir & "Reports\" & _ReportFileName
            If System.IO.File.Exists(FileName) = False Then
                MsgBox("Nem találom a következő nyomtatványt: " & _ReportFileName, MsgBoxStyle.Exclamation, "Hiba")
                Exit Sub
            End If
            ReportDocument.Load(FileName)
            ' Entry i replaces the report's own i-th sort field, so the report must already define
            ' at least as many sort fields as there are entries.
            If Not _SortFields Is Nothing Then
                For i As Integer = 0 To _SortFields.Length - 1
                    If _SortTables(i).Length > 0 Then
                        crDatabaseFieldDefinition = ReportDocument.Database.Tables(_SortTables(i)).Fields(_SortFields(i))
                        ' FieldDefinition of the field to be sorted.
                        crSortField = ReportDocument.DataDefinition.SortFields(i)
                        ' Set the field to be sorted and the direction.
                        crSortField.Field = crDatabaseFieldDefinition
                        ' Only this exact Hungarian text gives ascending order; any other
                        ' direction string sorts descending.
                        If _SortDirections(i) = "Növekvő" Then
                            crSortField.SortDirection = CrystalDecisions.Shared.SortDirection.AscendingOrder
                        Else
                            crSortField.SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                        End If
                    End If
                Next
            End If
            'paraméterek beállítása
            If Not _ParameterNames Is Nothing Then
                For i As Integer = 0 To _ParameterNames.Length - 1
                    ParameterFieldDefinition = ReportDocument.DataDefinition.ParameterFields(_ParameterNames(i))
                    ParameterValues = New ParameterValues
                    ParameterDiscreteValue = New ParameterDiscreteValue
                    ParameterDiscreteValue.Value = _ParameterValues(i)
                    ParameterValues.Add(ParameterDiscreteValue)
                    ParameterFieldDefinition.ApplyCurrentValues(ParameterValues)
                Next
            End If
            'Subparaméterek beállítása
            If Not _SubParameterNames Is Nothing Then
                For i As Integer = 0 To _SubParameterNames.Length - 1
                    ' The third argument names the subreport whose parameter is set.
                    ReportDocument.SetParameterValue(_SubParameterNames(i), _SubParameterValues(i), _SubParameterReports(i))
                Next
            End If
            'Verzió nyomtatása
            ParameterFieldDefinition = ReportDocument.DataDefinition.ParameterFields("Verzio")
            ParameterValues = New ParameterValues
            ParameterDiscreteValue = New ParameterDiscreteValue
            ParameterDiscreteValue.Value = Globals.VersionInReport
            ' For example, ReportID "12" appends " (ID:12)" to the version text.
            If ReportID.Length > 0 Then ParameterDiscreteValue.Value += " (ID:" & ReportID & ")"
            ParameterValues.Add(ParameterDiscreteValue)
            ParameterFieldDefinition.ApplyCurrentValues(ParameterValues)
            ' Given to the viewer before AddParametersToReport adds the extra values.
            ReportViewer.ParameterFieldInfo = ReportDocument.ParameterFields

            AddParametersToReport()

            ' _DataSet must not be Nothing at this point. The Csomagos flag is considered only
            ' when the DataSet holds an istInvoice table.
            If Not IsNothing(_DataSet.Tables("istInvoice")) Then
                Dim subreportdir As String
                If _ReportFileName.IndexOf("_") > -1 Then
                    ' Cuts the last 10 characters, the length of "Szamla.rpt" (15 for
                    ' "SzamlaCsekk.rpt"), to get the subreport prefix. For example, "X_Szamla.rpt"
                    ' gives "X_", so the subreport looked up is "X_Szamlaelemek.rpt". A name
                    ' shorter than that throws here.
                    subreportdir = _ReportFileName.Substring(0, _ReportFileName.Length - IIf(_ReportFileName.EndsWith("SzamlaCsekk.rpt"), 15, 10))
                Else
                    subreportdir = ""
                End If

                ' Applies to invoice reports whose name contains Szamla.rpt or SzamlaCsekk.rpt but
                ' not Lista.
                If (_ReportFileName.IndexOf("Szamla.rpt") > -1 Or _ReportFileName.IndexOf("SzamlaCsekk.rpt") > -1) And
                   _ReportFileName.IndexOf("Lista") = -1 Then
                    ' The first 12 characters are dropped and every "}" is removed, turning the
                    ' report formula into a DataTable filter. For example,
                    ' "{istInvoice.inv_UniId}=5" becomes "inv_UniId=5". The first matching row's
                    ' inv_Package sets Csomagos in the items subreport. With no matching row, the
                    ' index throws and the error is logged.
                    If CType(_DataSet.Tables("istInvoice").Select(_SelectionFormula.Substring(12, _SelectionFormula.Length - 12).Replace("}", ""))(0)("inv_Package"), Boolean) Then
                        ReportDocument.SetParameterValue("Csomagos", True, subreportdir & "Szamlaelemek.rpt")
                    Else
                        ReportDocument.SetParameterValue("Csomagos", False, subreportdir & "Szamlaelemek.rpt")
                    End If
                End If
            End If

            ' The data source is set before the selection formula is applied to the report.
            ReportDocument.SetDataSource(_DataSet)
            ReportViewer.ReportSource = ReportDocument
            If _SelectionFormula.Length > 0 Then
                ReportDocument.RecordSelectionFormula = _SelectionFormula
            End If
            SetTabPageText(_FileNameForSave)
        Catch ex As Exception
            Globals.Log(ex, "Hiba a kimutatás betöltése közben!", Me.GetType.ToString)
        End Try
    End Sub

    'Lekérdezi a nyomtatványt és megjeleníti. A ReportDocumentnek töltjük a memóriabeli állományt, nem tudom segít-e (file-ba írást és read-olást)
    Private Sub InitializeSaved()
        ' The bytes go to a new .rpt file whose GUID name keeps runs apart; CreateNew never
        ' overwrites an existing file. The file is deleted once loaded. Nothing in _ReportByte, or
        ' a write or delete failure, is logged.
        Try
            Dim tmp As System.IO.FileInfo
            Dim FileName As String
            FileName = Globals.MyDir & "Reports\SzamlaTemp_" & Guid.NewGuid.ToString & ".rpt"
            Dim st As New FileStream(FileName, FileMode.CreateNew)
            st.Write(_ReportByte, 0, _ReportByte.Length)
            st.Close()
            ReportDocument.Load(FileName)
            ReportViewer.ReportSource = ReportDocument
            tmp = New FileInfo(FileName)
            tmp.Delete()
            SetTabPageText(_FileNameForSave)
        Catch ex As Exception
            Globals.Log(ex, "Hiba a nyomtatvány megnyitása közben!", Me.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the viewer's error as handled and then rethrows it to this handler's caller.
    ''' </summary>
    Private Sub ReportViewer_HandleException(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ExceptionEventArgs) Handles ReportViewer.HandleException
        e.Handled = True
        ' Throw the exception.
        Throw e.Exception
    End Sub

    ''' <summary>
    ''' Handles zoom changes requested from the base form's navigator.
    ''' </summary>
    Private Sub isfPrintView__ZoomFactorChange(ByVal Sender As Object, ByVal e As EventArgs.ZoomEventArg) Handles MyBase._ZoomFactorChange
        ReportViewer.Refresh()
        ReportViewer.Zoom(e.ZoomFactor)
    End Sub

    ''' <summary>
    ''' For an invoice whose row has changed since it was read, the print is cancelled and a message
    ''' asks to reopen it. Otherwise the pressed button decides between printer and file.
    ''' </summary>
    Private Sub isfPrintView__Print(ByVal Sender As Object, ByVal e As EventArgs.PrintEventArg) Handles MyBase._Print
        If _isInvoice Then
            If IsInvoiceModifiedByOthers() Then
                MsgBox(Globals.GetMessage(323) & vbCrLf & "Kérem, nyissa meg újra a számlát!", MsgBoxStyle.Exclamation, "Konkurencia")
                e.Cancel = True
                Exit Sub
            End If
        End If
        Select Case e.NavigatorBTN
            Case Enums.NavigatorButtons.PrintToPrinterBTN
                Print()
            Case Enums.NavigatorButtons.PrintToFileBTN
                Export()
        End Select
    End Sub

    ''' <summary>
    ''' UpdateTable runs only when the dialog returns OK, so a cancelled print changes no data.
    ''' </summary>
    Public Sub Print()
        Dim printDlg As New PrintDialog(ReportDocument)
        Dim result As DialogResult = printDlg.ShowDialog
        printDlg.Dispose()
        If result = DialogResult.OK Then
            UpdateTable()
        End If
    End Sub
    ''' <summary>
    ''' Same as Print, dialog included.
    ''' </summary>
    Public Sub PrintDirect()
        Print()
    End Sub

    ''' <summary>
    ''' Prints one collated copy with start and end page 0, with no dialog, and then always runs
    ''' UpdateTable.
    ''' </summary>
    Public Sub PrintToPrinter()
        ReportDocument.PrintToPrinter(1, True, 0, 0)
        UpdateTable()
    End Sub

    ''' <summary>
    ''' With exportfile set, a batch reuses the folder and extension chosen the first time. A first
    ''' call with an empty DirectoryName shows the dialog and records them; later calls build the
    ''' path with no dialog. For example, saving "C:\Out\inv.pdf" stores "C:\Out\" and ".pdf", so
    ''' name "B" then exports to "C:\Out\B.pdf".
    ''' </summary>
    Public Sub Export(ByVal exportfile As ExportFileInfo)
        SaveFileDialog.Title = "Nyomtatvány mentése"
        SaveFileDialog.InitialDirectory = System.Environment.GetFolderPath(sys.Environment.SpecialFolder.Personal)
        SaveFileDialog.FileName = _FileNameForSave
        SaveFileDialog.Filter = "PDF files (*.pdf)|*.pdf|MS Word (*.doc)|*.doc|MS Excel (*.xls)|*.xls|Rich Text (*.rtf)|*.rtf"
        SaveFileDialog.RestoreDirectory = True
        Dim result As New DialogResult
        If Not exportfile Is Nothing AndAlso exportfile.DirectoryName <> "" Then
            ' The stored folder already ends with a separator, so plain concatenation gives a full
            ' path.
            SaveFileDialog.FileName = exportfile.DirectoryName & SaveFileDialog.FileName & exportfile.Extension
            result = DialogResult.OK
        Else
            result = SaveFileDialog.ShowDialog
        End If
        If result = DialogResult.OK Then
            Try
                ' Only the last three characters are compared, in any case: pdf, doc, xls and rtf
                ' match an export format. Any other name, or one shorter than three characters,
                ' throws and is logged.
                Dim _extension As String = SaveFileDialog.FileName.Substring(SaveFileDialog.FileName.Length - 3, 3).ToLower
                If _extension = "pdf" Then
                    ReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, SaveFileDialog.FileName)
                ElseIf _extension = "doc" Then
                    ReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.WordForWindows, SaveFileDialog.FileName)
                ElseIf _extension = "xls" Then
                    ReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.Excel, SaveFileDialog.FileName)
                ElseIf _extension = "rtf" Then
                    ReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.RichText, SaveFileDialog.FileName)
                Else
                    Throw New NotSupportedException(SaveFileDialog.FileName)
                End If
                If Not exportfile Is Nothing Then
                    If exportfile.DirectoryName = "" Then
                        exportfile.DirectoryName = Path.GetDirectoryName(SaveFileDialog.FileName) + Path.DirectorySeparatorChar
                        exportfile.Extension = Path.GetExtension(SaveFileDialog.FileName)
                    End If
                    ' Counts the exports done for the batch; on the first call it is raised only
                    ' after the folder is recorded.
                    exportfile.ExportedCount += 1
                End If

                ' After the caller's refresh, the invoice timestamp is read again by
                ' _inv_UniIdData so the next print's concurrency check does not fail on this
                ' form's own change.
                If Not IsNothing(RefreshAfterExport) Then
                    RefreshAfterExport()
                    If _isInvoice Then
                        _inv_tsData = Globals.ExecuteReader("SELECT inv_ts FROM istInvoice WHERE inv_UniId=" & _inv_UniIdData.ToString, Connection, Nothing, False, Nothing, -1).Rows(0).Item("inv_Ts")
                    End If
                End If
                ' Batch exports skip the success message.
                If exportfile Is Nothing Then MsgBox("A mentés sikeres volt.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Mentés")
            Catch ex As Exception
                Globals.Log(ex, "A mentés sikertelen.", "isfPrintView")
            End Try
        End If
    End Sub


    Public Sub Export()
        Export(Nothing)
    End Sub

    ''' <summary>
    ''' Callbacks set by the calling form; each one is invoked only when it is not Nothing.
    ''' </summary>
    Public Delegate Sub RefreshAfterExportDelegate()
    Public RefreshAfterExport As RefreshAfterExportDelegate = Nothing
    Public Delegate Sub RefreshAfterPrintDelegate()
    Public RefreshAfterPrint As RefreshAfterPrintDelegate = Nothing
    Public Delegate Function RefreshAfterPrintFuncDelegate() As DataSet
    ''' <summary>
    ''' Returns fresh data; UpdateTable uses it to rebuild the report once and store it.
    ''' </summary>
    Public RefreshAfterPrintFunc As RefreshAfterPrintFuncDelegate = Nothing
    Public Delegate Sub RefreshAfterMailSentDelegate()
    Public RefreshAfterMailSent As RefreshAfterMailSentDelegate = Nothing

    ''' <summary>
    ''' Order of steps: the update SQL, RefreshAfterPrint with the invoice timestamp reread, then
    ''' RefreshAfterPrintFunc. Errors at any step are logged, and the steps after it are skipped.
    ''' </summary>
    Private Sub UpdateTable()
        Try
            If _SQLUpdateStr.Length > 0 Then Globals.ExecuteNonQurey(_SQLUpdateStr, Connection, False)
            If Not RefreshAfterPrint Is Nothing Then
                RefreshAfterPrint()
                If _isInvoice Then
                    _inv_tsData = Globals.ExecuteReader("SELECT inv_ts FROM istInvoice WHERE inv_UniId=" & _inv_UniIdData.ToString, Connection, Nothing, False, Nothing, -1).Rows(0).Item("inv_Ts")
                End If
            End If
            If Not RefreshAfterPrintFunc Is Nothing Then
                Dim NewDataSet As DataSet = RefreshAfterPrintFunc()
                ' Only the first time: the document is closed, rebuilt from the file with the new
                ' data, exported in Crystal Reports format, and its bytes are written via Hash2Str
                ' into the table chosen by ReportSaveType.
                If Not NewDataSet Is Nothing And Not _ReportSaved Then
                    ReportDocument.Close()
                    _DataSet = NewDataSet
                    Initialize()
                    ReportViewer.Refresh()
                    ReportViewer.Zoom(Enums.ZoomFactors.WholePage)
                    Dim BR As BinaryReader
                    Dim B() As Byte
                    Dim STRM As Stream = ReportDocument.ExportToStream(CrystalDecisions.Shared.ExportFormatType.CrystalReport)
                    BR = New BinaryReader(STRM)
                    ' The stream length is cast to Integer, so the whole export is read in one
                    ' call.
                    B = BR.ReadBytes(CInt(STRM.Length))
                    If ReportSaveType = Enums.ReportSaveType.Invoice Then
                        Globals.ExecuteNonQurey("UPDATE istInvoice SET inv_Report=" + Globals.Hash2Str(B) + " WHERE inv_UniId=" & _Inv_UniId.ToString, Connection, False)
                    ElseIf ReportSaveType = Enums.ReportSaveType.InsuranceInvoice Then
                        Globals.ExecuteNonQurey("UPDATE istInsuranceInvoice SET insinv_Report=" + Globals.Hash2Str(B) + " WHERE insinv_UniId=" & _Inv_UniId.ToString, Connection, False)
                    End If
                    _ReportSaved = True
                End If
                ' The timestamp is read again by _Inv_UniId and copied into the new DataSet's row.
                ' AcceptChanges keeps that row from showing as modified.
                If ReportSaveType = Enums.ReportSaveType.Invoice Then
                    _inv_tsData = Globals.ExecuteReader("SELECT inv_ts FROM istInvoice WHERE inv_UniId=" & _Inv_UniId.ToString, Connection, Nothing, False, Nothing, -1).Rows(0).Item("inv_Ts")
                    NewDataSet.Tables.Item("istInvoice").Select("inv_UniId=" + _Inv_UniId.ToString)(0).Item("inv_ts") = _inv_tsData
                    NewDataSet.Tables.Item("istInvoice").Select("inv_UniId=" + _Inv_UniId.ToString)(0).AcceptChanges()
                End If
            End If
        Catch ex As Exception
            Globals.Log(ex, "Hiba a kimutatás betöltése közben!", Me.GetType.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Searches the viewer's child controls for the PageView and then its TabControl. Only the
    ''' first tab's text is set, and the search ends there.
    ''' </summary>
    Private Sub SetTabPageText(ByVal Text As String)
        Dim sc As Control
        Dim tc As Control
        Dim tabctrl As TabControl
        For Each sc In ReportViewer.Controls
            If TypeOf (sc) Is CrystalDecisions.Windows.Forms.PageView Then
                For Each tc In sc.Controls
                    If TypeOf (tc) Is TabControl Then
                        tabctrl = CType(tc, TabControl)
                        If tabctrl.TabPages.Count > 0 Then
                            For t As Integer = 0 To tabctrl.TabPages.Count - 1
                                tabctrl.TabPages(t).Text = Text
                                Exit Sub
                            Next
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each click zooms in 10 steps from the last known level. The whole-page factor counts as 100,
    ''' and levels above 400 count as 400, so 100 gives 110 and the largest request is 410.
    ''' </summary>
    Private Sub ReportViewer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportViewer.Click
        ReportViewer.Refresh()
        If ZoomLevel = Enums.ZoomFactors.WholePage Then ZoomLevel = 100
        If ZoomLevel > 400 Then ZoomLevel = 400
        ReportViewer.Zoom(ZoomLevel + 10)
    End Sub

    Private Sub ReportViewer_ViewZoom(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ZoomEventArgs) Handles ReportViewer.ViewZoom
        ZoomLevel = e.NewZoomFactor
    End Sub

    ''' <summary>
    ''' True when the stored timestamp no longer matches the row in istInvoice; the print is then
    ''' cancelled.
    ''' </summary>
    Private Function IsInvoiceModifiedByOthers() As Boolean
        Return Globals.CheckConcurrencyForUniId("istInvoice", "inv_ts", _inv_tsData, "inv_UniId", _inv_UniIdData)
    End Function
#Region "Email sending"
    ''' <summary>
    ''' When the panel is hidden, BlankPanel fills the space it would take.
    ''' </summary>
    Private Sub InitEmailPanel()
        If ShowEmailPanel Then
            EmailPanel.Visible = True
        Else
            EmailPanel.Visible = False
            BlankPanel.Dock = DockStyle.Fill
        End If
    End Sub
    ''' <summary>
    ''' Shown when the recipient box is empty.
    ''' </summary>
    Const MSG_TOEMPTY As String = "Címzett megadása kötelező !"
    ''' <summary>
    ''' Shown when any address in the list fails the format check.
    ''' </summary>
    Const MSG_WRONGEMAILADDRESS As String = "Az e-mail cím helyes formátuma: teszt.elek@valami.hu !"
    ''' <summary>
    ''' Recipients are split on ";" and every part must pass the format check; a trailing ";" leaves
    ''' an empty last part, which is checked too. The office and user ids come from MdiParent
    ''' through late binding, so the parent must expose those members at run time.
    ''' </summary>
    Private Sub btSend_Click(sender As Object, e As System.EventArgs) Handles btSend.Click
        Dim RecipientList As String()
        If tbTo.Text.Length = 0 Then
            MessageBox.Show(MSG_TOEMPTY, "Információ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            RecipientList = tbTo.Text.Split(";")

            For Each sx As String In RecipientList
                If Not Globals.CheckInternetEmailFormat(sx) Then

                    MessageBox.Show(MSG_WRONGEMAILADDRESS, "Információ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next

            Dim BlankEmailSender As New BlankEmailSenderForm
            BlankEmailSender.OfficeTechId = CObj(MdiParent).OfficeTechId_View
            BlankEmailSender.UserTechId = CObj(MdiParent).User_View.TechId

            BlankEmailSender.tbTo.Text = tbTo.Text
            BlankEmailSender.tbSubject.Text = EmailSubject
            BlankEmailSender.tbText.Text = EmailText
            BlankEmailSender.ActualUserToo = cbMeToo.Checked
            BlankEmailSender.Init()

            ' The temp folder plus the save name plus ".pdf"; a save name "Inv1" gives Inv1.pdf in
            ' the temp folder.
            Dim tmpPath As String = System.IO.Path.GetTempPath & _FileNameForSave & ".pdf"
            ' The report is rebuilt from the file and the current data before the PDF export, and
            ' closed afterwards; the viewer then gets it rebuilt again for printing and saving.
            Initialize()
            ReportViewer.Zoom(Enums.ZoomFactors.WholePage)
            ReportDocument.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, tmpPath)
            ReportDocument.Close()
            Initialize()
            BlankEmailSender.ExportPath = tmpPath

            Dim result As DialogResult = BlankEmailSender.ShowDialog
            BlankEmailSender.Dispose()
            ' Only a Yes result from the sender form runs RefreshAfterMailSent.
            If result = DialogResult.Yes Then
                If Not RefreshAfterMailSent Is Nothing Then
                    RefreshAfterMailSent()
                End If
            End If

            ' A failure to delete the temporary PDF is ignored.
            Try
                System.IO.File.Delete(tmpPath)
            Catch ex As Exception
            End Try

        End If
    End Sub

#End Region


End Class

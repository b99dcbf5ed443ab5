Imports CaltaVik.Enums
Imports CaltaVik.EventArgs

''' <summary>
''' Each instance is one data-entry window bound to a parent table (ParentView) and to any number of
''' child tables. Navigator button clicks reach NavigatorEvents, which sends them to _Move, _Edit,
''' _Search or _Printer. The MDI parent is cast to MainForm in many places, so this form only works
''' when its MdiParent is a MainForm.
''' </summary>
Public Class DataForm

#Region "Windows Form kód"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    ''' <summary>
    ''' Opens the form directly on a record. The ID is stored in _ID without going through the ID
    ''' property, so DataFormLoad sees a nonzero _ID and positions on that record during the first
    ''' load.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal FormType As Enums.FormTypes)
        Me.New()
        Me.FormType = FormType
        Me._ID = ID
    End Sub
    ''' <summary>
    ''' Remembers the calling object. On close, DataForm_Closing either invokes it late-bound or
    ''' shows it again, depending on whether its base type is DataForm.
    ''' </summary>
    Public Sub New(ByVal CallForm As Object, ByVal FormType As Enums.FormTypes)
        Me.New()
        Me.FormType = FormType
        Me.CallForm = CallForm
    End Sub

#End Region

#Region "Adatbázis"
    ''' <summary>
    ''' Every routine that runs commands closes this connection in its Finally block. It stays open
    ''' only while one navigator action is running.
    ''' </summary>
    Protected Friend Connection As New SqlClient.SqlConnection(ConnectionString)
#End Region

#Region "Properties-ek"

#Region "ID"
    ''' <summary>
    ''' True until the first DataFormLoad finishes, and set again by Reload_ParentTable. While it is
    ''' True, the ID setter repositions even when the new ID equals the current one. In the
    ''' non-paging branch it also loads page 0 first.
    ''' </summary>
    Private FirstLoad As Boolean = True
#End Region

    Private _FormState As Enums.FormStates
    ''' <summary>
    ''' Switches the form between modes. Each mode sets the input controls and the AvailGrid's
    ''' ReadOnly flag. The new state is then mirrored to MainForm.NavigatorState and
    ''' _FormStateChanged is raised.
    ''' </summary>
    Protected Friend Property FormState() As Enums.FormStates
        Get
            Return _FormState
        End Get
        Set(ByVal NewFormState As Enums.FormStates)
            Select Case NewFormState
                Case Enums.FormStates.Browse
                    ' Leaving Search works differently from leaving an edit. The binding that was
                    ' suspended on entering Search is resumed here, and only SEARCH-tagged inputs
                    ' are passed to OpenCloseInput.
                    If _FormState = Enums.FormStates.Search Then
                        OpenCloseInput(Me, False, "SEARCH", "CONTROL")
                        Me.ParentTableCM.ResumeBinding()
                    Else
                        OpenCloseInput(Me, False, "INPUT", "CONTROL")
                        If Not IsNothing(_AvailGrid) Then
                            _AvailGrid.ReadOnly = True
                        End If
                    End If
                Case Enums.FormStates.AddNew
                    OpenCloseInput(Me, True, "INPUT", "CONTROL")
                    If Not IsNothing(_AvailGrid) Then
                        _AvailGrid.ReadOnly = False
                    End If
                Case Enums.FormStates.Modify
                    OpenCloseInput(Me, True, "INPUT", "CONTROL")
                    If Not IsNothing(_AvailGrid) Then
                        _AvailGrid.ReadOnly = False
                    End If
                ' Delete changes nothing on screen. _Edit sets Delete only briefly and sets Browse
                ' again when the delete finishes.
                Case Enums.FormStates.Delete
                Case Enums.FormStates.Search
                    ' _BeforeSearch is raised before binding is suspended, so handlers still see
                    ' the bound current row. Once binding is suspended, bound controls no longer
                    ' follow the currency manager and can hold search criteria.
                    RaiseEvent _BeforeSearch()
                    Me.BindingContext(ParentView).SuspendBinding()

                    OpenCloseInput(Me, True, "SEARCH", "CONTROL")
                    If Not IsNothing(_AvailGrid) Then
                        _AvailGrid.ReadOnly = True
                    End If
                    Me.Focus()
                Case Enums.FormStates.SaveFailed
                    OpenCloseInput(Me, False, "INPUT", "CONTROL")
                    If Not IsNothing(_AvailGrid) Then
                        _AvailGrid.ReadOnly = True
                        _AvailGrid.ClearData()
                    End If
                Case Enums.FormStates.ConnectionLost
                    OpenCloseInput(Me, False, "INPUT", "CONTROL")
                Case Enums.FormStates.EditChildTable
                    OpenCloseInput(Me, False, "INPUT", "CONTROL")
            End Select
            ' The old state is read before the field is overwritten. This lets the event be
            ' skipped when leaving EditChildTable.
            Dim OldFormState As Enums.FormStates = _FormState
            _FormState = NewFormState
            CType(Me.MdiParent, MainForm).NavigatorState = NewFormState
            If Not OldFormState = Enums.FormStates.EditChildTable Then
                RaiseEvent _FormStateChanged(Me, New FormStateChangedEventArg(NewFormState))
            End If
        End Set
    End Property

    Private _CurrentPage As Integer = -1
    ''' <summary>
    ''' Setting this reloads the parent table for the given page. It clears all tables, fills the
    ''' parent through ParentDataAdapter, switches to Browse, and calls PositionChanged directly to
    ''' reload the child tables.
    ''' </summary>
    Protected Friend Property CurrentPage() As Integer
        Get
            Return _CurrentPage
        End Get
        Set(ByVal NewCurrentPage As Integer)
            'A nav gombból jövő LoadPage-t figyelmen kívül hagyja az aktuális
            'dataform ha az aktuális oldal megegyezik a régi oldallal. (pl.: csak 1 oldal van...)
            '2: kiegészítve azzal, hogy egy darab van az oldalon, akkor töröl egyet, aztán beszúr
            'egyet, ezért el kell kérni az order by-t is.
            If NewCurrentPage = _CurrentPage Then
                ' Setting the same page again does not always reload. Example with MaxRowsInPage
                ' 10: 11 rows (after an AddNew) drops the extra last row and then reloads; exactly
                ' 10 rows exits with no query; fewer rows falls through to a full reload. _Edit
                ' uses this after a delete by assigning CurrentPage = _CurrentPage.
                Select Case MaxRowsInPage
                    Case Is < ParentTableCM.Count
                        ParentTableCM.RemoveAt(ParentTableCM.Count - 1)
                        ParentView.Table.AcceptChanges()
                    Case ParentTableCM.Count
                        Exit Property
                End Select
            End If


            _CurrentPage = NewCurrentPage

            ClearDataSet()
            If Pageing Then
                ' When paging is on, the parent SelectCommand must declare both @MaxRowsInPage and
                ' @CurrentPage parameters, or these lookups throw.
                ParentDataAdapter.SelectCommand.Parameters("@MaxRowsInPage").Value = MaxRowsInPage
                ParentDataAdapter.SelectCommand.Parameters("@CurrentPage").Value = _CurrentPage
            End If

            ParentDataAdapter.Fill(Me.ParentView.Table)
            FormState = Enums.FormStates.Browse

            PositionChanged(Me, System.EventArgs.Empty)
        End Set
    End Property
    Public WithEvents ParentTableCM As CurrencyManager = Nothing


    Protected Friend _ID As Integer = 0
    ''' <summary>
    ''' Setting an ID moves the form onto that record, loading the right page if needed. Zero or
    ''' negative values are ignored. Repeating the current ID is ignored, except during the first
    ''' load.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal NewID As Integer)
            If NewID <= 0 Then
                Exit Property
            ElseIf _ID = NewID And Not FirstLoad Then
                'Ha a régi ID megegyezik az újjal, és nem az első betöltésnél vagyunk, nem tesz semmit
                Exit Property
            Else
                _ID = NewID
            End If

            'Megvizsgálja, hogy az erre az ID-re tartozó rekord létezik-e egyáltalán,
            'ha igen, akkor pozícionál rá.
            If Not CBool(ExecuteScalar("IF EXISTS(SELECT * FROM " & _
                ParentView.Table.TableName & " WHERE " & _
                ColumnPrefix & "_UniId = " & NewID.ToString & _
                IIf(SysActive, " AND " & ColumnPrefix & "_SysActive = 1", "") & _
                IIf(ParentTableFilter.Length > 0, " AND " & ParentTableFilter, "") & _
                ") SELECT 'TRUE' ELSE SELECT 'FALSE'", Connection, False, -1)) Then
                ' The record does not exist or is filtered out. The form jumps to the top only if
                ' nothing is current, so a valid current row is kept.
                If ParentTableCM.Position = -1 Then
                    _Move(Enums.NavigatorButtons.TopBTN)
                End If
            Else
                If Pageing Then
                    ' GetRowPositon returns the record's zero-based rank in the full sorted and
                    ' filtered table. That rank is split into a page and an offset within the
                    ' page.
                    Dim CurrentPageTemp As Integer = GetRowPositon()
                    RowCounter = ExecuteScalar("SELECT COUNT(*) FROM " & ParentView.Table.TableName & _
                        IIf(SysActive And ParentTableFilter.Length > 0, _
                            " WHERE " & ColumnPrefix & "_SysActive = 1 AND " & ParentTableFilter, _
                            IIf(SysActive Or ParentTableFilter.Length > 0, _
                                IIf(SysActive, _
                                    " WHERE " & ColumnPrefix & "_SysActive = 1", _
                                    " WHERE " & ParentTableFilter), _
                                "")), _
                        Connection, False, -1)
                    ' Ceiling division. For example, 23 rows at 10 per page gives 2 full pages
                    ' plus a remainder, so PageCounter is 3.
                    PageCounter = RowCounter \ MaxRowsInPage
                    If RowCounter Mod MaxRowsInPage <> 0 Then
                        PageCounter = PageCounter + 1
                    End If

                    ' Continuing the example, rank 17 gives page 17 \ 10 = 1 and in-page position
                    ' 17 - 1*10 = 7. Assigning CurrentPage reloads the page before the position is
                    ' set.
                    CurrentPage = CurrentPageTemp \ MaxRowsInPage

                    ParentTableCM.Position = CurrentPageTemp - _CurrentPage * MaxRowsInPage

                Else
                    Dim RowPositon As Integer = GetRowPositon()
                    If FirstLoad Then
                        ' Without paging, page 0 is the whole table. It is loaded only on the
                        ' first load, because later the table is already filled and the rank is
                        ' used directly as the position.
                        CurrentPage = 0
                    End If
                    ParentTableCM.Position = RowPositon
                End If
            End If
        End Set
    End Property

    Private _FormType As FormTypes = FormTypes.DataFrom
    Public Property FormType() As FormTypes
        Get
            Return _FormType
        End Get
        Set(ByVal NewFormType As FormTypes)
            _FormType = NewFormType
        End Set
    End Property


    Public CallForm As Object = Nothing
    Protected Friend SearchResult As New DataTable("Matches")
    Private _AvailGrid As AvailGrid
    ''' <summary>
    ''' Assigning a grid also gives it a back-reference to this form. A Nothing value throws on that
    ''' second line.
    ''' </summary>
    Public Property AvailGrid() As AvailGrid
        Get
            Return _AvailGrid
        End Get
        Set(ByVal NewGrid As AvailGrid)
            _AvailGrid = NewGrid
            _AvailGrid.ParentDataForm = Me
        End Set
    End Property
    Friend SearchResultFrm As SearchResultForm

    Private _TableStartPosition As StartPositions = StartPositions.First
    Public Property TableStartPosition() As StartPositions
        Get
            Return _TableStartPosition
        End Get
        Set(ByVal NewPositon As StartPositions)
            _TableStartPosition = NewPositon
        End Set
    End Property



#End Region

#Region "Modify a Delete-höz"
    ''' <summary>
    ''' The button that last asked to close the form. DataForm_Closing reads it to decide between
    ''' the copy-to-caller path and the plain close path. Pasted also sets it.
    ''' </summary>
    Dim NavigatorButton As NavigatorButtons = NavigatorButtons.CloseBTN
    ''' <summary>
    ''' ID saved before AddNew or Search changes _ID to a negative marker. Cancel and an empty
    ''' search result restore it through the ID property.
    ''' </summary>
    Dim IdBack As Integer
#End Region

#Region "Hivatkozások és beállítások"

    Private _tranIsolationLevel As IsolationLevel = IsolationLevel.ReadCommitted
    Public Property TranIsolationLevel() As IsolationLevel
        Get
            Return _tranIsolationLevel
        End Get
        Set(ByVal NewTranIsolationLevel As IsolationLevel)
            _tranIsolationLevel = NewTranIsolationLevel
        End Set
    End Property

    'Parent (szülő) adóbázisok:
    Private ParentDataAdapter As SqlClient.SqlDataAdapter = Nothing
    'Child (gyermek) adóbázisok:
    Private ChildTables(0) As DataTable
    Private ChildDataAdapters(0) As SqlClient.SqlDataAdapter
    Private ParentColumns(0) As String
    Private ChildColumns(0) As String
    ''' <summary>
    ''' When False for a child, Save still fills in the foreign key on its new rows but does not
    ''' call that child's adapter Update.
    ''' </summary>
    Private AutoSave(0) As Boolean
    'AutoSave, a mentés során a gyermek elemeket ne mentse automatikusan. Azt utólag saját kódoljuk el.

    Friend ColumnPrefix As String = ""
    Private TechId As Boolean = False
    Protected Friend SysActive As Boolean = False

    'Szülő tábla beállítása:
    Protected Sub SetParentDataSource(ByVal DataAdapter As SqlClient.SqlDataAdapter, ByVal Sort As String, ByVal Filter As String)
        ParentDataAdapter = DataAdapter
        Dim FirstColumnName As String = ParentView.Table.Columns(0).ColumnName
        ColumnPrefix = FirstColumnName.Split("_"c)(0)
        Dim SecondColumnName As String = ParentView.Table.Columns(1).ColumnName
        ' A _TechId second column implies the table also has the _SysActive flag. From then on
        ' every count, existence check and search adds "_SysActive = 1".
        If SecondColumnName = ColumnPrefix & "_TechId" Then
            TechId = True
            SysActive = True
        ElseIf SecondColumnName = ColumnPrefix & "_SysActive" Then
            SysActive = True
        End If
        ' The sort is always made to end with the _UniId column, so GetRowPositon can rank each
        ' row uniquely. For example, "Name" becomes "Name, Cst_UniId", and an empty sort becomes
        ' "Cst_UniId".
        If Sort <> ColumnPrefix & "_UniId" Then
            If Sort = "" Then
                ParentTableSort = ColumnPrefix & "_UniId"
            Else
                ParentTableSort = Sort & ", " & ColumnPrefix & "_UniId"
            End If
        Else
            ParentTableSort = Sort
        End If
        ParentView.Sort = ParentTableSort
        ParentTableFilter = Filter
        If Not IsNothing(ParentDataAdapter.DeleteCommand) Then
            ' 30 seconds is the default SqlCommand timeout. Only commands still at that default
            ' get DataAdapterTimeout, so an explicitly chosen timeout is kept.
            If ParentDataAdapter.DeleteCommand.CommandTimeout = 30 Then
                ParentDataAdapter.DeleteCommand.CommandTimeout = DataAdapterTimeout
            End If
        End If
        If Not IsNothing(ParentDataAdapter.InsertCommand) Then
            If ParentDataAdapter.InsertCommand.CommandTimeout = 30 Then
                ParentDataAdapter.InsertCommand.CommandTimeout = DataAdapterTimeout
            End If
        End If
        If Not IsNothing(ParentDataAdapter.SelectCommand) Then
            If ParentDataAdapter.SelectCommand.CommandTimeout = 30 Then
                ParentDataAdapter.SelectCommand.CommandTimeout = DataAdapterTimeout
            End If
        End If
        If Not IsNothing(ParentDataAdapter.UpdateCommand) Then
            If ParentDataAdapter.UpdateCommand.CommandTimeout = 30 Then
                ParentDataAdapter.UpdateCommand.CommandTimeout = DataAdapterTimeout
            End If
        End If
    End Sub

    'Gyermekek hozzáadása tábla:
    Protected Sub AddChildDataSource(ByVal DataTable As DataTable, ByVal DataAdapter As SqlClient.SqlDataAdapter, ByVal ParentColumn As String, ByVal ChildColumn As String, Optional ByVal AutoSave As Boolean = True)
        If Not IsNothing(DataTable) AndAlso Not IsNothing(DataAdapter) Then
            If Not IsNothing(DataAdapter.DeleteCommand) Then
                If DataAdapter.DeleteCommand.CommandTimeout = 30 Then
                    DataAdapter.DeleteCommand.CommandTimeout = DataAdapterTimeout
                End If
            End If
            If Not IsNothing(DataAdapter.InsertCommand) Then
                If DataAdapter.InsertCommand.CommandTimeout = 30 Then
                    DataAdapter.InsertCommand.CommandTimeout = DataAdapterTimeout
                End If
            End If
            If Not IsNothing(DataAdapter.SelectCommand) Then
                If DataAdapter.SelectCommand.CommandTimeout = 30 Then
                    DataAdapter.SelectCommand.CommandTimeout = DataAdapterTimeout
                End If
            End If
            If Not IsNothing(DataAdapter.UpdateCommand) Then
                If DataAdapter.UpdateCommand.CommandTimeout = 30 Then
                    DataAdapter.UpdateCommand.CommandTimeout = DataAdapterTimeout
                End If
            End If
            ' Grows all five arrays by one together, keeping them parallel. The new child takes
            ' the last index.
            ReDim Preserve ChildTables(ChildTables.Length), _
                           ChildDataAdapters(ChildDataAdapters.Length), _
                           ParentColumns(ParentColumns.Length), _
                           ChildColumns(ChildColumns.Length), _
                           Me.AutoSave(Me.AutoSave.Length)
            ChildTables(ChildTables.Length - 1) = DataTable
            ChildDataAdapters(ChildDataAdapters.Length - 1) = DataAdapter
            ParentColumns(ParentColumns.Length - 1) = ParentColumn
            ChildColumns(ChildColumns.Length - 1) = ChildColumn
            Me.AutoSave(Me.AutoSave.Length - 1) = AutoSave
        End If
    End Sub

    ''' <summary>
    ''' Fills a lookup table, when CommandText is given, and appends a default row. The default row
    ''' has 0 in column 0 and DefaultText in column ColumnIndex. Passing -1 as ColumnIndex skips the
    ''' default row.
    ''' </summary>
    Protected Sub AddAssistantView(ByVal CommandText As String, ByVal DataTable As DataTable, ByVal DefaultText As String, ByVal ColumnIndex As Integer)
        If CommandText <> "" Then
            ExecuteReader(CommandText, Connection, DataTable, False, Nothing, -1)
        End If
        If ColumnIndex <> -1 Then
            Dim NewRow As DataRow = DataTable.NewRow
            NewRow(0) = 0
            NewRow(ColumnIndex) = DefaultText
            DataTable.Rows.Add(NewRow)
            'ColumnIndex a DefaultText oszlopának indexe a DataTableben, a 0. oszlop az ID.
            DataTable.AcceptChanges()
        End If
    End Sub
    Protected Sub AddAssistantView(ByVal CommandText As String, ByVal DataTable As DataTable, ByVal DefaultRow As DataRow)
        If CommandText <> "" Then
            ExecuteReader(CommandText, Connection, DataTable, False, Nothing, -1)
        End If
        If Not IsNothing(DefaultRow) Then
            DataTable.Rows.Add(DefaultRow)
            DataTable.AcceptChanges()
        End If
    End Sub
    ''' <summary>
    ''' The default row takes its values in column order from Columns. The array must have at least
    ''' as many items as the table has columns, or the loop throws.
    ''' </summary>
    Protected Sub AddAssistantView(ByVal CommandText As String, ByVal DataTable As DataTable, ByVal ParamArray Columns() As Object)
        If CommandText <> "" Then
            ExecuteReader(CommandText, Connection, DataTable, False, Nothing, -1)
        End If
        If Not IsNothing(Columns) AndAlso Columns.Length > 0 Then
            Dim NewRow As DataRow = DataTable.NewRow
            For DataColumn As Integer = 0 To DataTable.Columns.Count - 1
                NewRow(DataColumn) = Columns(DataColumn)
            Next
            DataTable.Rows.Add(NewRow)
            DataTable.AcceptChanges()
        End If
    End Sub
#End Region

#Region "Pageing"
    Private Pageing As Boolean = False
    Private MaxRowsInPage As Integer = 0
    Protected PageCounter As Integer = 0
    Protected RowCounter As Integer = 0
    ''' <summary>
    ''' The page size is a Byte, so at most 255 rows per page. Zero leaves paging off and
    ''' MaxRowsInPage at 0.
    ''' </summary>
    Protected Sub SetPageing(ByVal MaxRowsInPage As Byte)
        If MaxRowsInPage > 0 Then
            Me.Pageing = True
            Me.MaxRowsInPage = MaxRowsInPage
        End If
    End Sub
#End Region

#Region "Pulbic Events"
    Public Delegate Sub FormStateChangedEventHandler(ByVal Sender As Object, ByVal e As FormStateChangedEventArg)
    Public Delegate Sub InsertEventHandler(ByVal Sender As Object, ByVal e As InsertEventArg)
    Public Delegate Sub SaveEventHandler(ByVal Sender As Object, ByVal e As SaveEventArg)
    Public Delegate Sub DeleteEventHandler(ByVal Sender As Object, ByVal e As DeleteEventArg)
    Public Delegate Sub ZoomFactorChangeEventHandler(ByVal Sender As Object, ByVal e As ZoomEventArg)
    Public Delegate Sub PrintEventHandler(ByVal Sender As Object, ByVal e As PrintEventArg)

    Public Event _InitializeDataForm()
    Public Event _PositonChanged()
    Public Event _AfterCommit()
    Public Event _FormStateChanged As FormStateChangedEventHandler

    Public Event _Copy As InsertEventHandler
    Public Event _Paste As InsertEventHandler
    Public Event _PasteCheck As InsertEventHandler
    Public Event _Refresh As InsertEventHandler

    Public Event _Save As SaveEventHandler
    Public Event _BeforeSaveing As SaveEventHandler
    Public Event _Saveing As SaveEventHandler
    Public Event _Saved As SaveEventHandler

    ''' <summary>
    ''' Raised from _Edit for SQL Server errors numbered 50000 and above, which are user-defined
    ''' error numbers. In that case the form keeps its data and state and leaves the handling to
    ''' subscribers.
    ''' </summary>
    Public Event _SaveSqlEx(ByVal sender As Object, ByVal e As SqlClient.SqlException)

    Public Event _BeforeModify(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Public Event _Delete As DeleteEventHandler
    Public Event _Deleting As DeleteEventHandler
    Public Event _Deleted As DeleteEventHandler

    Public Event _ZoomFactorChange As ZoomFactorChangeEventHandler

    Public Event _AddNew()
    Public Event _Modify()
    Public Event _Cancel()
    Public Event _Canceled()
    Public Event _SearchCanceled()

    Public Event _Step()
    Public Event _BeforeSearch()
    Public Event _StepPos(ByVal NavigatorButton As NavigatorButtons)
    Public Event Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    Public Event _NaviCloseButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    Public Event _Print As PrintEventHandler
    Public Event _Printing As PrintEventHandler
    Public Event _Printed As PrintEventHandler
#End Region

#Region "NaviButtons"
#Region "Private Vars"
    ''' <summary>
    ''' Navigator permissions kept per form. The Allow* properties below write them through to
    ''' MainForm's command buttons right away. SetNaviButtons only stores them.
    ''' </summary>
    Friend _Steping As Boolean = True
    Friend _AddingNew As Boolean = False
    Friend _Modifying As Boolean = False
    Friend _Deleteing As Boolean = False
    Friend _Searching As Boolean = False
    Friend _PrintingPNL As Boolean = True
    Friend _Closing As Boolean = True
#End Region

#Region "Navigátor alapértelmezett beállítása"
    Protected Sub SetNaviButtons(ByVal Steping As Boolean, ByVal AddingNew As Boolean, _
                ByVal Modifying As Boolean, ByVal Deleting As Boolean, ByVal Searching As Boolean, _
                ByVal Printing As Boolean, Optional ByVal Closing As Boolean = True)
        Me._Steping = Steping
        Me._AddingNew = AddingNew
        Me._Modifying = Modifying
        Me._Deleteing = Deleting
        Me._Searching = Searching
        Me._PrintingPNL = Printing
        Me._Closing = Closing
    End Sub
    ''' <summary>
    ''' Unlike the first overload, this one leaves _Closing unchanged and immediately relabels
    ''' MainForm's delete command.
    ''' </summary>
    Protected Sub SetNaviButtons(ByVal Steping As Boolean, ByVal AddingNew As Boolean, _
                ByVal Modifying As Boolean, ByVal Deleting As Boolean, ByVal Searching As Boolean, _
                ByVal Printing As Boolean, ByVal DeleteBTNCaption As String)
        Me._Steping = Steping
        Me._AddingNew = AddingNew
        Me._Modifying = Modifying
        Me._Deleteing = Deleting
        Me._Searching = Searching
        Me._PrintingPNL = Printing

        CType(Me.MdiParent, MainForm).Delete_Command.Text = DeleteBTNCaption
    End Sub
#End Region

#Region "Navigátor Specifikus beállítások kiíratása"
#Region "Step"
    Property AllowStep() As Boolean
        Get
            Return _Steping
        End Get
        Set(ByVal Steping As Boolean)
            Me._Steping = Steping

            CType(Me.MdiParent, MainForm).Top_Command.Enabled = Steping
            CType(Me.MdiParent, MainForm).Up_Command.Enabled = Steping
            CType(Me.MdiParent, MainForm).Down_Command.Enabled = Steping
            CType(Me.MdiParent, MainForm).Bottom_Command.Enabled = Steping
        End Set
    End Property
#End Region

#Region "Add"
    Property AllowAddNew() As Boolean
        Get
            Return _AddingNew
        End Get
        Set(ByVal AddingNew As Boolean)
            Me._AddingNew = AddingNew

            CType(Me.MdiParent, MainForm).AddNew_Command.Enabled = AddingNew
        End Set
    End Property
#End Region

#Region "Modify"
    Property AllowModify() As Boolean
        Get
            Return _Modifying
        End Get
        Set(ByVal Modifying As Boolean)
            Me._Modifying = Modifying

            CType(Me.MdiParent, MainForm).Modify_Command.Enabled = Modifying
        End Set
    End Property
#End Region

#Region "Delete"
    Property AllowDelete() As Boolean
        Get
            Return _Deleteing
        End Get
        Set(ByVal Deleteing As Boolean)
            Me._Deleteing = Deleteing

            CType(Me.MdiParent, MainForm).Delete_Command.Enabled = Deleteing
        End Set
    End Property
#End Region

#Region "Search"
    Property AllowSearch() As Boolean
        Get
            Return _Searching
        End Get
        Set(ByVal Searching As Boolean)
            Me._Searching = Searching

            CType(Me.MdiParent, MainForm).Search_Command.Enabled = Searching
        End Set
    End Property
#End Region

#Region "Print"
    Property AllowPrint() As Boolean
        Get
            Return _PrintingPNL
        End Get
        Set(ByVal Printing As Boolean)
            Me._PrintingPNL = Printing

            CType(Me.MdiParent, MainForm).Print_Command.Enabled = Printing
            CType(Me.MdiParent, MainForm).PrintView_Command.Enabled = Printing
            CType(Me.MdiParent, MainForm).SaveToFile_Command.Enabled = Printing
        End Set
    End Property
#End Region

#Region "Close"
    Property AllowClose() As Boolean
        Get
            Return _Closing
        End Get
        Set(ByVal Closing As Boolean)
            Me._Closing = Closing
        End Set
    End Property
#End Region
#End Region
#End Region

#Region "Keresés és erdmények"
    Friend ColumnName() As String
    Friend ColumnCaption() As String
    Friend ColumnLength() As Short

    ''' <summary>
    ''' Column captions, names and lengths used by the search result display. The three arrays are
    ''' expected to line up by index.
    ''' </summary>
    Protected Sub InitSearch(ByVal ColumnCaption() As String, _
            ByVal ColumnName() As String, ByVal ColumnLength() As Short)
        Me.ColumnCaption = ColumnCaption
        Me.ColumnName = ColumnName
        Me.ColumnLength = ColumnLength
    End Sub
#End Region

#Region "Naplózás"
    Private _Log As Boolean = False
    Public Property Log() As Boolean
        Get
            Return _Log
        End Get
        Set(ByVal Logelni As Boolean)
            _Log = Logelni
        End Set
    End Property

    Private _NoConfirmOnClose As Boolean = False
    Public Property NoConfirmOnClose() As Boolean
        Get
            Return _NoConfirmOnClose
        End Get
        Set(ByVal NewValue As Boolean)
            _NoConfirmOnClose = NewValue
        End Set
    End Property

    Private _LogFields As String
    ''' <summary>
    ''' Up to three comma-separated field names are kept, trimmed, for logging. For example, "Name,
    ''' City" sets LogField1 to "Name" and LogField2 to "City" and clears LogField3. Names after the
    ''' third are dropped.
    ''' </summary>
    Public Property LogFields() As String
        Get
            Return _LogFields
        End Get
        Set(ByVal NewValue As String)
            _LogFields = NewValue
            Select Case NewValue.Split(",").Length
                Case 0
                    LogField1 = ""
                    LogField2 = ""
                    LogField3 = ""
                Case 1
                    LogField1 = NewValue.Split(",")(0).Trim
                    LogField2 = ""
                    LogField3 = ""
                Case 2
                    LogField1 = NewValue.Split(",")(0).Trim
                    LogField2 = NewValue.Split(",")(1).Trim
                    LogField3 = ""
                Case 3, Is > 3
                    LogField1 = NewValue.Split(",")(0).Trim
                    LogField2 = NewValue.Split(",")(1).Trim
                    LogField3 = NewValue.Split(",")(2).Trim
            End Select
        End Set
    End Property

#Region "Private"
    Private LogField1 As String = ""
    Private LogField2 As String = ""
    Private LogField3 As String = ""
#End Region

#End Region

#Region "SubForm"
#Region "Navigátor"
    ''' <summary>
    ''' Single entry point for navigator clicks, dispatched by event type. At the end the shared
    ''' argument object is reset to Move/TopBTN, so its next use starts from a known value.
    ''' </summary>
    Public Sub NavigatorEvents(ByVal e As NavigatorEventTypeEventArg)
        Select Case e.NavigatorEventType
            Case NavigatorEventTypes.Move
                _Move(e.NavigatorButton)
            Case NavigatorEventTypes.Edit
                _Edit(e.NavigatorButton)
            Case NavigatorEventTypes.Search
                _Search(e.NavigatorButton)
            Case NavigatorEventTypes.Print
                _Printer(e.NavigatorButton)
            Case NavigatorEventTypes.Close
                ' Close subscribers can veto. The button is stored only when the close goes ahead,
                ' because DataForm_Closing branches on it.
                Dim e1 As New System.ComponentModel.CancelEventArgs()
                RaiseEvent _NaviCloseButtonClick(Me, e1)
                If Not e1.Cancel Then
                    NavigatorButton = e.NavigatorButton
                    Close()
                End If
        End Select
        e.NavigatorButton = NavigatorButtons.TopBTN
        e.NavigatorEventType = NavigatorEventTypes.Move
    End Sub

    Friend Sub SetZoomFactor(ByVal ZoomFactor As ZoomFactors)
        Dim e As New ZoomEventArg(ZoomFactor)
        RaiseEvent _ZoomFactorChange(Me, e)
    End Sub
#End Region

#Region "Routine"
#Region "Step"
    ''' <summary>
    ''' Moves the current position, crossing page boundaries when paging is on. Row and page counts
    ''' are re-queried on every move, so rows added or removed by others are counted.
    ''' </summary>
    Public Sub _Move(ByVal NavigatorButton As NavigatorButtons)
        Try
            If Pageing Then
                RowCounter = ExecuteScalar("SELECT COUNT(*) FROM " & ParentView.Table.TableName & _
                IIf(SysActive And ParentTableFilter.Length > 0, _
                    " WHERE " & ColumnPrefix & "_SysActive = 1 AND " & ParentTableFilter, _
                    IIf(SysActive Or ParentTableFilter.Length > 0, _
                        IIf(SysActive, _
                            " WHERE " & ColumnPrefix & "_SysActive = 1", _
                            " WHERE " & ParentTableFilter), _
                        "")), _
                Connection, False, -1)
                PageCounter = RowCounter \ MaxRowsInPage
                If RowCounter Mod MaxRowsInPage <> 0 Then
                    PageCounter = PageCounter + 1
                End If
            End If

            Select Case NavigatorButton
                Case NavigatorButtons.TopBTN
                    If Pageing Then CurrentPage = 0
                    ParentTableCM.Position = 0
                Case NavigatorButtons.UpBTN
                    ' Without paging, stepping before the first row is harmless because
                    ' CurrencyManager clamps Position to the valid range. With paging at position
                    ' 0, it loads the previous page and lands on its last row.
                    If ParentTableCM.Position > 0 Or Not Pageing Then
                        ParentTableCM.Position -= 1
                    ElseIf CurrentPage > 0 Then
                        CurrentPage -= 1
                        ParentTableCM.Position = ParentView.Count - 1
                    End If
                Case NavigatorButtons.DownBTN
                    ' With paging, stepping past the last slot of a full page loads the next page,
                    ' whose reload puts the position at its first row. Nothing happens on the last
                    ' page.
                    If ParentTableCM.Position < MaxRowsInPage - 1 Or Not Pageing Then
                        ParentTableCM.Position += 1
                    ElseIf _CurrentPage < PageCounter - 1 Then
                        CurrentPage += 1
                    End If
                Case NavigatorButtons.BottomBTN
                    If Pageing Then
                        ' Loads the last page, or page 0 when the table is empty. For example, 23
                        ' rows at 10 per page gives page 2 holding 3 rows, and the position below
                        ' becomes 2.
                        CurrentPage = CType(IIf(PageCounter > 0, PageCounter - 1, 0), Integer)
                    End If
                    If ParentTableCM.Position <> ParentView.Count - 1 Then
                        ParentTableCM.Position = ParentView.Count - 1
                    End If
            End Select

            RaiseEvent _Step()
            RaiseEvent _StepPos(NavigatorButton)
        Catch exSQL As SqlClient.SqlException
            ClearDataSet()

            ' SaveFailed is also used here for read errors: it clears the grid and closes the
            ' inputs.
            FormState = Enums.FormStates.SaveFailed

            Globals.Log(exSQL, "Hálózati hiba!", Me.Text)
        Catch e As Exception
            Globals.Log(e, "Váratlan hiba történt!", Me.Text)
        Finally
            Connection.Close()
        End Try
    End Sub

#End Region

#Region "Add, Modify, Delete, Save, Cancel"

    ''' <summary>
    ''' Carries out AddNew, Modify, Delete, Save and Cancel. Only Save uses a transaction. Tran is
    ''' set to Nothing once committed, so the catch blocks roll back only an open transaction.
    ''' </summary>
    Private Sub _Edit(ByVal NavigatorButton As NavigatorButtons)
        Dim Tran As SqlClient.SqlTransaction
        Try

            Select Case NavigatorButton

                Case NavigatorButtons.AddNewBTN

                    Dim i1 As Byte
                    If Not IsNothing(ChildDataAdapters) Then
                        ' Child tables and the grid are emptied so the new parent row does not
                        ' show the previous record's children.
                        For i1 = 1 To ChildDataAdapters.Length - 1
                            ChildTables(i1).Rows.Clear()
                        Next
                    End If
                    If Not IsNothing(_AvailGrid) Then
                        _AvailGrid.ClearData()
                    End If

                    FormState = Enums.FormStates.AddNew

                    ParentTableCM.EndCurrentEdit()
                    ParentTableCM.AddNew()
                    ' IdBack is read through the ID property before _ID is set to -1. The -1 marks
                    ' the new unsaved row, and also keeps a later ID = IdBack from being ignored
                    ' as a repeat.
                    IdBack = ID
                    _ID = -1
                    RaiseEvent _AddNew()


                Case NavigatorButtons.ModifyBTN

                    ' _BeforeModify subscribers can cancel, which keeps the form in its current
                    ' state.
                    Dim e2 As New System.ComponentModel.CancelEventArgs(False)
                    RaiseEvent _BeforeModify(Me, e2)
                    If Not e2.Cancel Then
                        FormState = Enums.FormStates.Modify
                        RaiseEvent _Modify()
                    End If


                Case NavigatorButtons.DeleteBTN
                    ' The key and log values are read before the row is removed, because after
                    ' RemoveAt they are no longer reachable through Current.
                    Dim iPosition0 As Integer = ParentTableCM.Current.Item(0)
                    Dim sLogField1 As String = GetFieldValue(LogField1)
                    Dim sLogField2 As String = GetFieldValue(LogField2)
                    Dim sLogField3 As String = GetFieldValue(LogField3)

                    Dim e8 As New DeleteEventArg(False, "")

                    RaiseEvent _Delete(Me, e8)
                    If Not e8.Cancel Then
                        If e8.ConfirmMessage <> "" Then
                            If MsgBox(e8.ConfirmMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, Me.Text) = MsgBoxResult.No Then
                                ' The user declined, so any edits handlers made to the row are
                                ' rolled back. The Finally block still closes the connection.
                                ParentView.Table.RejectChanges()
                                Exit Sub
                            End If
                        End If

                        '1. Töröltnek jelölés
                        FormState = Enums.FormStates.Delete
                        '2. Törlés művelet
                        Select Case e8.Operation
                            Case Enums.OperationTypes.Delete
                                ParentTableCM.RemoveAt(ParentTableCM.Position)

                            ' EndCurrentEdit keeps the row and commits whatever the _Delete
                            ' handlers changed on it. Update then sends that as an update instead
                            ' of a delete.
                            Case Enums.OperationTypes.EndCurrentEdit
                                ParentTableCM.EndCurrentEdit()
                        End Select
                        '3. Esemény
                        RaiseEvent _Deleting(Me, e8)
                        '4. Mentés
                        ParentDataAdapter.Update(ParentView.Table)

                        Dim i4 As Byte
                        If Not IsNothing(ChildDataAdapters) Then
                            For i4 = 1 To ChildDataAdapters.Length - 1
                                ChildDataAdapters(i4).Update(ChildTables(i4))
                            Next
                        End If

                        ParentView.Table.DataSet.AcceptChanges()

                        If e8.Operation = Enums.OperationTypes.Delete Then
                            ' Reassigning the same page goes through the same-page branch of
                            ' CurrentPage. That reloads the page, so it is refilled after a row
                            ' has gone.
                            CurrentPage = _CurrentPage
                        End If

                        If _Log Then
                            WriteToLog(40, Me.Name, iPosition0.ToString, sLogField1, sLogField2, sLogField3, Nothing)
                        End If
                        RaiseEvent _Deleted(Me, e8)


                        FormState = Enums.FormStates.Browse
                    End If


                Case NavigatorButtons.SaveBTN
                    Dim e6 As New SaveEventArg(False, Nothing)

                    ' Moves focus away first, so the control being edited can write its value into
                    ' the bound row before the row is saved.
                    Me.LostFocus_BugFix()

                    RaiseEvent _Save(Me, e6)

                    If Not e6.Cancel Then

                        ' The transaction starts only after _Save subscribers accept. Subscribers
                        ' of _BeforeSaveing and _Saveing get it through e6.Transaction and can run
                        ' their own commands in it.
                        If Connection.State <> ConnectionState.Open Then Connection.Open()
                        Tran = Connection.BeginTransaction(_tranIsolationLevel, "Save")
                        e6.Transaction = Tran

                        RaiseEvent _BeforeSaveing(Me, e6)

                        If Not e6.Cancel Then
                            ParentTableCM.EndCurrentEdit()
                            ' Only the parent's insert and update commands are enlisted. Parent
                            ' deletes go through the Delete path, not through Save.
                            If Not IsNothing(ParentDataAdapter.InsertCommand) Then
                                ParentDataAdapter.InsertCommand.Transaction = Tran
                            End If
                            If Not IsNothing(ParentDataAdapter.UpdateCommand) Then
                                ParentDataAdapter.UpdateCommand.Transaction = Tran
                            End If
                            ParentDataAdapter.Update(ParentView.Table)

                            Dim j As Short
                            If Not IsNothing(ChildDataAdapters) Then
                                Dim j1 As Short
                                For j1 = 1 To ChildTables.Length - 1
                                    ' Runs after the parent Update, so any value the insert
                                    ' command writes back into the parent row is the value copied
                                    ' into the new child rows. Existing child rows keep their
                                    ' foreign key.
                                    For j = 0 To ChildTables(j1).Rows.Count - 1
                                        If ChildTables(j1).Rows(j).RowState = DataRowState.Added Then
                                            'Csak új rekordok esetén történik meg a rekordkiegészítés
                                            ChildTables(j1).Rows(j).BeginEdit()
                                            ChildTables(j1).Rows(j).Item(ChildColumns(j1)) = ParentTableCM.Current(ParentColumns(j1))
                                            ChildTables(j1).Rows(j).EndEdit()
                                        End If
                                    Next
                                    If AutoSave(j1) Then
                                        If Not IsNothing(ChildDataAdapters(j1).InsertCommand) Then
                                            ChildDataAdapters(j1).InsertCommand.Transaction = Tran
                                        End If
                                        If Not IsNothing(ChildDataAdapters(j1).UpdateCommand) Then
                                            ChildDataAdapters(j1).UpdateCommand.Transaction = Tran
                                        End If
                                        If Not IsNothing(ChildDataAdapters(j1).DeleteCommand) Then
                                            ChildDataAdapters(j1).DeleteCommand.Transaction = Tran
                                        End If
                                        ChildDataAdapters(j1).Update(ChildTables(j1))
                                    End If
                                Next
                            End If
                            If Not IsNothing(_AvailGrid) Then
                                If TechId Then
                                    _AvailGrid.ForeignId = ParentTableCM.Current.Item(ColumnPrefix & "_TechId")
                                Else
                                    _AvailGrid.ForeignId = ParentTableCM.Current.Item(ColumnPrefix & "_UniId")
                                End If
                                _AvailGrid.UpdateData()
                            End If

                            RaiseEvent _Saveing(Me, e6)

                            If Not e6.Cancel Then
                                Tran.Commit()
                                Tran = Nothing

                                RaiseEvent _AfterCommit()

                                ParentView.Table.DataSet.AcceptChanges()
                                If _Log Then
                                    ' The log code is picked while FormState is still AddNew or
                                    ' Modify (38 or 39). The state changes to Browse a few lines
                                    ' later.
                                    WriteToLog(IIf(FormState = Enums.FormStates.AddNew, 38, 39), Me.Name, ParentTableCM.Current.Item(0).ToString, GetFieldValue(LogField1), GetFieldValue(LogField2), GetFieldValue(LogField3), Nothing)
                                End If

                                If Not e6.Cancel Then
                                    Dim WasAddNew As Boolean = (_FormState = Enums.FormStates.AddNew)
                                    FormState = Enums.FormStates.Browse
                                    ' On a one-row page, an AddNew leaves two rows: the old one at
                                    ' index 0 and the new one after it. Removing index 0 leaves
                                    ' only the saved row before it is repositioned by ID.
                                    If MaxRowsInPage = 1 And WasAddNew Then
                                        ParentTableCM.RemoveAt(0)
                                        ParentView.Table.AcceptChanges()
                                    End If
                                    ' Setting ID repositions through the ID setter. For a new row
                                    ' this also gives _ID the real key instead of -1.
                                    ID = ParentTableCM.Current.Item(ColumnPrefix & "_UniId")
                                End If
                                RaiseEvent _Saved(Me, e6)
                            Else
                                Tran.Rollback()
                            End If
                        Else
                            Tran.Rollback()
                        End If
                    End If


                Case NavigatorButtons.CancelSaveBTN

                    RaiseEvent _Cancel()

                    ' The state is read before it is switched to Browse, to know whether a new row
                    ' has to be given up and the old ID restored.
                    Dim OldFormState As Enums.FormStates = FormState
                    FormState = Enums.FormStates.Browse

                    If Not IsNothing(ParentTableCM) Then

                        ParentTableCM.CancelCurrentEdit()

                        ' Rejects changes on every table in the DataSet, including children, so
                        ' edits to child rows made in this session are dropped as well.
                        ParentView.Table.DataSet.RejectChanges()

                        If Not IsNothing(_AvailGrid) Then
                            _AvailGrid.RejectChanges()
                        End If

                        If OldFormState = Enums.FormStates.AddNew Then
                            ID = IdBack
                        End If
                    End If

                    RaiseEvent _Canceled()
            End Select

        Catch exSQL As SqlClient.SqlException
            ' User-defined SQL errors, numbered 50000 and above, keep the loaded data and edit
            ' mode. Other SQL errors clear everything and go to SaveFailed.
            If exSQL.Number >= 50000 Then
                If Not Tran Is Nothing Then
                    Tran.Rollback()
                End If
                RaiseEvent _SaveSqlEx(Me, exSQL)
            Else
                If Not Tran Is Nothing Then
                    Tran.Rollback()
                End If
                ClearDataSet()
                FormState = Enums.FormStates.SaveFailed
                Globals.Log(exSQL, "Hálózati hiba!", Me.Text)
            End If
        Catch e As Exception
            If Not Tran Is Nothing Then
                Tran.Rollback()
            End If
            Globals.Log(e, "Váratlan hiba történt!", Me.Text)
        Finally
            Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Focuses a hidden text box, which makes the previously focused control lose focus. It then
    ''' hides the box again. Integer division with "/" gives an infinite Double, and assigning that
    ''' to the Integer throws OverflowException, so the catch block runs each time and sets the
    ''' box's text.
    ''' </summary>
    Protected Sub LostFocus_BugFix()
        If Me.Visible Then
            LostFocusTB.Visible = True
            LostFocusTB.Enabled = True
            LostFocusTB.Focus()
            Try
                Dim Dummy As Integer = 1
                Dummy = Dummy / 0
            Catch e As Exception
                LostFocusTB.Text = "BUGFIX"
            End Try
            LostFocusTB.Enabled = False
            LostFocusTB.Visible = False
        End If
    End Sub

#End Region


#Region "Search"

    ''' <summary>
    ''' SearchBTN turns the bound inputs into criteria fields. SearchRunBTN builds a SELECT from
    ''' them and navigates to the matches. CancelSearchBTN goes back to the record held before the
    ''' search.
    ''' </summary>
    Private Sub _Search(ByVal NavigatorButton As NavigatorButtons)
        Try
            Select Case NavigatorButton
                Case NavigatorButtons.SearchBTN
                    IdBack = ID
                    ' Also keeps the later ID = IdBack from being skipped by the setter's same-ID
                    ' check.
                    _ID = -2  'Hogy érvénytelen azonosító legyen

                    FormState = Enums.FormStates.Search


                Case NavigatorButtons.SearchRunBTN
                    ' GenCmd's text is trimmed of its first three characters and turned into a
                    ' WHERE clause. Each "= '" becomes a LIKE with a leading %, and the joining ",
                    ' @" becomes AND. For example, an input of Nm = 'ab', @Ct = 'x' becomes Nm
                    ' LIKE '%ab%' AND Ct LIKE '%x%'. The final closing quote gets its trailing %
                    ' from the check below.
                    Dim searchSql As String = GenCmd(Me)
                    If searchSql <> "" Then
                        searchSql = Strings.Right(searchSql, searchSql.Length - 3)


                        searchSql = "SELECT * FROM " & ParentView.Table.TableName & _
                            " WHERE " & searchSql. _
                            Replace("', @", "%' AND "). _
                            Replace(", @", " AND "). _
                            Replace("= '", "LIKE '%")


                        'Ha a végén idézőjel szerepel, akkor azt is LIKE-ra alakítja
                        If Strings.Right(searchSql, 1) = "'" Then
                            searchSql = Strings.Left(searchSql, searchSql.Length - 1) & "%'"
                        End If

                        ' Search results follow the same active flag, filter and sort as the form,
                        ' so the first match is also the first in form order.
                        searchSql = searchSql & _
                        IIf(SysActive, " AND " & ColumnPrefix & "_SysActive = 1", "") & _
                        IIf(ParentTableFilter.Length > 0, " AND " & ParentTableFilter, "") & _
                        " ORDER BY " & IIf(ParentTableSort.Length > 0, ParentTableSort, ColumnPrefix & "_UniId")

                        SearchResult.Rows.Clear()
                        ExecuteReader(searchSql, Connection, SearchResult, False, Nothing, -1)

                        FormState = Enums.FormStates.Browse

                        ' No match restores the old record. One match jumps straight to it.
                        ' Several matches jump to the first and open a result window through
                        ' MainForm.FormBirth.
                        Select Case SearchResult.Rows.Count
                            Case 0
                                ID = IdBack
                                MsgBox("A keresésnek nincs eredménye!", MsgBoxStyle.Information, Me.Name)
                            Case 1
                                ID = SearchResult.Rows(0).Item(ColumnPrefix & "_UniId")
                            Case Is > 1
                                ID = SearchResult.Rows(0).Item(ColumnPrefix & "_UniId")
                                SearchResultFrm = New SearchResultForm(Me)
                                CObj(Me.MdiParent).FormBirth(SearchResultFrm, Nothing)
                        End Select
                        FormState = Enums.FormStates.Browse
                    Else
                        MsgBox("Kérem adjon meg legalább egy keresési feltételt!", _
                            MsgBoxStyle.Information, Me.Name)
                    End If

                Case NavigatorButtons.CancelSearchBTN
                    FormState = Enums.FormStates.Browse
                    ID = IdBack
                    RaiseEvent _SearchCanceled()
            End Select

        Catch exSQL As SqlClient.SqlException

            ClearDataSet()
            FormState = Enums.FormStates.SaveFailed
            Globals.Log(exSQL, "Hálózati hiba!", Me.Text)
        Catch e As Exception

            Globals.Log(e, "Váratlan hiba történt!", Me.Text)
        Finally
            Connection.Close()
        End Try
    End Sub

#End Region


#Region "Print"
    ''' <summary>
    ''' Each print button raises _Printing between _Print and _Printed. _Print subscribers can
    ''' cancel the whole sequence.
    ''' </summary>
    Private Sub _Printer(ByVal NavigatorButton As NavigatorButtons)
        Dim e As New PrintEventArg(False, NavigatorButton)
        RaiseEvent _Print(Me, e)
        If Not e.Cancel Then
            Select Case NavigatorButton
                Case NavigatorButtons.PrintToFileBTN
                    RaiseEvent _Printing(Me, e)
                Case NavigatorButtons.PrintToPrinterBTN
                    RaiseEvent _Printing(Me, e)
                Case NavigatorButtons.PrintViewBTN
                    RaiseEvent _Printing(Me, e)
            End Select
            RaiseEvent _Printed(Me, e)
        End If
    End Sub
#End Region

#Region "Close"
    ''' <summary>
    ''' Asks for confirmation only in AddNew or Modify, and only when NoConfirmOnClose is off. After
    ''' that, Closing subscribers can still cancel. The branch taken then depends on which button
    ''' asked for the close.
    ''' </summary>
    Protected Sub DataForm_Closing(ByVal sender As Object, ByVal _e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not _NoConfirmOnClose AndAlso _
            (FormState = Enums.FormStates.AddNew Or FormState = Enums.FormStates.Modify) AndAlso _
            MsgBox("Nem mentette a módosításokat. Biztosan bezárja az ablakot?", _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, Me.Text) = MsgBoxResult.No Then
            _e.Cancel = True
        Else
            Dim e As New System.ComponentModel.CancelEventArgs()
            RaiseEvent Closing(Me, e)
            If e.Cancel Then
                _e.Cancel = True
            Else
                Dim e1 As InsertEventArg
                Select Case NavigatorButton
                    Case NavigatorButtons.InsertBTN
                        LostFocus_BugFix()
                        ' InsertBTN path: the current row and the grid are sent to the caller
                        ' through a late-bound Invoke, and the caller can cancel the close through
                        ' e1.Cancel. The row reference is cleared afterwards.
                        e1 = New InsertEventArg(False, ParentTableCM.Current, _AvailGrid, False)

                        RaiseEvent _Copy(Me, e1)
                        If Not CallForm.GetType.BaseType.Name = "DataForm" Then
                            CallForm.Invoke(Me, e1)
                            _e.Cancel = e1.Cancel
                            e1.DataRowView = Nothing
                        End If

                    Case NavigatorButtons.CloseBTN
                        Dim e0 As InsertEventArg
                        ' The close notice with Close = True is sent only to a caller whose base
                        ' type is not DataForm. A DataForm caller is just shown again, with a
                        ' message box.
                        If Not CallForm Is Nothing AndAlso Not CallForm.GetType.BaseType.Name = "DataForm" Then
                            e0 = New InsertEventArg(False, Nothing, Nothing, True)
                            CallForm.Invoke(Me, e0)
                        Else
                            If Not CallForm Is Nothing Then
                                CallForm.Show()
                                MsgBox("Ne állítsd be a CallForm-ot, mert így nem frissít vissza!", MsgBoxStyle.Exclamation, Me.Name)
                            End If

                        End If
                End Select
                If Not _e.Cancel Then
                    If Not IsNothing(SearchResultFrm) Then
                        SearchResultFrm.Close()
                    End If
                    ' Runs only when nothing has cancelled. It closes any open search result
                    ' window and tells MainForm that this form is going away.
                    CType(MdiParent, MainForm).FormDeath(Me)
                End If
            End If
        End If
    End Sub

    Private Sub DataForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub
#End Region

#Region "Pasted"
    ''' <summary>
    ''' Handles a close notice or a pasted row sent by another form. With Close set, _Refresh
    ''' subscribers decide whether this form is shown again or closes itself. Otherwise _PasteCheck
    ''' can refuse the paste before the form is restored and _Paste runs.
    ''' </summary>
    Friend Sub Pasted(ByVal Sender As Object, ByVal e As InsertEventArg)
        Try
            Dim OldSize As Windows.Forms.FormWindowState
            If e.Close Then

                RaiseEvent _Refresh(Sender, e)
                If e.Cancel Then
                    ' Setting CloseBTN first makes this form's own Closing handler take the plain
                    ' close path instead of the InsertBTN copy path.
                    NavigatorButton = NavigatorButtons.CloseBTN
                    Me.Show()
                    Me.Close()
                Else
                    ' The window state is saved and put back, because Show can change it.
                    OldSize = Me.WindowState
                    Me.Show()
                    Me.WindowState = OldSize
                End If
            Else
                If Not e.Cancel Then
                    RaiseEvent _PasteCheck(Sender, e)
                End If

                If Not e.Cancel Then
                    Me.Show()
                    Me.WindowState = Windows.Forms.FormWindowState.Normal

                    RaiseEvent _Paste(Sender, e)
                End If
            End If
            ' The row reference in the arguments is cleared after handling.
            e.DataRowView = Nothing
        Catch err As Exception

            MsgBox(err.ToString)
        End Try
    End Sub

#End Region

#Region "ClearDataSet"
    ''' <summary>
    ''' Empties the parent table and every registered child, skipping the unused index 0. Every
    ''' reload path and every SQL failure path goes through here.
    ''' </summary>
    Private Sub ClearDataSet()

        ParentView.Table.Rows.Clear()
        If Not IsNothing(ChildTables) Then
            Dim i As Integer
            For i = 1 To ChildTables.Length - 1
                ChildTables(i).Rows.Clear()
            Next
        End If
    End Sub
#End Region

#Region "GetRowPositon"
    ''' <summary>
    ''' Counts how many rows sort before the current _ID, which gives its zero-based rank. It
    ''' fetches the record's sort values, then runs one COUNT per sort column. Each count matches
    ''' all earlier columns with = and the current column with a strict &lt; (or &gt; for DESC). For
    ''' example, with sort "Name, Cst_UniId" and a record (Bob, 42), the counts are Name &lt; 'Bob'
    ''' plus Name = 'Bob' AND Cst_UniId &lt; 42.
    ''' </summary>
    Private Function GetRowPositon() As Integer
        Dim ParentTableSortTemp As String() = ParentTableSort.Split(",")
        Dim RowPositon As Integer = 0
        Dim SortString As String
        ' DESC is stripped so the SELECT lists plain column names. The row is fetched by _UniId,
        ' so the record must exist; the ID setter checks this before calling here.
        Dim sorid As DataRow = ExecuteReader("SELECT " & _
            ParentTableSort.Replace("DESC", "") & _
            " FROM " & ParentView.Table.TableName & _
            " WHERE " & ColumnPrefix & "_UniId = " & _ID.ToString, _
            Connection, Nothing, False, Nothing, -1).Rows(0)

        Dim i1 As Byte
        Dim i2 As Byte

        For i1 = 0 To ParentTableSortTemp.Length - 1

            SortString = ""
            'ez (i1-nél kisebbek)
            For i2 = 0 To i1
                ' A sort item with two words whose second word is DESC uses its first word as the
                ' column name. Strings and dates are quoted, and single quotes in strings are
                ' doubled.
                If ParentTableSortTemp(i2).Trim.Split(" ").Length = 2 AndAlso ParentTableSortTemp(i2).Trim.Split(" ")(1) = "DESC" Then
                    If sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).GetType.Equals(GetType(String)) Then
                        SortString += ParentTableSortTemp(i2).Trim.Split(" ")(0) & _
                            IIf(i2 = i1, " > '", " = '") & sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).ToString.Replace("'", "''") & "' AND "
                    ElseIf sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).GetType.Equals(GetType(Date)) Then
                        SortString += ParentTableSortTemp(i2).Trim.Split(" ")(0) & _
                                    IIf(i2 = i1, " > '", " = '") & DateTime2SQL(CDate(sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)))) & "' AND "

                    Else
                        SortString += ParentTableSortTemp(i2).Trim.Split(" ")(0) & _
                            IIf(i2 = i1, " > ", " = ") & sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).ToString & " AND "
                    End If
                Else
                    If sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).GetType.Equals(GetType(String)) Then
                        SortString += ParentTableSortTemp(i2).Trim & _
                            IIf(i2 = i1, " < '", " = '") & sorid(ParentTableSortTemp(i2).Trim).ToString.Replace("'", "''") & "' AND "
                    ElseIf sorid(ParentTableSortTemp(i2).Trim.Split(" ")(0)).GetType.Equals(GetType(Date)) Then
                        SortString += ParentTableSortTemp(i2).Trim & _
                                    IIf(i2 = i1, " < '", " = '") & DateTime2SQL(CDate(sorid(ParentTableSortTemp(i2).Trim))) & "' AND "

                    Else
                        SortString += ParentTableSortTemp(i2).Trim & _
                            IIf(i2 = i1, " < ", " = ") & sorid(ParentTableSortTemp(i2).Trim).ToString & " AND "
                    End If
                End If
            Next
            ' The last five characters removed from the condition are the trailing " AND ". The
            ' active flag and the form filter are applied, so the rank matches what the form's own
            ' query returns.
            RowPositon += CInt(ExecuteScalar("SELECT COUNT(*) FROM " & ParentView.Table.TableName & " WHERE " & _
                SortString.Substring(0, SortString.Length - 5) & _
                IIf(SysActive, " AND " & ColumnPrefix & "_SysActive = 1", "") & _
                IIf(ParentTableFilter.Length > 0, " AND " & ParentTableFilter, ""), _
                Connection, False, -1))
        Next
        Return RowPositon
    End Function
#End Region

#Region "PositionChanged"
    ''' <summary>
    ''' Reacts to position changes in Browse only, so moving during AddNew or Search does not reload
    ''' children or overwrite _ID. Each child is refilled with the current parent's key. _ID is set
    ''' directly, without going through the ID setter and its queries.
    ''' </summary>
    Private Sub PositionChanged(ByVal Sender As Object, ByVal e As System.EventArgs) Handles ParentTableCM.PositionChanged
        If ParentTableCM Is Nothing Then
            Exit Sub
        End If

        If ParentTableCM.Count > 0 And FormState = Enums.FormStates.Browse Then
            If Not IsNothing(ChildDataAdapters) Then
                Dim i As Byte
                For i = 1 To ChildDataAdapters.Length - 1
                    ChildTables(i).Rows.Clear()
                    If Not ParentTableCM.Position = -1 Then
                        ' The parameter name is "@" plus the child's foreign key column, and its
                        ' value is the parent's matching column. This ties each child's
                        ' SelectCommand to the AddChildDataSource arguments.
                        ChildDataAdapters(i).SelectCommand.Parameters("@" & ChildColumns(i)).Value = ParentTableCM.Current.Item(ParentColumns(i))
                        ChildDataAdapters(i).Fill(ChildTables(i))
                    End If
                Next
            End If
            If Not ParentTableCM.Position = -1 Then
                If Not IsNothing(ParentDataAdapter) Then
                    _ID = ParentTableCM.Current.Item(ColumnPrefix & "_UniId")
                End If
                If Not IsNothing(_AvailGrid) Then
                    If TechId Then
                        _AvailGrid.ForeignId = ParentTableCM.Current.Item(ColumnPrefix & "_TechId")
                    Else
                        _AvailGrid.ForeignId = ParentTableCM.Current.Item(ColumnPrefix & "_UniId")
                    End If
                    _AvailGrid.LoadData()
                End If

                RaiseEvent _PositonChanged()
            End If
        End If
    End Sub
#End Region

#Region "Reload_ParentTable"
    ''' <summary>
    ''' Clears every table in the DataSet and resets the load markers, so DataFormLoad goes through
    ''' its first-load path again. _ID is set to 0 so that path starts at the configured start
    ''' position.
    ''' </summary>
    Public Sub Reload_ParentTable()
        Dim t As DataTable
        For Each t In ParentView.Table.DataSet.Tables
            t.Rows.Clear()
        Next
        FirstLoad = True
        _ID = 0
        _CurrentPage = -1
        DataFormLoad()
    End Sub
#End Region


#Region "DataFormLoad"
    ''' <summary>
    ''' Runs only at runtime and only on a first load. The _InitializeDataForm handlers must
    ''' configure the parent adapter. If the adapter is still Nothing afterwards, the inputs are
    ''' closed and the form stays empty.
    ''' </summary>
    Private Sub DataFormLoad()

        Try
            If Globals.RunTime And FirstLoad Then

                LoadMessages(Me.GetType.Name, Connection)

                RaiseEvent _InitializeDataForm()

                If Not IsNothing(ParentView.Table) Then
                    ParentTableCM = BindingContext(ParentView)

                    If Not IsNothing(ParentDataAdapter) Then
                        If _ID = 0 Then
                            ' Without paging, page 0 holds the whole table, so it is loaded before
                            ' moving. With paging, _Move computes the counts and loads the first
                            ' or last page itself.
                            If Not Pageing Then CurrentPage = 0
                            If TableStartPosition = StartPositions.First Then
                                _Move(NavigatorButtons.TopBTN)
                            Else
                                _Move(NavigatorButtons.BottomBTN)
                            End If
                        Else
                            ' A form opened on a given ID goes through the ID setter. Because
                            ' FirstLoad is still True there, the setter repositions even though
                            ' _ID already holds this value.
                            ID = _ID
                        End If
                        FirstLoad = False
                    Else
                        OpenCloseInput(Me, False, "INPUT", "CONTROL")
                    End If
                End If
            End If
        Catch exSQL As SqlClient.SqlException

            ClearDataSet()
            ' ConnectionLost is used only here, for a failure during the first load. It closes the
            ' inputs without clearing the grid.
            FormState = Enums.FormStates.ConnectionLost
            Globals.Log(exSQL, "Hálózati hiba!", Me.Text)
        Catch e As Exception

            Globals.Log(e, "Váratlan hiba történt!", Me.Text)
        End Try
    End Sub
#End Region
#End Region
#End Region

#Region "FormEvents"
    Private Sub DataForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataFormLoad()
    End Sub

    ''' <summary>
    ''' Tells MainForm which form is active, so its navigator commands are routed to this form.
    ''' </summary>
    Private Sub DataForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Globals.RunTime Then
            CType(Me.MdiParent, MainForm).WhichForm = Me
        End If
    End Sub

    Private Sub DataForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Globals.RunTime Then
            CType(Me.MdiParent, MainForm).CheckShortCut(Me, e)
        End If
    End Sub
#End Region

#Region "Tables-Views-TableAdapters"
    Friend ParentTableSort As String
    Protected Friend ParentTableFilter As String
#End Region

#Region "Mezőértékek"
    ''' <summary>
    ''' An empty field name yields an empty string instead of a column lookup, so unused log fields
    ''' can be logged as "".
    ''' </summary>
    Private Function GetFieldValue(ByVal Field As String) As String
        If Field.Length > 0 Then
            Return ParentTableCM.Current(Field).ToString
        Else
            Return ""
        End If
    End Function
#End Region
End Class

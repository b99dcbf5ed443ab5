Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports System.Collections.Specialized
Imports CaltaVik.Repository

''' <summary>
''' Base for table-backed models. It keeps a DataView over one DataTable, a main adapter for load
''' and save, and a second adapter for ad hoc filtered selects. It tracks a row cursor and page
''' position for paging, and saves child models after the parent with remapped foreign keys. Work
''' runs inside either one transaction shared by every instance that has ShareTransaction set, or a
''' transaction owned by this instance.
''' </summary>
Public MustInherit Class AbstractModel
    Inherits Observerable
    Implements ICommand


    Private Const SQL_GET_OFFICE_UNIID As String = "SELECT office_UniId FROM istOffice WHERE office_SysActive=1 AND office_TechId=@office_TechId"

    Private Const SQL_GET_IDENTITY As String = "SELECT ISNULL(@@IDENTITY,0)"

    ''' <summary>
    ''' Lekérdezett sorok szülés előtti azonosító oszlopa
    ''' </summary>
    ''' <remarks>
    ''' Másik lehetőségként az azonosító is lehet, de ebben az esetben
    ''' a kapcsolt sorok összekötése idegen kulcson keresztül történne,
    ''' ami nem a legideálisabb megoldás, mivel a hivatkozó adat is
    ''' felvihető benne értékek nélkül.
    ''' </remarks>
    Private Const ORIGINAL_ID As String = "_OriginalId"

    ''' <summary>
    ''' LoadPage fills both placeholders as text. With id column "Id" and page ids 5, 7 and 9 it
    ''' becomes "Id IN (5,7,9)".
    ''' </summary>
    Private Const SQL_PAGING_FILTER_PATTERN As String = "@uniid_name IN (@uniid_list)"

    ''' <summary>
    ''' Either the caller's connection object (shared transaction) or a new connection built from
    ''' its connection string, as chosen by CreateConnection.
    ''' </summary>
    Protected Connection As SqlConnection
    Protected DS As DataSet
    ''' <summary>
    ''' Reset to Nothing at the start of every DoCommand.
    ''' </summary>
    Protected result As Object
    ''' <summary>
    ''' Index into dv. -1 means before the first row; MoveBeforeFirst sets it and MoveNext advances
    ''' it.
    ''' </summary>
    Private _cursor As Integer

    ''' <summary>
    ''' The cursor, Count, sort and row filter all work through this view, and its Table is the
    ''' model's Table.
    ''' </summary>
    Protected dv As DataView

    Private _dataAdapter As SqlDataAdapter
    Private _officeTechId As Integer
    'storage
    Private _userUniId As Integer
    'user
    Private _userTechId As Integer

    ''' <summary>
    ''' Row added by Create. CurrentRow returns it ahead of the cursor row until Init, Save, Revert,
    ''' Commit or Rollback clears it.
    ''' </summary>
    Private createdRow As DataRow
    ''' <summary>
    ''' Eseti szűrőket tartalmazó adapter
    ''' </summary>
    ''' <remarks></remarks>
    Private _filterDataAdapter As SqlDataAdapter
    ''' <summary>
    ''' Generálja-e a WHERE kulcsszót a szűrendő SQL parancs esetén
    ''' </summary>
    ''' <remarks></remarks>
    Private _generateWhereForFilter As Boolean

    ''' <summary>
    '''   Az objektum generálja-e a dinamikus SQL parancsokat, vagy sem
    ''' </summary>
    ''' <remarks></remarks> 
    Private _generateSqlCommands As Boolean

    ''' <summary>
    ''' Shared across all AbstractModel instances, so Begin, Commit or Rollback on any sharing
    ''' instance affects every other sharing instance.
    ''' </summary>
    Private Shared _sharedTransaction As SqlTransaction

    ''' <summary>
    ''' When set, it supplies the commands in Init and is required by FilteredLoad(String),
    ''' SetPosition, LoadPage and GetRowsCount, which call it without a null check.
    ''' </summary>
    Private _dbCommandInitializer As IDbCommandInitializer = Nothing

    'Kapcsolt objektumok
    Private _children As New HybridDictionary()

    ''' <summary>
    '''   Osztozkodnak-e a példányok egy tranzakción
    ''' </summary>
    ''' <remarks></remarks>
    Private _shareTransaction As Boolean

    'Tranzakció beburkolása
    Private _transaction As SqlTransaction
    'Tranzakció vége

    Private _pageCount As Integer

    ''' <summary>
    '''  In one page
    ''' </summary>
    ''' <remarks></remarks>
    Private _rowsInPage As Integer

    ''' <summary>
    '''   Actual row number on page
    ''' </summary>
    ''' <remarks></remarks>
    Private _actualRowNumberOnPage As Integer

    Public Property ShareTransaction() As Boolean
        Get
            Return _shareTransaction
        End Get
        Set(ByVal value As Boolean)
            _shareTransaction = value
        End Set
    End Property

    ''' <summary>
    ''' Delegates to the view, so a table must be assigned before Init, Load or any FilteredLoad,
    ''' which all read it.
    ''' </summary>
    Public Property Table() As DataTable
        Get
            Return dv.Table
        End Get
        Set(ByVal value As DataTable)
            dv.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Tranzakció
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Transaction() As SqlTransaction
        Get
            ' The slot is picked by the flag at the time of the call, so changing ShareTransaction
            ' after BeginTransaction makes this return the other slot.
            If ShareTransaction Then
                Return _sharedTransaction
            Else
                Return _transaction
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string while no table is attached, and assignments are dropped silently in
    ''' that state.
    ''' </summary>
    Public Property SortExpr() As String
        Get
            If dv.Table Is Nothing Then
                Return ""
            Else
                Return dv.Sort
            End If
        End Get
        Set(ByVal Value As String)
            If Not dv.Table Is Nothing Then
                dv.Sort = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataView RowFilter expression. LoadPage and GetRowsCount also copy it into
    ''' DbCommandInitializer.FilterExpr for the server-side paging queries.
    ''' </summary>
    Public Property FilterExpr() As String
        Get
            If dv.Table Is Nothing Then
                Return ""
            Else
                Return dv.RowFilter
            End If
        End Get
        Set(ByVal Value As String)
            If Not dv.Table Is Nothing Then
                dv.RowFilter = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' When True and no DbCommandInitializer is set, Init builds insert, update and delete commands
    ''' from the main select command. The constructor sets it to False.
    ''' </summary>
    Protected Property GenerateSqlCommands() As Boolean
        Get
            Return _generateSqlCommands
        End Get
        Set(ByVal Value As Boolean)
            _generateSqlCommands = Value
        End Set
    End Property

    ''' <summary>
    ''' Controls whether the parameterless FilteredLoad turns the Filters parameters into a WHERE
    ''' clause. The constructor sets it to True.
    ''' </summary>
    Protected Property GenerateWhereForFilter() As Boolean
        Get
            Return _generateWhereForFilter
        End Get
        Set(ByVal Value As Boolean)
            _generateWhereForFilter = Value
        End Set
    End Property

    'basic functionality: load,insert,update,delete
    Protected ReadOnly Property DataAdapter() As SqlDataAdapter
        Get
            Return _dataAdapter
        End Get
    End Property

    ''' <summary>
    ''' Separate adapter whose select command parameters double as the Filters collection, so
    ''' filters never alter the main select command.
    ''' </summary>
    Protected ReadOnly Property FilterDataAdapter() As SqlDataAdapter
        Get
            Return _filterDataAdapter
        End Get
    End Property

    'for easier access to actual row
    'Post of controls is possible only on rows so
    'we have to persist cursoring
    Public ReadOnly Property CurrentRow() As DataRow
        Get
            ' Order of precedence: the pending new row first, then the cursor row. Returns Nothing
            ' when the cursor is -1 or the view is empty.
            If Not createdRow Is Nothing Then
                Return createdRow
            ElseIf dv.Count > 0 AndAlso Cursor >= 0 Then
                Return dv(Cursor).Row
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            If dv.Count > 0 Then
                Return dv.Count
            Else
                Return 0
            End If
        End Get
    End Property

    Protected ReadOnly Property OfficeTechId() As Integer
        Get
            Return _officeTechId
        End Get
    End Property

    ''' <summary>
    ''' Runs a database query on every read rather than caching the result.
    ''' </summary>
    Protected ReadOnly Property OfficeUniId() As Integer
        Get
            Dim sOfficeUniId As String = SQL_GET_OFFICE_UNIID
            sOfficeUniId = sOfficeUniId.Replace("@office_TechId", CStr(_officeTechId))

            Return CType(Globals.ExecuteScalar(sOfficeUniId, Me.Connection, False, -1), Integer)
        End Get
    End Property

    'storage
    Protected ReadOnly Property UserUniId() As Integer
        Get
            Return Me._userUniId
        End Get
    End Property

    'user
    Protected ReadOnly Property UserTechId() As Integer
        Get
            Return Me._userTechId
        End Get
    End Property

    Public ReadOnly Property Filters() As SqlParameterCollection
        Get
            Return Me.FilterDataAdapter.SelectCommand.Parameters
        End Get
    End Property

    Public ReadOnly Property Cursor() As Integer
        Get
            Return _cursor
        End Get
    End Property

    Public Property DbCommandInitializer() As IDbCommandInitializer
        Get
            Return Me._dbCommandInitializer
        End Get
        Set(ByVal Value As IDbCommandInitializer)
            Me._dbCommandInitializer = Value
        End Set
    End Property

    ''' <summary>
    ''' Keys are child AbstractModel instances and values are their ChildMapping. SetForeignKeys,
    ''' SaveChildren and LoadPage iterate the keys.
    ''' </summary>
    Protected ReadOnly Property Children() As HybridDictionary
        Get
            Return _children
        End Get
    End Property

    ''' <summary>
    ''' Page size for SetPosition and LoadPage. LastPageNumber divides the total row count by it.
    ''' </summary>
    Public Property RowsInPage() As Integer
        Get
            Return Me._rowsInPage
        End Get
        Set(ByVal Value As Integer)
            Me._rowsInPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Position inside the currently loaded page, kept by SetPosition and LoadPage and separate
    ''' from Cursor.
    ''' </summary>
    Public ReadOnly Property ActualRowNumberOnPage() As Integer
        Get
            Return Me._actualRowNumberOnPage
        End Get
    End Property

    Public Sub New(ByVal Connection As SqlConnection)
        ' Zero office and user ids, and through the four-argument constructor the transaction is
        ' shared.
        Me.New(Connection, 0, 0, 0)
    End Sub

    Public Sub New(ByVal connection As SqlConnection, ByVal officeTechId As Integer, ByVal userUniId As Integer, ByVal userTechId As Integer, ByVal shareTransaction As Boolean)
        ' Must be set before CreateConnection, which reads ShareTransaction to decide whether to
        ' reuse the caller's connection.
        Me._shareTransaction = shareTransaction
        Me.Connection = Me.CreateConnection(connection)
        Me.dv = New DataView
        Me._dataAdapter = New SqlDataAdapter

        Me._officeTechId = officeTechId
        'storage
        Me._userUniId = userUniId
        'user
        Me._userTechId = userTechId
        Me._generateWhereForFilter = True
        ' Commands are created from the caller's connection but then pointed at Me.Connection,
        ' which may be a separate connection.
        Me.DataAdapter.SelectCommand = connection.CreateCommand()
        Me.DataAdapter.SelectCommand.Connection = Me.Connection

        Me._filterDataAdapter = New SqlDataAdapter
        Me.FilterDataAdapter.SelectCommand = connection.CreateCommand()
        Me.FilterDataAdapter.SelectCommand.Connection = Me.Connection

        Me.GenerateSqlCommands = False

    End Sub
    Public Sub New(ByVal connection As SqlConnection, ByVal officeTechId As Integer, ByVal userUniId As Integer, ByVal userTechId As Integer)
        ' Instances built this way share the static transaction.
        Me.New(connection, officeTechId, userUniId, userTechId, True)
    End Sub

    ''' <summary>Az eseti szűrő paraméterei nélküli lekérdezés</summary>
    ''' <remarks>
    ''' Az alaplekérdezéshez oszlopként hozzáadja az eredeti sorazonosítót
    ''' is, hogy a kapcsolt objektumokkal lehessen dolgozni
    ''' </remarks>
    Public Overridable Sub Init()
        ' Clear keeps the schema, so the _OriginalId column added below survives later Init calls.
        Table.Clear()
        dv.Table = Table

        ' _OriginalId holds each row's id as it was before saving, with 0 for new rows. After
        ' save, children's foreign keys are matched against it.
        If Not Me.Table.Columns.Contains(ORIGINAL_ID) Then
            Me.Table.Columns.Add(ORIGINAL_ID, GetType(System.Int32))
            Me.Table.Columns(ORIGINAL_ID).DefaultValue = 0
        End If

        MoveBeforeFirst()

        ' Three outcomes: commands built by SqlCommandBuilder, all four commands taken from the
        ' initializer, or, with neither, the adapter's commands left as they are.
        If GenerateSqlCommands AndAlso Me.DbCommandInitializer Is Nothing Then
            ' SqlCommandBuilder derives the commands from DataAdapter.SelectCommand, so that
            ' command text must already be set.
            Dim sqlCommandBuilder As SqlCommandBuilder = New SqlCommandBuilder(DataAdapter)
            DataAdapter.InsertCommand = sqlCommandBuilder.GetInsertCommand()
            DataAdapter.UpdateCommand = sqlCommandBuilder.GetUpdateCommand()
            DataAdapter.DeleteCommand = sqlCommandBuilder.GetDeleteCommand()
        Else
            If Not Me.DbCommandInitializer Is Nothing Then
                ' The initializer gets the table first so its Init can build commands for that
                ' schema. All four adapter commands are then replaced.
                Me.DbCommandInitializer.Table = Me.Table
                Me.DbCommandInitializer.Init()
                Me.DataAdapter.SelectCommand = Me.DbCommandInitializer.SelectCommand
                Me.DataAdapter.InsertCommand = Me.DbCommandInitializer.InsertCommand
                Me.DataAdapter.UpdateCommand = Me.DbCommandInitializer.UpdateCommand
                Me.DataAdapter.DeleteCommand = Me.DbCommandInitializer.DeleteCommand

                ' The initializer's commands are rebound to this model's connection, which may
                ' differ from the one they were built for.
                Me.DataAdapter.SelectCommand.Connection = Me.Connection
                Me.DataAdapter.InsertCommand.Connection = Me.Connection
                Me.DataAdapter.UpdateCommand.Connection = Me.Connection
                Me.DataAdapter.DeleteCommand.Connection = Me.Connection

                ' The connection timeout doubles as the command timeout, so a 30 second connect
                ' timeout gives every command 30 seconds.
                Me.DataAdapter.SelectCommand.CommandTimeout = Me.Connection.ConnectionTimeout
                Me.DataAdapter.InsertCommand.CommandTimeout = Me.Connection.ConnectionTimeout
                Me.DataAdapter.UpdateCommand.CommandTimeout = Me.Connection.ConnectionTimeout
                Me.DataAdapter.DeleteCommand.CommandTimeout = Me.Connection.ConnectionTimeout

            End If
        End If
        Me.createdRow = Nothing
    End Sub

    Public Overridable Sub Create()
        ' AddNew appends a row to the view's table. EndEdit commits it as an Added row, so it
        ' appears in dv and is written by the next Save.
        Dim rowView As DataRowView = Me.dv.AddNew
        rowView.EndEdit()
        ' Kept so CurrentRow returns the new row whatever the cursor is.
        Me.createdRow = rowView.Row
    End Sub

    Public Overridable Sub Load()
        Me.Table.Clear()
        Me.DataAdapter.Fill(Me.Table)
        Me.dv.Table = Me.Table
        ' SortExpr reads dv.Sort, so this reapplies the view's existing sort to the refilled
        ' table.
        Me.dv.Sort = Me.SortExpr

        MoveBeforeFirst()
    End Sub


    ''' <summary>Töltés szűrt változat</summary>
    Public Overridable Sub FilteredLoad()
        ' Builds a WHERE clause from the Filters parameters and fills the table through the filter
        ' adapter.
        Me.Table.Clear()

        Dim selectCommandString As String

        Dim whereClause As String = " WHERE "
        If Me.GenerateWhereForFilter Then

            Dim p As SqlParameter
            For Each p In FilterDataAdapter.SelectCommand.Parameters
                ' Parameters @a and @b produce " WHERE a=@a AND b=@b AND ".
                whereClause = whereClause & p.ParameterName.Replace("@", "") & "=" & p.ParameterName & " AND "
            Next

            'az utolsó AND
            If FilterDataAdapter.SelectCommand.Parameters.Count > 0 Then
                ' Cuts the last 4 + 1 = 5 characters, which is the trailing " AND ", leaving "
                ' WHERE a=@a AND b=@b".
                whereClause = whereClause.Substring(0, whereClause.Length - " AND".Length - 1)
            Else
                ' With no parameters nothing is appended, so the query runs unfiltered.
                whereClause = ""
            End If
        Else
            whereClause = ""
        End If

        'megmentjük az eredeti SELECT parancsszöveget
        selectCommandString = Me.FilterDataAdapter.SelectCommand.CommandText

        'Ha nem adtak meg eredeti parancsszöveget, 
        'akkor a sima lekérdezésből indulunk ki
        If FilterDataAdapter.SelectCommand.CommandText = "" Then
            ' With no filter text of its own, the main select text plus the WHERE clause is used,
            ' so the base query must be one that a WHERE clause can follow.
            FilterDataAdapter.SelectCommand.CommandText = DataAdapter.SelectCommand.CommandText & whereClause
        Else
            FilterDataAdapter.SelectCommand.CommandText &= whereClause
        End If

        FilterDataAdapter.SelectCommand.Transaction = Me.Transaction
        FilterDataAdapter.Fill(Me.Table)

        Me.dv.Table = Me.Table

        'visszaállítjuk az eredeti SELECT parancsszöveget
        FilterDataAdapter.SelectCommand.CommandText = selectCommandString

        MoveBeforeFirst()
    End Sub

    Public Overridable Sub FilteredLoad(ByVal filterExpr As String, ByVal sortExpr As String, ByVal columns As ArrayList)
        ' Does nothing at all when the filter adapter has no select command.
        If Not Me.FilterDataAdapter.SelectCommand Is Nothing Then
            Me.Table.Clear()

            'megmentjük az eredeti SELECT parancsszöveget
            Dim selectCommandString As String
            selectCommandString = Me.FilterDataAdapter.SelectCommand.CommandText

            If Me.FilterDataAdapter.SelectCommand.CommandType = CommandType.Text Then
                Dim columnsString As String = Nothing

                ' A missing or empty list selects "*". A list of a, b and c becomes "a, b, c".
                If columns Is Nothing OrElse columns.Count = 0 Then
                    columnsString = "*"
                Else
                    Dim index As Integer = 0
                    For Each column As Object In columns
                        Dim columnName As String = CType(column, String)
                        columnsString = columnsString & columnName
                        index = index + 1
                        If index < columns.Count Then
                            columnsString = columnsString & ", "
                        End If
                    Next
                End If
                ' @columns, @filters and @sort are placeholders in the command text, replaced as
                ' plain text.
                Me.FilterDataAdapter.SelectCommand.CommandText = Me.FilterDataAdapter.SelectCommand.CommandText.Replace("@columns", columnsString)
                Me.FilterDataAdapter.SelectCommand.CommandText = Me.FilterDataAdapter.SelectCommand.CommandText.Replace("@filters", filterExpr)
                Me.FilterDataAdapter.SelectCommand.CommandText = Me.FilterDataAdapter.SelectCommand.CommandText.Replace("@sort", sortExpr)

                If filterExpr Is Nothing OrElse filterExpr = "" Then
                    ' Uppercases the whole command and drops "WHERE ". A template "select @columns
                    ' from t where @filters order by @sort" with filter "" and sort "x" becomes
                    ' "SELECT * FROM T  ORDER BY X".
                    Me.FilterDataAdapter.SelectCommand.CommandText = Me.FilterDataAdapter.SelectCommand.CommandText.ToUpper.Replace("WHERE ", "")
                End If

                If sortExpr Is Nothing OrElse sortExpr = "" Then
                    Me.FilterDataAdapter.SelectCommand.CommandText = Me.FilterDataAdapter.SelectCommand.CommandText.ToUpper.Replace("ORDER BY ", "")
                End If
            ElseIf Me.FilterDataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure Then
                ' For a stored procedure the three values go in as parameters, cleared first so
                ' repeated calls don't add duplicates. A missing column list is passed as Nothing.
                Me.FilterDataAdapter.SelectCommand.Parameters.Clear()
                'az oszlopnevek vesszővel elválasztva, mint a szöveges parancsban
                Me.FilterDataAdapter.SelectCommand.Parameters.Add("@columns", CObj(If(columns Is Nothing, Nothing, String.Join(", ", columns.ToArray()))))
                Me.FilterDataAdapter.SelectCommand.Parameters.Add("@filters", CObj(filterExpr))
                Me.FilterDataAdapter.SelectCommand.Parameters.Add("@sort", CObj(sortExpr))
            End If

            Me.FilterDataAdapter.SelectCommand.Transaction = Me.Transaction
            Me.FilterDataAdapter.Fill(Me.Table)
            Me.dv.Table = Me.Table

            'visszaállítjuk az eredeti SELECT parancsszöveget
            Me.FilterDataAdapter.SelectCommand.CommandText = selectCommandString

            MoveBeforeFirst()
        End If
    End Sub

    Public Overridable Sub FilteredLoad(ByVal filterExpr As String)
        ' Sets the initializer's filter and leaves it set. LoadPage restores the previous value
        ' afterwards.
        Me.DbCommandInitializer.FilterExpr = filterExpr
        Me.DbCommandInitializer.Init()

        'a normál select parancsot tároljuk,
        'hogy visszaállíthassuk
        Dim selectCommand As SqlCommand = Me.FilterDataAdapter.SelectCommand

        ' The initializer's select command temporarily replaces the filter adapter's own command.
        ' It is swapped back in Finally.
        Me.FilterDataAdapter.SelectCommand = Me.DbCommandInitializer.SelectCommand

        Me.FilterDataAdapter.SelectCommand.Connection = Me.Connection
        Me.FilterDataAdapter.SelectCommand.Transaction = Me.Transaction
        Me.FilterDataAdapter.SelectCommand.CommandTimeout = Me.Connection.ConnectionTimeout

        Try
            ' Rows are appended without clearing the table first, which is why LoadPage clears the
            ' table before calling this.
            Me.FilterDataAdapter.Fill(Me.Table)
            Me.dv.Table = Me.Table
        Catch ex As SqlException
            ' Rolls back the SqlTransaction directly, so unlike Me.Rollback the transaction slot
            ' is not cleared. The exception is then rethrown.
            If Not Me.Transaction Is Nothing AndAlso Not Me.Transaction.Connection Is Nothing Then
                Me.Transaction.Rollback()
            End If
            Throw
        Finally
            Me.FilterDataAdapter.SelectCommand = selectCommand
            MoveBeforeFirst()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the parent, then children. The transaction is not committed here, so the caller must
    ''' call Commit or Rollback.
    ''' </summary>
    Public Overridable Sub Save()
        ' Stamps each row's current id into _OriginalId before the update may change the ids.
        Me.SetOriginalIds()
        ' Passing the current transaction reuses it if one exists. Otherwise a new serializable
        ' transaction starts. Either way the adapter commands are bound to it.
        Me.BeginTransaction(Me.Transaction)

        Try
            Me.DataAdapter.Update(Me.Table)
        Catch ex As SqlException
            ' On SqlException the transaction is rolled back and cleared, and foreign keys and
            ' children are skipped.
            Me.Rollback()
            Throw
        Finally
            'Le kell puccolni a create-gombal létrehozott sort, mivel eddig a dataview-ba is be lett töltve
            Me.createdRow = Nothing
        End Try
        ' When the insert command writes the new id back into the row, a parent whose _OriginalId
        ' is -1 and whose id is now 42 lets child rows with foreign key -1 be rewritten to 42
        ' before the children are saved.
        Me.SetForeignKeys()
        Me.SaveChildren()
        ' Refreshes _OriginalId to the ids as stored, so a later Save matches children against
        ' them.
        Me.SetOriginalIds()
    End Sub

    Public Overridable Sub Revert()
        ' RejectChanges also removes Added rows, including the one from Create.
        Me.Table.RejectChanges()

        'Le kell puccolni a create-gombal létrehozott sort, mivel eddig a dataview-ba is be lett töltve
        Me.createdRow = Nothing
    End Sub

    Public Sub BeginTransaction()
        Me.BeginTransaction(Nothing)
    End Sub

    ''' <summary>
    ''' Without an argument it opens the connection if closed and starts a serializable transaction
    ''' named "Save". With an argument it adopts the given transaction. The flag decides which slot
    ''' receives it.
    ''' </summary>
    Public Sub BeginTransaction(ByVal transaction As SqlTransaction)
        If transaction Is Nothing Then
            If Me.Connection.State = ConnectionState.Closed Then
                Me.Connection.Open()
            End If

            If Me.ShareTransaction Then
                AbstractModel._sharedTransaction = Me.Connection.BeginTransaction(IsolationLevel.Serializable, "Save")
            Else
                Me._transaction = Me.Connection.BeginTransaction(IsolationLevel.Serializable, "Save")
            End If
        Else
            If Me.ShareTransaction Then
                AbstractModel._sharedTransaction = transaction
            Else
                Me._transaction = transaction
            End If
        End If

        ' Every command that exists on both adapters is rebound, because SqlClient requires a
        ' command on a connection with a pending transaction to carry that transaction.
        If Not Me.DataAdapter.InsertCommand Is Nothing Then
            Me.DataAdapter.InsertCommand.Transaction = Me.Transaction
        End If
        If Not Me.DataAdapter.UpdateCommand Is Nothing Then
            Me.DataAdapter.UpdateCommand.Transaction = Me.Transaction
        End If
        If Not Me.DataAdapter.DeleteCommand Is Nothing Then
            Me.DataAdapter.DeleteCommand.Transaction = Me.Transaction
        End If

        If Not Me.DataAdapter.SelectCommand Is Nothing Then
            Me.DataAdapter.SelectCommand.Transaction = Me.Transaction
        End If
        If Not Me.FilterDataAdapter.SelectCommand Is Nothing Then
            Me.FilterDataAdapter.SelectCommand.Transaction = Me.Transaction
        End If
    End Sub

    Public Sub Commit()
        ' Requires an active transaction. Clearing the shared slot ends the transaction for every
        ' sharing instance.
        Me.Transaction.Commit()
        Me.Transaction.Dispose()
        If Me.ShareTransaction Then AbstractModel._sharedTransaction = Nothing Else Me._transaction = Nothing

        'Le kell puccolni a create-gombal létrehozott sort, mivel eddig a dataview-ba is be lett töltve
        Me.createdRow = Nothing
    End Sub

    Public Sub Rollback()
        Me.Transaction.Rollback()
        Me.Transaction.Dispose()
        If Me.ShareTransaction Then AbstractModel._sharedTransaction = Nothing Else Me._transaction = Nothing

        'Le kell puccolni a create-gombal létrehozott sort, mivel eddig a dataview-ba is be lett töltve
        Me.createdRow = Nothing
    End Sub

    Public Function MoveBeforeFirst() As Boolean
        ' Returns whether any row exists, so it can be used as "is there anything to iterate".
        _cursor = -1

        If dv.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function MoveNext() As Boolean
        ' From -1 with 3 rows, successive calls move to 0, 1 and 2 and then return False.
        ' FillProperties runs after each move so subclasses can copy the row's values.
        If _cursor < dv.Count - 1 Then
            _cursor += 1
            FillProperties()
            Return True
        Else
            Return False
        End If

    End Function

    Public Function HasNext() As Boolean
        ' Same test as MoveNext, without moving.
        If _cursor < dv.Count - 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function IsFirst() As Boolean
        If dv.Count > 0 AndAlso _cursor = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    'Interface za minden submodelre
    Protected Overridable Sub FillProperties()
    End Sub

    Protected Sub SetForeignKeys(ByVal childTable As DataTable, ByVal idName As String, ByVal foreignKeyName As String)
        ' CurrentRows excludes deleted child rows, so they are left alone.
        Dim rows As DataRow() = childTable.Select("", "", DataViewRowState.CurrentRows)
        Dim row As DataRow
        Dim i As Integer
        For i = 0 To rows.Length - 1
            row = rows(i)
            ' Finds the parent row whose _OriginalId equals the child's foreign key. Child rows
            ' with no match keep their value.
            Dim currentRows As DataRow() = Me.Table.Select(ORIGINAL_ID & "=" & CStr(row(foreignKeyName)), "", DataViewRowState.CurrentRows)
            If currentRows.Length > 0 Then
                row.BeginEdit()
                ' Writes the parent's current id, which may have changed during the update.
                row(foreignKeyName) = CType(currentRows(0).Item(idName), Int32)
                row.EndEdit()
            End If
        Next
    End Sub

    Private Sub SetOriginalIds()
        ' Runs only when children are registered, and copies into _OriginalId the id column named
        ' by the first mapping the enumerator returns.
        If Me.Children.Count > 0 Then
            Dim currentRows As DataRow() = Me.Table.Select("", "", DataViewRowState.CurrentRows)
            If currentRows.Length > 0 Then
                Dim Dict As IDictionaryEnumerator = Me.Children.GetEnumerator()
                Dict.MoveNext()
                Dim row As DataRow
                For Each row In currentRows
                    row.BeginEdit()
                    row(ORIGINAL_ID) = row(CType(Dict.Value, ChildMapping).IdName)
                    row.EndEdit()
                Next
            End If
        End If
    End Sub

    Private Sub SetForeignKeys()
        Dim child As AbstractModel
        Dim ChildMapping As ChildMapping
        ' Each child is remapped with its own mapping's id and foreign key columns.
        For Each child In Me.Children.Keys
            ChildMapping = CType(Me.Children(child), ChildMapping)
            Me.SetForeignKeys(child.Table, ChildMapping.IdName, ChildMapping.ForeignKeyName)
        Next
    End Sub

    Private Sub SaveChildren()
        Dim child As AbstractModel
        For Each child In Me.Children.Keys
            ' Each child's Save calls BeginTransaction(Transaction), so with a shared transaction
            ' the children write inside the parent's transaction.
            child.Save()
        Next
    End Sub

    Private Function CreateConnection(ByVal connection As SqlConnection) As SqlConnection
        ' A transaction belongs to one connection, so sharing instances must also share the
        ' connection object, while others get their own connection.
        If Me.ShareTransaction Then
            Return connection
        Else
            Return New SqlConnection(connection.ConnectionString)
        End If
    End Function

    Public Sub SetPosition(ByVal pos As EPosition)
        'kezdetben beállítjuk a lapszámot 1- re és betöltjük az első lapot
        'ha a lapozási irány szerinti pozíciónk a lap aktuális rekordjának száma, akkor lapot váltunk

        If Me.GetRowsCount > 0 Then
            Select Case pos
                Case EPosition.FIRST
                    ' With 10 rows per page and 25 rows, FIRST loads page 1 row 0 and LAST loads
                    ' page 3.
                    Me._pageCount = 1
                    Me.LoadPage(Me._pageCount, pos)
                Case EPosition.PREV
                    ' At row 0 PREV loads the previous page and lands on its last row. On page 1
                    ' it stays put.
                    If _actualRowNumberOnPage = 0 Then
                        If (Me._pageCount > 1) Then
                            Me._pageCount -= 1
                            Me.LoadPage(Me._pageCount, pos)
                        End If
                    Else
                        Me._actualRowNumberOnPage -= 1
                    End If
                Case EPosition.NEXT
                    ' At row 9 with 10 rows per page, NEXT loads the following page at row 0,
                    ' unless this is already the last page.
                    If Me._actualRowNumberOnPage = Me._rowsInPage - 1 Then
                        If Me._pageCount < Me.LastPageNumber() Then
                            Me._pageCount += 1
                            Me.LoadPage(Me._pageCount, pos)
                        End If
                    Else
                        ' Keeps the position within a short page. On a final page of 5 rows it
                        ' stops at row 4.
                        If Me._actualRowNumberOnPage < Me.Table.Rows.Count - 1 Then
                            Me._actualRowNumberOnPage += 1
                        End If
                    End If
                Case EPosition.LAST
                    Me._pageCount = Me.LastPageNumber
                    Me.LoadPage(Me._pageCount, pos)
            End Select
        End If
    End Sub

    ''' <summary>Lapozási adatok alapján a lapszámnak megfelő lap betöltése</summary>
    ''' <param name="pagecount">Az aktuális lapszáma</param>
    ''' <param name="pos">A lapra történő mozgatás módja</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub LoadPage(ByVal pagecount As Integer, ByVal pos As EPosition)
        'A modellben table-ként megkapott táblát vegyük egy temptable-ként
        Me.DbCommandInitializer.PageCount = pagecount
        ' The page number and size go to the initializer, which builds the page query.
        Me.DbCommandInitializer.RowsInPage = Me._rowsInPage

        ' The initializer's own sort and filter are saved, replaced by the model's for this page
        ' query, and restored at the end.
        Dim sortExpr As String = Me.DbCommandInitializer.SortExpr
        Me.DbCommandInitializer.SortExpr = Me.SortExpr
        Dim filterExpr As String = Me.DbCommandInitializer.FilterExpr
        Me.DbCommandInitializer.FilterExpr = Me.FilterExpr

        Me.DbCommandInitializer.Init()
        Dim selectDataAdapter As New SqlDataAdapter
        selectDataAdapter.SelectCommand = Me.DbCommandInitializer.SelectPageCommand
        selectDataAdapter.SelectCommand.Connection = Connection
        selectDataAdapter.SelectCommand.Transaction = Me.Transaction

        'ideiglenes DataTable az első azonosítók feltöltésére
        Dim tempDataTable As New DataTable
        ' Only the first column of each returned row is used, as the id of a row on the page.
        selectDataAdapter.Fill(tempDataTable)

        'Töltse fel a fő select parancs Where- záradékmintáját a fő
        'Select parancs korrigált Where-záradékával
        Dim pagingFilter As String = SQL_PAGING_FILTER_PATTERN
        Dim uniIdList As String = ""
        ' Starting at -1 makes index the last row's position after the loop, so 10 ids give 9.
        Dim index As Integer = -1

        Dim tempDataRow As DataRow
        For Each tempDataRow In tempDataTable.Rows
            uniIdList = uniIdList & CStr(tempDataRow(0)) & ","
            index += 1
        Next 'tempDataRow

        ' Drops the trailing comma, turning "5,7,9," into "5,7,9".
        uniIdList = uniIdList.TrimEnd(CType(",", Char))
        pagingFilter = pagingFilter.Replace("@uniid_name", Me.DbCommandInitializer.IdColumn.ColumnName)
        pagingFilter = pagingFilter.Replace("@uniid_list", uniIdList)

        ' FIRST and NEXT land on the page's first row, while PREV and LAST land on its last row.
        Select Case pos
            Case EPosition.FIRST, EPosition.NEXT
                Me._actualRowNumberOnPage = 0
            Case EPosition.PREV, EPosition.LAST
                Me._actualRowNumberOnPage = index
        End Select
        ' The table and every child table are cleared because FilteredLoad(String) appends rows.
        Table.Clear()

        Dim child As AbstractModel
        For Each child In Me.Children.Keys
            child.Table.Clear()
        Next

        ' Loads the full rows of the page by filtering on their ids.
        Me.FilteredLoad(pagingFilter)

        ' Undoes the overwrite made by FilteredLoad(String) and the sort swap above.
        Me.DbCommandInitializer.FilterExpr = filterExpr
        Me.DbCommandInitializer.SortExpr = sortExpr

    End Sub

    ''' <summary>Visszaadja a lekérdezés soraiból adódó összes adat darabszámát</summary>
    Private Function GetRowsCount() As Integer
        ' The initializer's filter is swapped for the model's for the count query and then
        ' restored.
        Dim filterExpr As String = Me.DbCommandInitializer.FilterExpr
        Me.DbCommandInitializer.FilterExpr = Me.FilterExpr

        Me.DbCommandInitializer.Init()

        Dim selectPageCount As New SqlDataAdapter
        selectPageCount.SelectCommand = Me.DbCommandInitializer.SelectRowsCountCommand
        selectPageCount.SelectCommand.Connection = Me.Connection
        selectPageCount.SelectCommand.Transaction = Me.Transaction
        Dim tempDataPageCount As New DataTable
        selectPageCount.Fill(tempDataPageCount)
        ' Reads the first cell of the first row as the total, so the count command must return at
        ' least one row.
        Dim rowsCount As Integer = CType(tempDataPageCount.Rows(0)(0), Integer)

        Me.DbCommandInitializer.FilterExpr = filterExpr
        Return rowsCount
    End Function

    ''' <summary>Visszaadja az utolsó lap lapszámát</summary>
    Private Function LastPageNumber() As Integer
        ' The "/" operator gives floating division, so 25 rows at 10 per page gives 2.5, rounded
        ' up to 3, and 20 rows gives 2. Each call runs the count query again.
        Return CType(Math.Ceiling(Me.GetRowsCount() / Me._rowsInPage), Integer)
    End Function


    ''' <param name="Sender">Az elküldő</param>
    ''' <param name="Args">A DoCommand argumentumok, a Cmd-nak kötelező benne lennie!</param>
    Public Overridable Function DoCommand(ByVal Sender As Object, ByVal Args As Hashtable) As Object Implements ICommand.DoCommand
        ' The hook results are ignored and Nothing is always returned. Subclasses override this to
        ' act on the Args.
        result = Nothing

        BeforeDoCommand(Sender, Args)
        AfterDoCommand(Sender, Args)

        Return Nothing
    End Function

    Public Overridable Function BeforeDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean Implements ICommand.BeforeDoCommand
        ' Default hook that allows the command.
        Return True
    End Function

    Public Overridable Function AfterDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean Implements ICommand.AfterDoCommand
        Return True
    End Function

End Class

''' <summary>
''' Pairs a parent id column with the child column that refers to it. It is stored as the value for
''' each child in Children.
''' </summary>
Public Class ChildMapping
    Private _idName As String
    Private _foreignKeyName As String

    Public Property IdName() As String
        Get
            Return Me._idName
        End Get
        Set(ByVal Value As String)
            Me._idName = Value
        End Set
    End Property

    Public Property ForeignKeyName() As String
        Get
            Return Me._foreignKeyName
        End Get
        Set(ByVal Value As String)
            Me._foreignKeyName = Value
        End Set
    End Property

    Public Sub New(ByVal idName As String, ByVal foreignKeyName As String)
        Me._idName = idName
        Me._foreignKeyName = foreignKeyName
    End Sub
End Class

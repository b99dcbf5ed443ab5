Imports System.Data.SqlClient

''' <summary>
''' Builds SQL Server select, paged select, row count, insert, update and delete commands for one
''' DataTable by substituting table, column and filter text into SQL templates. Init creates the
''' commands, fills the insert, update and delete parameters from the table's columns, then builds
''' each command text, partly from those parameters. The key is the first unique auto-increment
''' column. Columns named with a leading underscore are skipped, and those ending in _sysactive or
''' _ts get a literal 1, 0 or GETDATE() in the text. Filter, sort and paging values are read only
''' during Init.
''' </summary>
Public Class SqlCommandInitializer
  Implements IDbCommandInitializer

  Const SQL_SELECT As String = "SELECT @columns FROM @table @where @orderby"

  Const SQL_INSERT As String = "INSERT INTO @table (@columns) VALUES (@values) " + _
    vbCrLf + "SELECT @selectColumns FROM @table WHERE @idName=@@IDENTITY"

  Const SQL_UPDATE As String = "UPDATE @table SET @parameters WHERE @idName=@idValue " + _
    vbCrLf + "SELECT @selectColumns FROM @table WHERE @idName=@idValue"

  Const SQL_LOGICAL_DELETE As String = "UPDATE @table SET @parameters WHERE @idName=@idValue" + _
    vbCrLf + "SELECT @selectColumns FROM @table WHERE @idName=@idValue"

  Const SQL_DELETE As String = "DELETE FROM @table WHERE @idName=@idValue"

  ''' <summary>
  ''' Name suffixes, compared after lowercasing, that mark the active-flag and timestamp columns.
  ''' </summary>
  Const _SYSACTIVE As String = "_sysactive"
  Const _TS As String = "_ts"

  Const SQL_PAGE_SELECT As String = "SELECT TOP (@rowsinpage) @uniid FROM @table WHERE @uniid NOT IN ( " + _
    "SELECT TOP ((@pagecount - 1) * @rowsinpage) @uniid FROM @table @where @sysactive @_and @filter " + _
    "ORDER BY @sort " + _
    ") @and @sysactive @_and @filter " + _
    "ORDER BY @sort "
  Const SQL_ROWS_COUNT As String = "SELECT COUNT(*) FROM @table @where @sysactive @and @filter "

  ''' <summary>
  ''' FilterExpr and SortExpr are SQL text pasted into the queries. A Nothing value compares equal
  ''' to "" in VB, so it counts as no filter or sort.
  ''' </summary>
  Public Sub New(ByVal table As DataTable, ByVal filterExpr As String, ByVal sortExpr As String, ByVal pageCount As Integer, ByVal rowsInPage As Integer)

    _table = table
    _filterExpr = filterExpr
    _sortExpr = sortExpr
    _pageCount = pageCount
    _rowsInPage = rowsInPage

  End Sub

  Public Sub New(ByVal table As DataTable, ByVal filterExpr As String)
    Me.New(table, filterExpr, "", 1, 1)
  End Sub

  Public Sub New(ByVal table As DataTable)
    Me.New(table, "")
  End Sub

  ''' <summary>
  ''' The order matters: commands first, then parameters, then text, because the insert, update and
  ''' delete builders read the parameter collections. The table needs a unique auto-increment
  ''' column, since the text builders dereference IdColumn. Calling Init again replaces all commands
  ''' with ones built from the current properties.
  ''' </summary>
  Public Sub Init() Implements IDbCommandInitializer.Init

    Me._selectCommand = New SqlClient.SqlCommand
    Me._insertCommand = New SqlClient.SqlCommand
    Me._updateCommand = New SqlClient.SqlCommand
    Me._deleteCommand = New SqlClient.SqlCommand
    Me._selectPageCommand = New SqlClient.SqlCommand
    Me._selectRowsCountCommand = New SqlClient.SqlCommand

    Me.InitSelectParameters()
    Me.InitInsertParameters()
    Me.InitUpdateParameters()
    Me.InitDeleteParameters()

    Me.CreateSelectQuery()
    Me.CreateSelectPageQuery()
    Me.CreateSelectRowsCountCommand()
    Me.CreateInsertQuery()
    Me.CreateUpdateQuery()
    Me.CreateDeleteQuery()

  End Sub

  ''' <summary>
  ''' A string column with MaxLength exactly 0 maps to NText, and any other string, including the
  ''' default -1, maps to NVarChar. Unlisted types fall back to BigInt.
  ''' </summary>
  Private Function GetSqlDbType(ByVal column As DataColumn) As SqlDbType

    If column.DataType Is GetType(String) Then
      If column.MaxLength = 0 Then Return SqlDbType.NText Else Return SqlDbType.NVarChar

    ElseIf column.DataType Is GetType(Integer) Then
      Return SqlDbType.Int

    ElseIf column.DataType Is GetType(Decimal) Then
      Return SqlDbType.Decimal

    ElseIf column.DataType Is GetType(Single) OrElse column.DataType Is GetType(Double) Then
      Return SqlDbType.Float

    ElseIf column.DataType Is GetType(Guid) Then
      Return SqlDbType.UniqueIdentifier

    ElseIf column.DataType Is GetType(Object) Then
      Return SqlDbType.Binary

    ElseIf column.DataType Is GetType(DateTime) Then
      Return SqlDbType.DateTime

    ElseIf column.DataType Is GetType(Date) Then
      Return SqlDbType.DateTime

    ElseIf column.DataType Is GetType(Boolean) Then
      Return SqlDbType.Bit

    ElseIf column.DataType Is GetType(Byte()) Then
      Return SqlDbType.VarBinary

    Else
      Return SqlDbType.BigInt

    End If

  End Function

  'For fixed size
  Private Function GetSizeByType(ByVal type As SqlDbType) As Int32

    ' Fallback size when the column gives none: 1 for Bit, 4 for the listed numeric types, and 0
    ' otherwise, which leaves variable-length types unsized.
    If type = SqlDbType.Bit Then
      Return 1
    ElseIf type = SqlDbType.Int OrElse type = SqlDbType.BigInt OrElse type = SqlDbType.Decimal OrElse type = SqlDbType.Float Then
      Return 4
    Else
      Return 0
    End If

  End Function

  ''' <summary>
  ''' Left empty because the select text inlines filter and sort and takes no parameters.
  ''' </summary>
  Protected Overridable Sub InitSelectParameters()


  End Sub

  ''' <summary>
  ''' Creates one parameter per column except the key and underscore-prefixed columns, in table
  ''' order. CreateInsertQuery builds both its column list and its value list from this order, so
  ''' the two stay aligned.
  ''' </summary>
  Protected Overridable Sub InitInsertParameters()
    Dim command As SqlClient.SqlCommand = Me.InsertCommand
    command.Parameters.Clear()
    Dim param As SqlParameter

    For Each column As DataColumn In Me.Table.Columns

      If column Is Me.IdColumn OrElse column.ColumnName.StartsWith("_") Then Continue For
      param = command.CreateParameter
      param.ParameterName = "@" + column.ColumnName
      param.SourceColumn = column.ColumnName
      param.Value = column.DefaultValue
      param.SqlDbType = Me.GetSqlDbType(column)

      ' MaxLength is -1 for unlimited columns, so it is clamped to 0 and then replaced by the
      ' fixed size: an Integer column ends at 4, while a string column stays 0.
      param.Size = CInt(IIf(column.MaxLength < 0, 0, column.MaxLength))
      'For fixed size
      If param.Size = 0 Then param.Size = Me.GetSizeByType(param.SqlDbType)
      command.Parameters.Add(param)

    Next

  End Sub

  ''' <summary>
  ''' Unlike insert, the key is kept here. It is bound to the row's Original version so the WHERE
  ''' clause matches the stored row even if the key was edited in memory.
  ''' </summary>
  Protected Overridable Sub InitUpdateParameters()
    Dim command As SqlClient.SqlCommand = Me.UpdateCommand
    command.Parameters.Clear()
    Dim param As SqlParameter

    For Each column As DataColumn In Me.Table.Columns

      If column.ColumnName.StartsWith("_") Then Continue For
      param = command.CreateParameter
      param.ParameterName = "@" + column.ColumnName
      If column Is Me.IdColumn Then param.SourceVersion = DataRowVersion.Original Else param.SourceVersion = DataRowVersion.Current
      param.SourceColumn = column.ColumnName
      param.Value = column.DefaultValue
      param.SqlDbType = Me.GetSqlDbType(column)
      param.Size = CInt(IIf(column.MaxLength < 0, 0, column.MaxLength))
      'For fixed size
      If param.Size = 0 Then param.Size = Me.GetSizeByType(param.SqlDbType)

      command.Parameters.Add(param)

    Next

  End Sub

  ''' <summary>
  ''' Only the key and any non-underscore _sysactive or _ts columns get parameters. Whether a
  ''' _sysactive parameter exists decides, in CreateDeleteQuery, between a logical and a physical
  ''' delete.
  ''' </summary>
  Protected Overridable Sub InitDeleteParameters()
    Dim command As SqlClient.SqlCommand = Me.DeleteCommand
    command.Parameters.Clear()
    Dim param As SqlParameter

    For Each column As DataColumn In Me.Table.Columns

      If (Not column Is Me.IdColumn AndAlso Not column.ColumnName.StartsWith("_") AndAlso (column.ColumnName.ToLower.EndsWith(_SYSACTIVE) OrElse column.ColumnName.ToLower.EndsWith(_TS))) OrElse column Is Me.IdColumn Then
        param = command.CreateParameter
        param.ParameterName = "@" + column.ColumnName
        param.SourceColumn = column.ColumnName
        If column Is Me.IdColumn Then
          param.SourceVersion = System.Data.DataRowVersion.Original
        End If

        If column.ColumnName.ToLower.EndsWith(_SYSACTIVE) Then
          param.Value = 0
        Else
          param.Value = column.DefaultValue
        End If
        param.SqlDbType = Me.GetSqlDbType(column)

        param.Size = CInt(IIf(column.MaxLength < 0, 0, column.MaxLength))
        'For fixed size
        If param.Size = 0 Then param.Size = Me.GetSizeByType(param.SqlDbType)
        command.Parameters.Add(param)
      End If
    Next

  End Sub

  ''' <summary>
  ''' Joins each parameter's SourceColumn with commas, in collection order.
  ''' </summary>
  Private Function CreateColumns(ByVal parameters As SqlParameterCollection) As String

    CreateColumns = ""
    Dim parameter As SqlParameter
    Dim i As Integer = 0
    For Each parameter In parameters
      CreateColumns &= parameter.SourceColumn
      If i < parameters.Count - 1 Then CreateColumns &= ", "
      i += 1
    Next

  End Function

  ''' <summary>
  ''' The separator test counts all columns, skipped ones included, so a skipped last column leaves
  ''' a trailing comma that the final step trims. Columns A, B, _x give "A, B, " and then "A, B".
  ''' </summary>
  Private Function CreateColumns() As String

    CreateColumns = ""
    Dim column As DataColumn
    Dim i As Integer = 0
    For Each column In Table.Columns
      If Not column.ColumnName.StartsWith("_") Then
        CreateColumns &= column.ColumnName
        If i < Table.Columns.Count - 1 Then CreateColumns &= ", "
      End If
      i += 1
    Next
    If CreateColumns.EndsWith(", ") Then CreateColumns = CreateColumns.Remove(CreateColumns.Length - 2, 2)

  End Function

  Protected Overridable Sub CreateSelectQuery()

    Dim command As SqlClient.SqlCommand = Me.SelectCommand
    Dim columns As String = ""
    Dim values As String = ""

    Dim i As Integer

    i = 0
    columns = CreateColumns()
    command.CommandText = SQL_SELECT
    command.CommandText = command.CommandText.Replace("@table", Table.TableName)
    command.CommandText = command.CommandText.Replace("@columns", columns)
    command.CommandText = command.CommandText.Replace("@where", CStr(IIf(FilterExpr <> "", "WHERE " & FilterExpr, "")))
    command.CommandText = command.CommandText.Replace("@orderby", CStr(IIf(SortExpr <> "", "ORDER BY " & SortExpr, "")))

  End Sub

  ''' <summary>
  ''' Example: RowsInPage 10, PageCount 3, table T with key Id and column T_sysactive, filter x&gt;1
  ''' and no sort gives SELECT TOP (10) Id FROM T WHERE Id NOT IN ( SELECT TOP ((3 - 1) * 10) Id
  ''' FROM T WHERE T_sysactive = 1 AND x&gt;1 ORDER BY Id ) AND T_sysactive = 1 AND x&gt;1 ORDER BY
  ''' Id. That returns the 21st to 30th keys, and only the keys.
  ''' </summary>
  Protected Overridable Sub CreateSelectPageQuery()

    Dim sql As String = SQL_PAGE_SELECT
    sql = sql.Replace("@rowsinpage", RowsInPage.ToString)
    sql = sql.Replace("@pagecount", PageCount.ToString)
    sql = sql.Replace("@table", Table.TableName)
    sql = sql.Replace("@uniid", IdColumn.ColumnName)

    Dim sysActiveField As String = Me.SysActiveFieldName()
    ' With neither condition, the inner WHERE and the outer AND both vanish, while the outer query
    ' keeps its own WHERE for NOT IN.
    If sysActiveField = "" And FilterExpr = "" Then
      sql = sql.Replace("@where", "")
      sql = sql.Replace("@and", "")
    Else
      sql = sql.Replace("@where", "WHERE")
      sql = sql.Replace("@and", "AND")
    End If
    If sysActiveField <> "" And FilterExpr <> "" Then
      sql = sql.Replace("@_and", "AND")
    Else
      sql = sql.Replace("@_and", "")
    End If
    If sysActiveField <> "" Then
      sql = sql.Replace("@sysactive", sysActiveField + " = 1")
    Else
      sql = sql.Replace("@sysactive", "")
    End If
    sql = sql.Replace("@filter", FilterExpr)
    ' The key is added as the last sort term, so rows that tie in SortExpr still keep a fixed
    ' order across the inner and outer queries.
    If SortExpr = "" Then
      sql = sql.Replace("@sort", IdColumn.ColumnName)
    Else
      sql = sql.Replace("@sort", SortExpr + ", " + IdColumn.ColumnName)
    End If

    CType(Me.SelectPageCommand, SqlClient.SqlCommand).CommandText = sql
  End Sub

  Protected Overridable Sub CreateSelectRowsCountCommand()

    Dim sql As String = SQL_ROWS_COUNT
    sql = sql.Replace("@table", Table.TableName)
    Dim sysActiveField As String = Me.SysActiveFieldName()
    If sysActiveField = "" And FilterExpr = "" Then
      sql = sql.Replace("@where", "")
    Else
      sql = sql.Replace("@where", "WHERE")
    End If
    If sysActiveField <> "" And FilterExpr <> "" Then
      sql = sql.Replace("@and", "AND")
    Else
      sql = sql.Replace("@and", "")
    End If
    If sysActiveField <> "" Then
      sql = sql.Replace("@sysactive", sysActiveField + " = 1")
    Else
      sql = sql.Replace("@sysactive", "")
    End If
    sql = sql.Replace("@filter", FilterExpr)

    CType(Me.SelectRowsCountCommand, SqlClient.SqlCommand).CommandText = sql

  End Sub

  Protected Overridable Sub CreateInsertQuery()

    Dim command As SqlClient.SqlCommand = Me.InsertCommand
    Dim columns As String = ""
    Dim values As String = ""

    Dim parameter As SqlParameter
    Dim i As Integer

    i = 0
    columns = CreateColumns(command.Parameters)
    i = 0
    For Each parameter In command.Parameters
      If parameter.ParameterName.ToLower.EndsWith(_SYSACTIVE) Then
        values &= "1"
      ElseIf parameter.ParameterName.ToLower.EndsWith(_TS) Then
        values &= "GETDATE()"
      Else
        values &= parameter.ParameterName
      End If
      If i < command.Parameters.Count - 1 Then values &= ", "
      i += 1
    Next
    command.CommandText = SQL_INSERT
    command.CommandText = command.CommandText.Replace("@table", Table.TableName)
    command.CommandText = command.CommandText.Replace("@columns", columns)
    ' The read-back SELECT lists every non-underscore column, the key included, not only the
    ' inserted ones.
    columns = CreateColumns()
    command.CommandText = command.CommandText.Replace("@selectColumns", columns)
    command.CommandText = command.CommandText.Replace("@values", values)
    command.CommandText = command.CommandText.Replace("@idName", IdColumn.ColumnName)

  End Sub

  Protected Overridable Sub CreateUpdateQuery()

    Dim command As SqlClient.SqlCommand = Me.UpdateCommand
    Dim columns As String = ""
    Dim values As String = ""

    Dim parameter As SqlParameter
    Dim i As Integer

    i = 0
    columns = CreateColumns(command.Parameters)
    For Each parameter In command.Parameters
      If parameter.ParameterName.ToLower.EndsWith(_SYSACTIVE) Then
        values &= parameter.SourceColumn & "=" + "1"
        If i < command.Parameters.Count - 1 Then values &= ", "
      ElseIf parameter.ParameterName.ToLower.EndsWith(_TS) Then
        values &= parameter.SourceColumn & "=" + "GETDATE()"
        If i < command.Parameters.Count - 1 Then values &= ", "
      ElseIf parameter.SourceColumn <> IdColumn.ColumnName Then
        values &= parameter.SourceColumn & "=" + parameter.ParameterName
        If i < command.Parameters.Count - 1 Then values &= ", "
      End If
      i += 1
    Next
    command.CommandText = SQL_UPDATE
    command.CommandText = command.CommandText.Replace("@table", Table.TableName)
    command.CommandText = command.CommandText.Replace("@parameters", values)
    command.CommandText = command.CommandText.Replace("@idName", IdColumn.ColumnName)
    command.CommandText = command.CommandText.Replace("@idValue", "@" & IdColumn.ColumnName)

    command.CommandText = command.CommandText.Replace("@selectColumns", columns)

  End Sub

  Protected Overridable Sub CreateDeleteQuery()

    Dim command As SqlClient.SqlCommand = Me.DeleteCommand
    Dim columns As String = ""
    Dim values As String = ""

    Dim parameter As SqlParameter
    Dim isLogicalDel As Boolean = False
    Dim i As Integer

    i = 0
    columns = CreateColumns()

    For Each parameter In Me.DeleteCommand.Parameters
      If parameter.ParameterName.ToLower.EndsWith(_SYSACTIVE) Then
        isLogicalDel = True
        values &= parameter.SourceColumn & "=" & CStr(parameter.Value)
      ElseIf parameter.ParameterName.ToLower.EndsWith(_TS) Then
        values &= parameter.SourceColumn & "=GETDATE()"
      ElseIf parameter.SourceColumn <> IdColumn.ColumnName Then
        values &= parameter.SourceColumn & "=" + parameter.ParameterName
      End If

      If i < command.Parameters.Count - 1 AndAlso parameter.SourceColumn <> IdColumn.ColumnName Then values &= ", "
      i += 1
    Next
    Me.DeleteCommand.CommandText = CStr(IIf(isLogicalDel, SQL_LOGICAL_DELETE, SQL_DELETE))
    Me.DeleteCommand.CommandText = Me.DeleteCommand.CommandText.Replace("@table", Table.TableName)
    Me.DeleteCommand.CommandText = Me.DeleteCommand.CommandText.Replace("@parameters", values)
    Me.DeleteCommand.CommandText = Me.DeleteCommand.CommandText.Replace("@idName", IdColumn.ColumnName)
    Me.DeleteCommand.CommandText = Me.DeleteCommand.CommandText.Replace("@selectColumns", columns)
    Me.DeleteCommand.CommandText = Me.DeleteCommand.CommandText.Replace("@idValue", "@" & IdColumn.ColumnName)

  End Sub

  ''' <summary>
  ''' The copy keeps only the table and filter, so sort and paging return to the defaults, and its
  ''' commands stay Nothing until Init runs on it.
  ''' </summary>
  Public Function Clone() As Object Implements System.ICloneable.Clone

    Return New SqlCommandInitializer(Me.Table, Me.FilterExpr)

  End Function

  ''' <summary>
  ''' The last matching column wins; an empty string means there is no active-flag column.
  ''' </summary>
  Protected Overridable Function SysActiveFieldName() As String
    SysActiveFieldName = ""

    For Each col As DataColumn In Table.Columns
      If col.ColumnName.ToLower.EndsWith(_SYSACTIVE) Then
        SysActiveFieldName = col.ColumnName
      End If
    Next

  End Function

  ''' <summary>
  ''' Holds an SqlCommand, but is Nothing until Init runs.
  ''' </summary>
  Private _selectCommand As IDbCommand
  Public ReadOnly Property SelectCommand() As IDbCommand Implements IDbCommandInitializer.SelectCommand
    Get
      Return Me._selectCommand
    End Get
  End Property

  Private _selectPageCommand As IDbCommand
  Public ReadOnly Property SelectPageCommand() As IDbCommand Implements IDbCommandInitializer.SelectPageCommand
    Get
      Return Me._selectPageCommand
    End Get
  End Property

  Private _selectRowsCountCommand As IDbCommand
  Public ReadOnly Property SelectRowsCountCommand() As IDbCommand Implements IDbCommandInitializer.SelectRowsCountCommand
    Get
      Return Me._selectRowsCountCommand
    End Get
  End Property

  Private _insertCommand As IDbCommand
  Public ReadOnly Property InsertCommand() As IDbCommand Implements IDbCommandInitializer.InsertCommand
    Get
      Return Me._insertCommand
    End Get
  End Property

  Private _updateCommand As IDbCommand
  Public ReadOnly Property UpdateCommand() As IDbCommand Implements IDbCommandInitializer.UpdateCommand
    Get
      Return Me._updateCommand
    End Get
  End Property

  Private _deleteCommand As IDbCommand
  Public ReadOnly Property DeleteCommand() As IDbCommand Implements IDbCommandInitializer.DeleteCommand
    Get
      Return Me._deleteCommand
    End Get
  End Property

  Private _table As DataTable
  Public Property Table() As DataTable Implements IDbCommandInitializer.Table
    Get
      Return Me._table
    End Get
    Set(ByVal Value As DataTable)
      Me._table = Value
    End Set
  End Property

  ''' <summary>
  ''' Recomputed on every read: the first column that is both Unique and AutoIncrement, or Nothing
  ''' if there is none.
  ''' </summary>
  Public ReadOnly Property IdColumn() As DataColumn Implements IDbCommandInitializer.IdColumn
    Get
      For Each col As DataColumn In Me.Table.Columns
        If col.Unique AndAlso col.AutoIncrement Then Return col
      Next
      Return Nothing
    End Get
  End Property

  Private _filterExpr As String
  Public Property FilterExpr() As String Implements IDbCommandInitializer.FilterExpr
    Get
      Return _filterExpr
    End Get
    Set(ByVal Value As String)
      _filterExpr = Value
    End Set
  End Property

  Private _sortExpr As String
  Public Property SortExpr() As String Implements IDbCommandInitializer.SortExpr
    Get
      Return _sortExpr
    End Get
    Set(ByVal Value As String)
      _sortExpr = Value
    End Set
  End Property

  Private _rowsInPage As Integer
  Public Property RowsInPage() As Integer Implements IDbCommandInitializer.RowsInPage
    Get
      Return _rowsInPage
    End Get
    Set(ByVal Value As Integer)
      _rowsInPage = Value
    End Set
  End Property

  Private _pageCount As Integer
  ''' <summary>
  ''' A 1-based page number: page n skips (n - 1) * RowsInPage keys.
  ''' </summary>
  Public Property PageCount() As Integer Implements IDbCommandInitializer.PageCount
    Get
      Return _pageCount
    End Get
    Set(ByVal Value As Integer)
      _pageCount = Value
    End Set
  End Property


End Class

''' <summary>
''' Base for classes that load one record by id into a DataTable and total the cash paid against it.
''' The constructor stores the id and the shared connection, then calls the subclass's
''' RefreshFromDatabase, which fills MyDataTable. PayedSum asks the subclass for an income query and
''' an outgoing SUM query through GetPayedSumInOutSql and nets the two results.
''' </summary>
Public MustInherit Class AbstractDataClass

    Protected SqlConn As SqlClient.SqlConnection
    Protected MyID As Integer
    Protected MyDataTable As DataTable

    Public MustOverride Sub RefreshFromDatabase()
    Public MustOverride Sub GetPayedSumInOutSql(ByRef _in As String, ByRef _out As String)

    Public ReadOnly Property MainTable() As DataTable
        Get
            Return Me.MyDataTable
        End Get
    End Property

    Public Sub New(ByVal id As Integer, ByVal sql_conn As SqlClient.SqlConnection)
        Me.MyID = id
        Me.SqlConn = sql_conn
        ' This overridable call runs before the subclass constructor body continues, so an
        ' override can rely only on MyID and SqlConn being set.
        Me.RefreshFromDatabase()
    End Sub

    Public Function NotEmpty() As Boolean
        Return (Me.MyDataTable.Rows.Count > 0)
    End Function

    ''' <summary>
    ''' Without an override this returns Nothing.
    ''' </summary>
    Public Overridable Function GetCashReceiptDatatable() As DataTable
    End Function

    ''' <summary>
    ''' Returns income minus outgoing payments. A mode or type argument of 0 or less adds no filter.
    ''' SqlConn must be closed on entry, because it is opened here and closed on exit.
    ''' </summary>
    Public Function PayedSum(ByVal income As Boolean, ByVal outcome As Boolean, Optional ByVal PaymentMode As Integer = 0, Optional ByVal PaymentModeNot As Integer = 0, Optional ByVal InvoiceTypeNot As Integer = 0) As Decimal
        Dim sql_conn As SqlClient.SqlConnection = Nothing
        Dim sql_command As SqlClient.SqlCommand
        Dim sql_trans As SqlClient.SqlTransaction = Nothing
        Dim sql_sum_in As String = Nothing
        Dim sql_sum_out As String = Nothing
        Dim sql_add As String
        Dim returnSUM As Decimal

        Try
            returnSUM = 0
            sql_conn = Me.SqlConn
            sql_conn.Open()

            sql_command = sql_conn.CreateCommand
            sql_trans = sql_conn.BeginTransaction("PayedSum")
            sql_command.Connection = sql_conn
            sql_command.Transaction = sql_trans

            Me.GetPayedSumInOutSql(sql_sum_in, sql_sum_out)

            sql_add = ""
            If (PaymentMode > 0) Then
                sql_add += " AND cashreg_cashregtype_UniId=" + PaymentMode.ToString
            End If
            If (PaymentModeNot > 0) Then
                sql_add += " AND cashreg_cashregtype_UniId<>" + PaymentModeNot.ToString
            End If
            If (InvoiceTypeNot > 0) Then
                sql_add += " AND inv_invtype_UniId<>" + InvoiceTypeNot.ToString
            End If
            ' Substring(5) drops the leading " AND ". So PaymentMode=2 with InvoiceTypeNot=3
            ' appends " AND (cashreg_cashregtype_UniId=2 AND inv_invtype_UniId<>3)" to both
            ' queries.
            If (sql_add.Length > 0) Then
                sql_add = sql_add.Substring(5)
                sql_sum_in += " AND (" + sql_add + ")"
                sql_sum_out += " AND (" + sql_add + ")"
            End If

            If (income) Then
                sql_command.CommandText = sql_sum_in
                returnSUM += sql_command.ExecuteScalar
            End If
            If (outcome) Then
                sql_command.CommandText = sql_sum_out
                returnSUM -= sql_command.ExecuteScalar
            End If

            sql_trans.Commit()

        Finally
            ' After Commit, the Rollback raises InvalidOperationException, which is swallowed, so
            ' only a failed run is actually rolled back.
            Try
                If (sql_trans IsNot Nothing) Then sql_trans.Rollback()
            Catch ex As InvalidOperationException
            End Try
            If (sql_conn.State <> ConnectionState.Closed) Then
                sql_conn.Close()
            End If
        End Try
        Return returnSUM
    End Function

End Class

' Sends invoice and cash receipt rows read from bookkeeping views through a LibraSender, then
' marks each sent document as delivered in its source table. SendBookkeeping runs SendDocuments
' twice: first for invoices, then for cash receipts. Each pass reads the header rows, loads each
' header's detail rows, sends them, and stores the delivered ID that comes back. A single
' LibraSender field is built from the center settings on the first pass that finds rows, is reused
' by the second pass, and is closed once at the end.
Imports CaltaVik
Imports System.Data.SqlClient
Imports BookkeepingSending


Public Class BookkeepingSender
    Inherits CaltaVik.AbstractModel

    ''' <summary>
    ''' Event type passed to Globals.WriteToLog for every entry this class writes.
    ''' </summary>
    Private Const EVENTTYPE_ID As Integer = 141
    ''' <summary>
    ''' Key column names, used to sort the headers, build the detail filter and label error
    ''' messages.
    ''' </summary>
    Private Const INVOICE_UNIID_NAME As String = "inv_UniId"
    Private Const CASHRECEIPT_UNIID_NAME As String = "cashrec_UniId"

    Private Const SQL_SELECT_SETTINGS As String = "SELECT " & _
                                    "center_LibraServerNameTest, " & _
                                    "center_LibraServerNameLive, " & _
                                    "center_LibraUsername, " & _
                                    "center_LibraPassword, " & _
                                    "center_LibraStartSessionDB, " & _
                                    "center_LibraPldDBTest, " & _
                                    "center_LibraPldDBLive, " & _
                                    "center_LibraTest " & _
                                "FROM istCenterSettings "

    Private Const SQL_SELECT_INVOICES As String = "SELECT * " & _
                                                  "FROM isvBookkeeping_LibraInvoice " & _
                                                  "ORDER BY inv_UniId"

    Private Const SQL_SELECT_INVOICEDETAILS As String = "SELECT * " & _
                                                        "FROM isvBookkeeping_LibraInvoiceDetail " & _
                                                        "WHERE @filter "

    Private Const SQL_SELECT_CASHRECEIPTS As String = "SELECT * " & _
                                                        "FROM isvBookkeeping_LibraCashReceipt " & _
                                                         "ORDER BY cashrec_UniId"

    Private Const SQL_SELECT_CASHRECEIPTDETAILS As String = "SELECT * " & _
                                                            "FROM isvBookkeeping_LibraCashReceiptDetail " & _
                                                            "WHERE @filter "

    ''' <summary>
    ''' Sets the delivered flag, today's date (dbo.GetDateOnly strips the time) and the ID returned
    ''' by the sender.
    ''' </summary>
    Private Const SQL_UPDATE_INVOICE As String = "UPDATE istInvoice " & _
                                                    "SET inv_Delivered = 1, " & _
                                                            "inv_DeliveredDate = dbo.GetDateOnly(GETDATE()), " & _
                                                            "inv_DeliveredID = @DeliveredID " & _
                                                    "WHERE inv_UniId = @UniId "

    Private Const SQL_UPDATE_CASHRECEIPT As String = "UPDATE istCashReceipt " & _
                                                        "SET cashrec_Delivered = 1, " & _
                                                             "cashrec_DeliveredDate = dbo.GetDateOnly(GETDATE()), " & _
                                                            "cashrec_DeliveredID = @DeliveredID " & _
                                                        "WHERE cashrec_UniId = @UniId "

    ''' <summary>
    ''' Set at the start of each SendBookkeeping call; Log dereferences it.
    ''' </summary>
    Private logger As AgentLogger = Nothing
    ''' <summary>
    ''' Created on the first pass that finds documents, then reused by the next pass.
    ''' </summary>
    Private sender As LibraSender = Nothing
    ''' <summary>
    ''' Set by reference to the number of header rows read, not the number sent successfully.
    ''' </summary>
    Private invoicecount As Integer = 0
    Private cashreceiptcount As Integer = 0


    Public Sub New(ByVal conn As SqlConnection)
        MyBase.New(conn)
    End Sub


    ''' <summary>
    ''' Returns True only when both passes finish. If an exception escapes a pass, it is logged and
    ''' the function ends with the default False. A failure in the invoice pass, such as building
    ''' the sender, also skips the cash receipt pass.
    ''' </summary>
    Public Function SendBookkeeping(ByVal _logger As AgentLogger) As Boolean
        logger = _logger
        Try
            'Send the invoices
            SendDocuments(invoicecount, INVOICE_UNIID_NAME, SQL_SELECT_INVOICES, SQL_SELECT_INVOICEDETAILS, SQL_UPDATE_INVOICE)
            'Send cashreceipts
            SendDocuments(cashreceiptcount, CASHRECEIPT_UNIID_NAME, SQL_SELECT_CASHRECEIPTS, SQL_SELECT_CASHRECEIPTDETAILS, SQL_UPDATE_CASHRECEIPT)

            Return True
        Catch ex As Exception
            Log(ex.ToString, "", EventLogEntryType.Error)
        Finally
            ' Closes the session opened in BuildLibraSender on both success and failure.
            If sender IsNot Nothing Then
                sender.CloseSession()
            End If

            ' For example, three invoices with one failing still log "Invoice: 3".
            Log("Invoice: " & invoicecount & ", CashReceipt: " & cashreceiptcount, "", EventLogEntryType.Information)
        End Try
    End Function


    ''' <summary>
    ''' Errors are caught per document, so a bad document is logged and left undelivered while the
    ''' loop continues with the next one.
    ''' </summary>
    Private Sub SendDocuments(ByRef documentcounter As Integer, ByVal uniidname As String, ByVal sqlheader As String, ByVal sqldetail As String, ByVal sqlupdate As String)
        Dim docs As New DataTable
        Dim headers As DataView

        InitDataAdapterSelectCommand(sqlheader)
        DataAdapter.Fill(docs)
        headers = New DataView(docs)
        headers.Sort = uniidname
        documentcounter = headers.Count
        ' A sender is built only when there is something to send. A failure here is not caught per
        ' document, so it ends the whole pass.
        If documentcounter > 0 AndAlso sender Is Nothing Then
            sender = BuildLibraSender()
        End If

        Dim current As String = ""
        For Each dv As DataRowView In headers
            current = dv(uniidname)
            Try
                ' For invoices this gives WHERE inv_UniId = @UniIdFilter. The command is rebuilt
                ' on each iteration, so parameters do not pile up.
                InitDataAdapterSelectCommand(sqldetail.Replace("@filter", uniidname & " = @UniIdFilter"))
                DataAdapter.SelectCommand.Parameters.AddWithValue("@UniIdFilter", current)
                Dim dt As New DataTable
                DataAdapter.Fill(dt)

                ' Runs only if SendDocument returns without throwing; its return value becomes the
                ' delivered ID.
                SetDocumentDelivered(sqlupdate, current, sender.SendDocument(dv, dt))
            Catch ex As Exception
                ' Reads Bizszam from the header row, so the view must expose that column or this
                ' log call throws too.
                Log(uniidname & "=" & current & ": " & ex.ToString, dv("Bizszam"), EventLogEntryType.Error)
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Reads only the first settings row; an empty settings table throws and aborts the pass.
    ''' </summary>
    Private Function BuildLibraSender() As LibraSender
        InitDataAdapterSelectCommand(SQL_SELECT_SETTINGS)
        Dim dt As New DataTable
        DataAdapter.Fill(dt)

        Dim LibraTest As Boolean
        Dim PldDB, PldDBTest, Username, Password As String
        Dim StartSessionDB As String
        Dim ServerNameTest As String = CType(dt.Rows(0)("center_LibraServerNameTest"), String)
        Dim ServerNameLive As String = CType(dt.Rows(0)("center_LibraServerNameLive"), String)
        Username = CType(dt.Rows(0)("center_LibraUsername"), String)
        Password = CType(dt.Rows(0)("center_LibraPassword"), String)

        StartSessionDB = dt.Rows(0)("center_LibraStartSessionDB")
        PldDBTest = CType(dt.Rows(0)("center_LibraPldDBTest"), String)
        PldDB = CType(dt.Rows(0)("center_LibraPldDBLive"), String)
        LibraTest = CType(dt.Rows(0)("center_LibraTest"), Boolean)

        Dim ls As New LibraSender(Connection, _
            LibraTest, _
            ServerNameTest, ServerNameLive, _
            Username, Password, _
            StartSessionDB, _
            PldDBTest, PldDB)

        ' The session opened here is closed by SendBookkeeping.
        ls.InitSession()

        Return ls
    End Function


    ''' <summary>
    ''' Replaces the adapter's select command on every call, so callers must add parameters
    ''' afterward. The connection timeout is reused as the command timeout.
    ''' </summary>
    Private Sub InitDataAdapterSelectCommand(ByVal sql As String)
        DataAdapter.SelectCommand = New SqlCommand(sql, Connection)
        DataAdapter.SelectCommand.CommandTimeout = Connection.ConnectionTimeout
    End Sub


    ''' <summary>
    ''' Each message goes both to the agent logger and to the global log; bizszam reaches only the
    ''' global log.
    ''' </summary>
    Private Sub Log(ByVal msg As String, Optional ByVal bizszam As String = "", Optional ByVal type As EventLogEntryType = EventLogEntryType.Error)
        logger.log(msg, "SendBookkeeping", type, False)
        Call Globals.WriteToLog(EVENTTYPE_ID, "BookkeepingSender", msg, bizszam, "", "", Nothing)
    End Sub


    Private Sub SetDocumentDelivered(ByVal sql As String, ByVal uniid As String, ByVal deliveredid As String)
        Using cmd As New SqlCommand(sql, Connection)
            cmd.CommandTimeout = Connection.ConnectionTimeout
            cmd.Parameters.AddWithValue("@UniId", uniid)
            ' A Nothing delivered ID is stored as an empty string.
            cmd.Parameters.AddWithValue("@DeliveredID", If(deliveredid, ""))
            ' Opens the connection only if it was closed and closes it afterward, so an already
            ' open connection is left as the caller had it.
            Dim wasClosed As Boolean = (Connection.State = ConnectionState.Closed)
            If wasClosed Then Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                If wasClosed Then Connection.Close()
            End Try
        End Using
    End Sub

End Class

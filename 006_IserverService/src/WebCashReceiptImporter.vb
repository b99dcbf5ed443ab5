' Pulls cash receipts and web reservations from the web portal into the local database. Each
' import reads its receive URL, answer URL and TLS 1.2 flag from the center settings, fetches XML
' with WebClientForXml, and hands it to a control class that imports and answers the items. The
' reservation import sends a stored last-imported id as the lastid parameter and writes that id
' back after a run without exceptions. Both methods set the shared isTLS12 field before they use
' it.
Imports ReservationInterface
Imports System.Data.SqlClient
Imports System.Collections.Specialized

Public Class WebCashReceiptImporter

    Private Const SQL_SELECT_CASHRECIMPORTSETTINGS As String = "SELECT center_WebCashReceiptReceiveURL, center_WebCashReceiptAnswerURL, center_WebTLS12 FROM istCenterSettings "

    Private Const SQL_SELECT_RESIMPORTSETTINGS As String = "SELECT center_WebReservationReceiveURL, center_WebReservationAnswerURL, center_WebTLS12 FROM istCenterSettings "

    ' The agent job whose value keeps the web id of the last reservation imported; the portal is asked for the later ones only.
    Private Const JOB_WEBRESERVATIONIMPORT As String = "WebReservationImport"

    Private conn As SqlConnection
    Private logger As AgentLogger
    Private isTLS12 As Boolean

    Public Sub New(ByVal conn As SqlConnection, ByVal logger As AgentLogger)
        Me.conn = conn
        Me.logger = logger
    End Sub

    Public Sub WebCashReceiptImport()

        'Nutra kérdezés
        Dim tab As DataTable = CaltaVik.Globals.ExecuteReader(SQL_SELECT_CASHRECIMPORTSETTINGS, conn, Nothing, False, Nothing, -1)
        Dim answerUrl As String
        ' Only the first settings row is used. These reads sit outside the Try, so a missing row
        ' or a DBNull value raises to the caller instead of being logged.
        Dim receiveUrl As String = CStr(tab.Rows(0)("center_WebCashReceiptReceiveURL"))
        answerUrl = CStr(tab.Rows(0)("center_WebCashReceiptAnswerURL"))
        isTLS12 = CType(tab.Rows(0)("center_WebTLS12"), Boolean)

        If receiveUrl.Length = 0 Then
            logger.log("WebCashReceiptReceiveURL empty.", "WebCashReceiptImport", EventLogEntryType.Warning, False)
            Exit Sub
        End If
        ' A missing answer URL only gives a warning: the import still runs, and the empty URL is
        ' passed to WebCashReceiptControl.
        If answerUrl.Length = 0 Then
            logger.log("WebCashReceiptAnswerURL empty.", "WebCashReceiptImport", EventLogEntryType.Warning, False)
        End If

        Try
            Dim client As WebClientForXml = Nothing
            client = New WebClientForXml(receiveUrl, isTLS12)
            ' An empty dictionary means the request carries no extra parameters.
            Dim xml As String = client.Receive(New StringDictionary)
            Dim cashRecControl As New WebCashReceiptControl(xml, conn, answerUrl, logger.eLog, isTLS12)
            cashRecControl.Import()
        Catch ex As Exception
            ReservationInterface.CashRecLogger.Log(ReservationInterface.ReservationInterfaceEventType.cashRecWebReceiptImportError, Nothing, "WebCashReceiptImport: " & ex.ToString, logger.eLog)
        End Try
    End Sub

    ''' <summary>
    ''' The web reservations, fetched and imported as the cash receipts are; WebReservationControl
    ''' answers each to the reservation answer URL.
    ''' </summary>
    Public Sub WebReservationImport()
        Dim settings As DataRow = CaltaVik.Globals.ExecuteReader(SQL_SELECT_RESIMPORTSETTINGS, conn, Nothing, False, Nothing, -1).Rows(0)
        isTLS12 = CType(settings("center_WebTLS12"), Boolean)
        Try
            ' The stored id goes out as the lastid parameter, so the portal is only asked for
            ' newer reservations.
            Dim lastid As Integer = CaltaVik.AgentJob.GetAgentJobValue(conn, JOB_WEBRESERVATIONIMPORT)
            Dim urlParam As New StringDictionary
            urlParam.Add("lastid", lastid.ToString())
            Dim xml As String = New WebClientForXml(CStr(settings("center_WebReservationReceiveURL")), isTLS12).Receive(urlParam)
            Call New WebReservationControl(xml, conn, settings("center_WebReservationAnswerURL").ToString(), logger.eLog, isTLS12).Import(lastid)
            ' Reached only when the fetch and Import both finish, so after a failure the next run
            ' asks again from the same stored id.
            CaltaVik.AgentJob.UpdateAgentJobValue(conn, JOB_WEBRESERVATIONIMPORT, JOB_WEBRESERVATIONIMPORT, lastid)
        Catch ex As Exception
            ReservationInterface.ResLogger.Log(ReservationInterface.ReservationInterfaceEventType.ReservationError, Nothing, "WebReservationImport: " & ex.ToString, logger.eLog)
        End Try
    End Sub
End Class

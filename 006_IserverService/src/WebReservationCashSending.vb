' Sends the cash receipts of web reservations to the portal one at a time and marks each accepted
' one as delivered. WebCashReceiptExport reads the send URL and TLS flag into fields and loads the
' receipt view. For each row it builds a one-payment XML document, posts it, and checks the reply.
' GetPaymentsImportedCount turns the reply into an empty string for success, or into the raw reply
' otherwise. Only success runs the delivered update; any other outcome is logged for that receipt
' without stopping the loop. CashSendSending relies on WebCashReceiptExport having set sendUrl and
' isTLS12 first.
Imports ReservationInterface
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Collections.Specialized

Public Class WebReservationCashSending

    Private Const SQL_SELECT_SENDURL As String = "SELECT center_WebCashreceiptSendURL, center_WebTLS12 FROM istCenterSettings "

    Private Const SQL_SELECT_CASHRECEIPTS As String = "SELECT * FROM isvReservationCashWeb "

    ''' <summary>
    ''' The parameter name is replaced as text by the receipt id in the loop; it is not bound as a
    ''' SQL parameter.
    ''' </summary>
    Private Const UPDATE_CASHRECEIPT As String = _
                "UPDATE istCashReceipt " & _
                "SET cashrec_WebDelivered = 1 " & _
                "WHERE cashrec_UniId = @cashrec_UniId "

    Private conn As SqlConnection
    Private logger As AgentLogger
    Private sendUrl As String
    Private isTLS12 As Boolean

    Public Sub New(ByVal conn As SqlConnection, ByVal logger As AgentLogger)
        Me.conn = conn
        Me.logger = logger
    End Sub

    '----------------------------------------------------------
    ' Actual Sending
    '----------------------------------------------------------
    Public Sub WebCashReceiptExport()

        'Nutra kérdezés
        Dim tab As DataTable = CaltaVik.Globals.ExecuteReader(SQL_SELECT_SENDURL, conn, Nothing, False, Nothing, -1)
        ' The values go into fields because CashSendSending reads them again for every receipt.
        sendUrl = CStr(tab.Rows(0)("center_WebCashreceiptSendURL"))
        isTLS12 = CType(tab.Rows(0)("center_WebTLS12"), Boolean)
        'ha nincs címe nincs küldés
        If sendUrl.Length = 0 Then
            logger.log("WebCashReceiptSendURL empty.", "WebCashReceiptExport", EventLogEntryType.Warning, False)
            Exit Sub
        End If

        Dim dataTable As DataTable = CaltaVik.Globals.ExecuteReader(SQL_SELECT_CASHRECEIPTS, conn, Nothing, False, Nothing, -1)
        Dim dataView As New DataView(dataTable)
        ' Sorting by cashrec_UniId sends the receipts in ascending id order.
        dataView.Sort = "cashrec_UniId"

        For Each dataRowView As DataRowView In dataView
            ' One Try per row: a failed send is logged against that row, and the loop goes on with
            ' the next receipt.
            Try
                'KÜLDÉS
                Dim xmlAnswer As String = CashSendSending(CashSendXmlBuild(dataRowView))

                ' An empty answer is the success signal from GetPaymentsImportedCount; only then
                ' is the receipt flagged with cashrec_WebDelivered = 1.
                If xmlAnswer = "" Then
                    'MENTÉS
                    CaltaVik.Globals.ExecuteNonQurey(UPDATE_CASHRECEIPT.Replace("@cashrec_UniId", CStr(dataRowView("cashrec_UniId"))), conn, False)

                    ReservationInterface.CashRecLogger.Log(ReservationInterface.ReservationInterfaceEventType.cashRecWebSend, dataRowView.Row, Nothing, logger.eLog)
                Else
                    ' Any other answer is the portal's raw reply; throwing it sends it to the
                    ' Catch, where it is logged with the row.
                    Throw New ResException(xmlAnswer)
                End If
            Catch ex As Exception
                ReservationInterface.CashRecLogger.Log(ReservationInterface.ReservationInterfaceEventType.cashRecWebSendError, dataRowView.Row, ex.ToString, logger.eLog)
            End Try
        Next
    End Sub

    Private Function CashSendXmlBuild(ByVal dr As DataRowView) As XmlDocument
        Dim cashXmlDoc As New XmlDocument

        'Create Header
        cashXmlDoc.InsertBefore(cashXmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing), cashXmlDoc.DocumentElement)

        Dim rootNode As XmlNode = cashXmlDoc.CreateElement("payments")
        cashXmlDoc.AppendChild(rootNode)

        Dim nodeParent As XmlNode = cashXmlDoc.CreateElement("payment")
        rootNode.AppendChild(nodeParent)

        '  - BusinessCaseID
        AddNewNode(cashXmlDoc, nodeParent, "BusinessCaseID", CStr(dr("res_WebReservationId")))

        '  - Description
        AddNewNode(cashXmlDoc, nodeParent, "Description", CStr(dr("cashrec_Name")))

        '  - VoucherKind
        AddNewNode(cashXmlDoc, nodeParent, "VoucherKind", GetVoucherKind(dr))

        '  - VoucherId
        AddNewNode(cashXmlDoc, nodeParent, "VoucherID", GetVoucherID(dr))

        '  - SatementNo / No association with a bankstatement here 
        AddNewNode(cashXmlDoc, nodeParent, "StatementNo", "0")

        '  - SstatementLineNo / No association with a bankstatement here 
        AddNewNode(cashXmlDoc, nodeParent, "StatementLineNo", "0")

        '  - TotalAmount
        AddNewNode(cashXmlDoc, nodeParent, "TotalAmount", GetPriceVal(dr, "cashrec_PriceSum"))

        '  - Currency
        AddNewNode(cashXmlDoc, nodeParent, "Currency", CStr(dr("curr_Name")))

        '  - BookingDate                +
        AddNewNode(cashXmlDoc, nodeParent, "BookingDate", GetBookingDate(dr))

        '  - VarSymbol       =üres
        AddNewNode(cashXmlDoc, nodeParent, "VarSymbol", "0")

        '  - SpecSymbol       = üres
        AddNewNode(cashXmlDoc, nodeParent, "SpecSymbol", "0")

        '  - BaseAmount
        AddNewNode(cashXmlDoc, nodeParent, "BaseAmount", GetPriceVal(dr, "cashrec_PriceBase"))

        '  - BaseCurrency
        AddNewNode(cashXmlDoc, nodeParent, "BaseCurrency", CStr(dr("rescurrname")))

        Return cashXmlDoc
    End Function

    ''' <summary>
    ''' Each value goes in as a text node, so characters such as &lt; and &amp; are escaped when the
    ''' document is written.
    ''' </summary>
    Private Sub AddNewNode(ByVal cashXmlDoc As XmlDocument, ByRef nodeParent As XmlNode, ByVal childElementName As String, ByVal childValue As String)
        Dim nodeChild As XmlNode = cashXmlDoc.CreateElement(childElementName)
        nodeChild.AppendChild(cashXmlDoc.CreateTextNode(childValue))
        nodeParent.AppendChild(nodeChild)
    End Sub

    Private Function GetPriceVal(ByVal drv As DataRowView, ByVal fieldname As String) As String
        ' Takes the current culture's text for the Double and then swaps a decimal comma for a
        ' dot; for example, 1234,5 under a comma culture becomes 1234.5.
        Return CDbl(drv(fieldname)).ToString().Replace(",", ".")
    End Function

    Private Function GetVoucherKind(ByVal dr As DataRowView) As String
        Dim voucherKind As String = ""

        ' Payment mode 2 gives BankTransfer and mode 4 gives PaymentCardOnTerminal; any other mode
        ' falls through to the cash register direction below.
        If dr("paymode_UniId") = 2 Then
            voucherKind = "BankTransfer"
        End If
        If dr("paymode_UniId") = 4 Then
            voucherKind = "PaymentCardOnTerminal"
        End If

        If voucherKind = "" Then
            Dim cashRegInOutBool As Boolean = CType(dr("cashreg_InOut"), Boolean)

            ' A true cashreg_InOut gives CashIn, and false gives CashOut.
            If cashRegInOutBool Then
                voucherKind = "CashIn"
            Else
                voucherKind = "CashOut"
            End If
        End If

        Return voucherKind
    End Function

    Private Function GetVoucherID(ByVal dr As DataRowView) As String
        ' The receipt number, a slash, and the last two digits of the four-digit receipt year;
        ' number 57 in year 2019 gives 57/19.
        Return CStr(dr("cashrec_number")) & "/" & (CDate(dr("cashrec_Date"))).Year.ToString().Substring(2, 2)
    End Function

    'BookingDate 	DateTime 	from CashRec.BankReceiptDate if the VoucherKind è BankTransfer; otherwise from CashRec.Date 
    Private Function GetBookingDate(ByVal dr As DataRowView) As String
        Dim dateToUse As DateTime

        ' Uses the same mode 2 test as GetVoucherKind, so BankTransfer payments carry the bank
        ' receipt date and all others carry the receipt date.
        If dr("paymode_UniId") = 2 Then
            dateToUse = CDate(dr("cashrec_BankReceiptDate"))
        Else
            dateToUse = CDate(dr("cashrec_Date"))
        End If

        Return dateToUse.ToString(XmlParserBase.XMLDATETIMEFORMATCASHRECEXPORT_WRITE)
    End Function

    Private Function CashSendSending(ByVal sendXml As XmlDocument) As String
        Dim client As WebClientForXml = Nothing

        client = New WebClientForXml(sendUrl, isTLS12)
        ' Reduces the reply text to the empty-string-or-raw-reply result that WebCashReceiptExport
        ' tests.
        Return Me.GetPaymentsImportedCount(client.Send(sendXml.OuterXml, New StringDictionary))
    End Function

    Private Function GetPaymentsImportedCount(ByVal str As String) As String
        Dim phraseName As String = "ImportPaymentsResponse"
        Dim phraseEndTag As String = "</" & phraseName & ">"

        ' If the reply has no closing tag, the whole reply is returned and later thrown as an
        ' error.
        If str.IndexOf(phraseEndTag) > -1 Then
            ' Cuts the reply just after the closing tag and parses only that part, so anything
            ' after it is ignored. A parse error or a missing PaymentsImported element throws to
            ' the caller's per-row Catch.
            Dim answerResponse As String = str.Substring(0, str.IndexOf(phraseEndTag) + phraseEndTag.Length)

            Dim doc As XmlDocument = New XmlDocument
            doc.LoadXml(answerResponse)
            ' Only an exact 1 counts as success: <PaymentsImported>1</PaymentsImported> returns an
            ' empty string, while 0 returns the full reply.
            If (doc.DocumentElement.Item("PaymentsImported").InnerText = "1") Then
                Return ""
            Else
                Return str
            End If
        Else
            Return str
        End If

    End Function

End Class

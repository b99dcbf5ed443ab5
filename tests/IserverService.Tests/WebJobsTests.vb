Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml.Linq
Imports ReservationInterface

''' <summary>
''' The agent's web jobs as AgentService runs them (WebCashReceiptImporter, WebReservationCashSending) against
''' the web portal's stand-in (stubs/WebPortal), which each test starts on a free port and names in the centre's
''' settings.
''' </summary>
Public Class WebJobsTests
    Implements IDisposable

    ''' <summary>
    ''' Seeds web ids from the current time in whole seconds, so runs against the same database
    ''' rarely reuse an id. Ticks \ 10000000 counts seconds, Mod 100000000 keeps eight digits, and
    ''' adding 50000000 puts every id between 50000000 and 149999999, which still fits an Integer.
    ''' For example, a remainder of 12345678 gives a first seed of 62345678.
    ''' </summary>
    Private Shared nextId As Integer = CInt(DateTime.UtcNow.Ticks \ 10000000 Mod 100000000) + 50000000
    Private ReadOnly conn As SqlConnection
    Private ReadOnly portal As WebPortal.Portal
    Private ReadOnly logger As AgentLogger
    Private ReadOnly huf As Integer

    Public Sub New()
        ' Only when no value is already set, Mono's event log is pointed at a local store under
        ' the temp directory, so the EventLog built for the logger below works without a system
        ' log.
        If Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE") Is Nothing Then
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & IO.Path.Combine(IO.Path.GetTempPath(), "caltavik-web-eventlog"))
        End If
        ' This connection is the one handed to the jobs. Scalar opens its own connection for each
        ' statement instead.
        conn = TestDatabase.Connect()
        ' what the reservation and cash-receipt import read: the centre's travel agency and import user,
        ' currency, country, position number options, realised services and the web cash register
        If Scalar("SELECT COUNT(*) FROM istTravelAgency WHERE trag_UID = 'TA1'") = 0 Then
            Scalar("INSERT INTO istTravelAgency (trag_UID, trag_Name) VALUES ('TA1', 'Teszt Iroda')")
            Scalar("INSERT INTO istClient (client_trag_UniId, client_Organizer, client_Reseller, client_Name) " &
                   "SELECT MAX(trag_UniId), 1, 1, 'Teszt Iroda' FROM istTravelAgency WHERE trag_UID = 'TA1'")
        End If
        ' This runs on every construction, so each active centre is pointed at TA1, import user 1,
        ' catalogue code 'IND' and the 30/30/10 percentages whatever an earlier run left there.
        Scalar("UPDATE istCenter SET center_trag_UniId = (SELECT MAX(trag_UniId) FROM istTravelAgency WHERE trag_UID = 'TA1'), " &
               "center_ImportUser_TechId = 1, center_IndividualCatalogCode = 'IND', center_AdvancementPercent = 30, " &
               "center_AdvancementDateDifference = 30, center_GeneralProfit = 10 WHERE center_SysActive = 1")
        If Scalar("SELECT COUNT(*) FROM istCurrency WHERE curr_Name = 'HUF'") = 0 Then Scalar("INSERT INTO istCurrency (curr_Name) VALUES ('HUF')")
        ' MIN picks one row even if several HUF rows exist. The id is reused for reservations,
        ' receipts and the web register.
        huf = Scalar("SELECT MIN(curr_UniId) FROM istCurrency WHERE curr_Name = 'HUF'")
        If Scalar("SELECT COUNT(*) FROM istCountry WHERE country_Code = 'HU'") = 0 Then
            Scalar("INSERT INTO istCountry (country_Code, country_Name) VALUES ('HU', 'Magyarország')")
        End If
        ' Seeded only when the table is empty, so options someone else added are left as they are.
        If Scalar("SELECT COUNT(*) FROM istPositionNumberOption") = 0 Then
            Scalar("INSERT INTO istPositionNumberOption (posnumop_UniId, posnumop_Number) VALUES (1, 1), (3, 2), (6, 3), (7, 4)")
        End If
        ' A type '2' service marks the whole set as present. The VAT row, both pretences and all
        ' three services are inserted together or not at all.
        If Scalar("SELECT COUNT(*) FROM istRealizeService WHERE realserv_ServiceTypeCode = '2'") = 0 Then
            Scalar("INSERT INTO istVAT (vat_UniId, vat_Multiply) VALUES (1, 0.27)")
            Scalar("INSERT INTO istPretence (pretence_Package, pretence_Name) VALUES (1, 'Csomag'), (0, 'Szolgáltatás')")
            ' Each service row joins the newest pretence with the matching package flag. '2' is
            ' the package service, '9' is the other service, and the empty code is the only row
            ' with margin 1.
            Scalar("INSERT INTO istRealizeService (realserv_ServiceTypeCode, realserv_pretence_TechId, realserv_vat_TechId, realserv_Margin, realserv_Name) " &
                   "SELECT v.code, p.pretence_TechId, (SELECT MAX(vat_TechId) FROM istVAT), v.margin, v.name FROM (VALUES ('2', 1, 0, 'Belföldi csomag'), " &
                   "('9', 0, 0, 'Egyéb'), ('', 0, 1, 'Árrés')) AS v(code, package, margin, name) " &
                   "JOIN istPretence p ON p.pretence_TechId = (SELECT MAX(pretence_TechId) FROM istPretence WHERE pretence_Package = v.package)")
        End If
        ' The import needs an inbound web register in HUF, and one is added only if none exists.
        If Scalar("SELECT COUNT(*) FROM istCashRegister WHERE cashreg_Web = 1 AND cashreg_InOut = 1") = 0 Then
            Scalar("INSERT INTO istCashRegister (cashreg_curr_UniId, cashreg_Web, cashreg_InOut, cashreg_Name) VALUES (" & huf & ", 1, 1, 'Web HUF')")
        End If

        ' Binding to port 0 lets the OS choose a free port. The listener is stopped so the portal
        ' can bind that port itself.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        portal = New WebPortal.Portal(port)
        portal.Start()
        Dim url As String = portal.BaseUrl
        ' The endpoint paths are appended directly to BaseUrl, and every centre-settings row gets
        ' them. TLS 1.2 is switched off for the plain local portal.
        Scalar("UPDATE istCenterSettings SET center_WebCashReceiptReceiveURL = '" & url & "cashreceipts', center_WebCashReceiptAnswerURL = '" & url &
               "cashreceipts/answer', center_WebReservationReceiveURL = '" & url & "reservations', center_WebReservationAnswerURL = '" & url &
               "reservations/answer', center_WebCashreceiptSendURL = '" & url & "payments', center_WebTLS12 = 0")
        ' The logger writes to conn and to the event log set up above. The jobs log through it,
        ' and the tests count its rows in istEventLog.
        logger = New AgentLogger(False, conn, New EventLog("IserverLog", ".", "IserverSource"), Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the portal releases its port after each test.
        portal.Dispose()
    End Sub

    ''' <summary>
    ''' Runs any statement on a fresh connection and returns its first value as an Integer. No row
    ''' or NULL gives 0, so plain INSERT and UPDATE calls also return 0, and a missing row makes an
    ''' assertion fail instead of throwing.
    ''' </summary>
    Private Function Scalar(ByVal sql As String) As Integer
        Using c As New SqlConnection(TestDatabase.ConnectionString), cmd As New SqlCommand(sql, c)
            c.Open()
            Dim value As Object = cmd.ExecuteScalar()
            Return If(value Is Nothing OrElse IsDBNull(value), 0, Convert.ToInt32(value))
        End Using
    End Function

    Private Shared Function NewWebId() As String
        ' Interlocked keeps ids distinct even when tests run in parallel.
        Return Interlocked.Increment(nextId).ToString()
    End Function

    ''' <summary>A reservation of the back office that came from the web under webid; gives its TechId.</summary>
    Private Function WebReservation(ByVal webid As String) As Integer
        ' The reservation number is 'T' plus webid, and the web number is 'W-' plus webid.
        Scalar("INSERT INTO istReservation (res_WebReservationId, res_WebReservationNumber, res_curr_UniId, res_Number) VALUES ('" & webid & "', 'W-" & webid & "', " & huf & ", 'T" & webid & "')")
        ' TechId is copied from the new UniId and returned, so receipts and assertions can refer
        ' to it.
        Return Scalar("UPDATE istReservation SET res_TechId = res_UniId WHERE res_WebReservationId = '" & webid & "' RETURNING res_TechId")
    End Function

    ''' <summary>A cash receipt paid into the back office's HUF register for the reservation; gives its UniId.</summary>
    Private Function UnsentReceipt(ByVal resTechId As Integer, ByVal number As String) As Integer
        ' The receipt goes on the lowest-id inbound HUF register, for 20000. No delivered flag is
        ' set, so it counts as unsent for the export.
        Return Scalar("INSERT INTO istCashReceipt (cashrec_Number, cashrec_cashreg_UniId, cashrec_res_TechId, cashrec_Name, cashrec_curr_UniId, cashrec_PriceSum, " &
                      "cashrec_PriceBase, cashrec_Date) SELECT '" & number & "', MIN(cashreg_UniId), " & resTechId & ", 'Előleg', " & huf & ", 20000, 20000, '2026-12-01' " &
                      "FROM istCashRegister WHERE cashreg_curr_UniId = " & huf & " AND cashreg_InOut = 1 RETURNING cashrec_UniId")
    End Function

    Private Function Answers(ByVal path As String, ByVal idElement As String, ByVal id As String) As XElement()
        ' The GET returns the portal's recorded answers as XML. Messages without the id element
        ' give Nothing from CStr and are dropped.
        Return XElement.Parse(portal.Handle("GET", path, Nothing, "")).Elements("returnmessage").Where(Function(m) CStr(m.Element(idElement)) = id).ToArray()
    End Function

    <Fact>
    Public Sub TheAgentImportsThePortalsCashReceiptsAndAnswersEach()
        Dim webid As String = NewWebId()
        Dim resTechId As Integer = WebReservation(webid)
        ' Two separate receipts for the same web record show that one import handles several
        ' business cases.
        For Each receipt As String In New String() {"R1-" & webid, "R2-" & webid}
            portal.Handle("POST", "/cashreceipts", Nothing, "<CashReceipts><BusinessCase><Web_Record_ID>" & webid & "</Web_Record_ID><Web_CashReceipt_Number>BANK-" & receipt &
                          "</Web_CashReceipt_Number><Web_CashReceipt_ID>" & receipt & "</Web_CashReceipt_ID><Web_TransferDate>12/01/2026 10:00:00</Web_TransferDate>" &
                          "<Name>Előleg</Name><Sum>12500</Sum><Currency>HUF</Currency></BusinessCase></CashReceipts>")
        Next

        ' A single run has to import and answer both receipts.
        Call New WebCashReceiptImporter(conn, logger).WebCashReceiptImport()

        For Each receipt As String In New String() {"R1-" & webid, "R2-" & webid}
            ' Single fails on both a missing answer and a duplicate answer, so each receipt must
            ' be answered exactly once.
            Dim answer As XElement = Answers("/cashreceipts/answer", "Web_CashReceipt_ID", receipt).Single()
            Assert.Equal("1", CStr(answer.Element("Status")))
            ' The UniId in the answer must name a row that carries the web receipt id and is
            ' linked to the reservation. With no such row, Scalar gives 0 and the assertion fails.
            Assert.Equal(resTechId, Scalar("SELECT cashrec_res_TechId FROM istCashReceipt WHERE cashrec_UniId = " & CStr(answer.Element("NU3_Cashrec_UniId")) &
                                           " AND cashrec_WebCashReceiptId = '" & receipt & "'"))
        Next
    End Sub

    <Fact>
    Public Sub UnsentReceiptsArePostedAsPaymentsAndMarkedDeliveredWhenThePortalTakesThem()
        Dim webid As String = NewWebId()
        ' The portal has to hold the reservation first. Without it, the receipts stay unsent, as
        ' the next test shows.
        portal.Handle("POST", "/reservations", Nothing, "<Reservations><BusinessCase><Web_Record_ID>" & webid & "</Web_Record_ID></BusinessCase></Reservations>")
        Dim resTechId As Integer = WebReservation(webid)
        Dim receipts() As Integer = {UnsentReceipt(resTechId, "P1-" & webid), UnsentReceipt(resTechId, "P2-" & webid)}

        Call New WebReservationCashSending(conn, logger).WebCashReceiptExport()

        Dim payments() As XElement = XElement.Parse(portal.Handle("GET", "/payments", Nothing, "")).Elements("payment").ToArray()
        ' Only payments for this business case are compared, in insert order. Each VoucherID is
        ' the receipt number with "/26" appended.
        Assert.Equal(New String() {"P1-" & webid & "/26", "P2-" & webid & "/26"}, payments.Where(Function(p) CStr(p.Element("BusinessCaseID")) = webid).Select(Function(p) CStr(p.Element("VoucherID"))).ToArray())
        ' Every payment the portal received must be a cash-in voucher.
        Assert.All(payments, Sub(p) Assert.Equal("CashIn", CStr(p.Element("VoucherKind"))))
        For Each uniId As Integer In receipts
            ' A payment the portal accepted marks its receipt as delivered and logs exactly one
            ' success event, with the receipt's UniId in Param2.
            Assert.Equal(1, Scalar("SELECT cashrec_WebDelivered FROM istCashReceipt WHERE cashrec_UniId = " & uniId))
            Assert.Equal(1, Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = " & CInt(ReservationInterfaceEventType.CashReceiptExportSuccess) &
                                   " AND eventlog_Param2 = '" & uniId & "'"))
        Next
    End Sub

    <Fact>
    Public Sub ReceiptsOfAReservationThePortalDoesNotHoldStayUnsent()
        ' This reservation is never posted to the portal, so the export has nothing to attach the
        ' receipts to.
        Dim resTechId As Integer = WebReservation(NewWebId())
        Dim receipts() As Integer = {UnsentReceipt(resTechId, "Q1"), UnsentReceipt(resTechId, "Q2")}

        Call New WebReservationCashSending(conn, logger).WebCashReceiptExport()

        For Each uniId As Integer In receipts
            ' Each receipt keeps a delivered flag of 0 and gets exactly one send-error event.
            Assert.Equal(0, Scalar("SELECT cashrec_WebDelivered FROM istCashReceipt WHERE cashrec_UniId = " & uniId))
            Assert.Equal(1, Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = " & CInt(ReservationInterfaceEventType.cashRecWebSendError) &
                                   " AND eventlog_Param2 = '" & uniId & "'"))
        Next
    End Sub

    ''' <summary>A reservation the portal holds under webid, with one package service (type 2) of 30000.</summary>
    Private Sub PortalReservation(ByVal webid As String)
        ' The single type 2 service costs 30000, which is the res_Price the import test expects.
        ' Empty NU3 fields mark the reservation as not yet imported.
        portal.Handle("POST", "/reservations", Nothing, "<Reservations><BusinessCase><Web_Record_ID>" & webid & "</Web_Record_ID><ExportDate>12/01/2026 10:11:12</ExportDate>" &
            "<Web_Reservation_Number>W-" & webid & "</Web_Reservation_Number><Reservation_System_ID>WEB</Reservation_System_ID><NU3_Reservation_Number></NU3_Reservation_Number>" &
            "<NU3_Record_ID></NU3_Record_ID><Position_Number></Position_Number><Program>Balaton</Program><DestinationCountryCode>HU</DestinationCountryCode>" &
            "<DateFrom>07/01/2027</DateFrom><DateTo>07/08/2027</DateTo><ConditionalDate></ConditionalDate><DeadlineDate>06/20/2027</DeadlineDate><Accomodation>Hotel</Accomodation>" &
            "<Comment></Comment><Adult>1</Adult><Child>0</Child><Infant>0</Infant><Currency>HUF</Currency><Sales_id></Sales_id><ClientName>Kiss Anna</ClientName>" &
            "<ClientPostCode>1011</ClientPostCode><ClientCity>Budapest</ClientCity><ClientAddress>Fő utca 1.</ClientAddress><ClientCountryCode>HU</ClientCountryCode>" &
            "<ClientPhone></ClientPhone><ClientMobile></ClientMobile><ClientMail>anna@example.com</ClientMail><ClientTaxNumber></ClientTaxNumber><Services>" &
            "<Service><Name>Szállás</Name><Price>30000</Price><Brokerage>0</Brokerage><Person>1</Person><Amount>1</Amount><Amount_code>1</Amount_code><Service_Type_Code>2</Service_Type_Code></Service>" &
            "</Services><Passengers><Passenger BookingID=""p1""><Name>Kiss Anna</Name><DateOfBirth>01/02/1980</DateOfBirth></Passenger></Passengers></BusinessCase></Reservations>")
    End Sub

    <Fact>
    Public Sub TheAgentImportsAReservationThePortalHoldsAndAnswersIt()
        Dim webid As String = NewWebId()
        PortalReservation(webid)

        ' on the connection the agent's start makes from its config
        Call New WebCashReceiptImporter(New SqlConnection(AgentService.ConnectionStringOf(AgentTests.AgentConfig())), logger).WebReservationImport()

        ' The answer must carry status 1 and the reservation number the back office assigned.
        Dim answer As XElement = Answers("/reservations/answer", "Web_Record_ID", webid).Single()
        Assert.Equal("1", CStr(answer.Element("Status")))
        ' The imported reservation must be active, use that number and take its price from the
        ' single service.
        Assert.Equal(1, Scalar("SELECT COUNT(*) FROM istReservation WHERE res_SysActive = 1 AND res_WebReservationId = '" & webid & "' AND res_Number = '" &
                               CStr(answer.Element("NU3_Reservation_Number")) & "' AND res_Price = 30000"))
    End Sub

    <Fact>
    Public Sub AfterARestartThePortalIsAskedOnlyForTheReservationsAfterTheLastImported()
        Dim webid As String = NewWebId()
        PortalReservation(webid)
        Call New WebCashReceiptImporter(conn, logger).WebReservationImport()
        ' After the import, the job's stored value is the last imported web id as a number.
        Assert.Equal(CInt(webid), CaltaVik.AgentJob.GetAgentJobValue(conn, "WebReservationImport"))

        ' the next start: the value outlives the process, a last-run update keeps it
        CaltaVik.AgentJob.UpdateAgentJobLastRun(conn, "WebReservationImport", "WebReservationImport", Now)
        ' A second import after the restart must not fetch this reservation again.
        Call New WebCashReceiptImporter(conn, logger).WebReservationImport()

        ' Exactly one row shows the reservation was not imported twice.
        Assert.Equal(1, Scalar("SELECT COUNT(*) FROM istReservation WHERE res_WebReservationId = '" & webid & "'"))
    End Sub

End Class

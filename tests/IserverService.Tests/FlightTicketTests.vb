Imports System.Data.SqlClient
Imports System.IO

' The agent's flight-ticket import as its job timer runs it: FlightTicketController.ImportTickets over the
' centre's CRS folder, against the database. Each test writes its ticket files in the layout the parsers read
' (as tests/FlightTicket.Tests does), with a ticket number of its own.
Public Class FlightTicketTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder for each test instance, "ft-" plus eight hex digits. It serves as the CRS
    ''' folder and also holds the event log and imported_tickets, all removed by Dispose.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "ft-" & Guid.NewGuid().ToString("N").Substring(0, 8))
    ''' <summary>
    ''' Nine random digits plus "7" give a ten-digit number, stored as ft_Number with the "220"
    ''' prefix, so each test finds only its own tickets in the shared database.
    ''' </summary>
    Private ReadOnly number As String = New Random().Next(100000000, 999999999).ToString() & "7"
    ''' <summary>
    ''' A one-hour interval with no auto-reset. The controller receives it, and the first test
    ''' expects it enabled after an import.
    ''' </summary>
    Private ReadOnly timer As New Timers.Timer(3600 * 1000) With {.AutoReset = False}
    ''' <summary>
    ''' The active centre's row. Tests change its CRS path and invoicing flag in memory only, not in
    ''' the database.
    ''' </summary>
    Private ReadOnly centerRow As DataRow
    Private ReadOnly controller As FlightTicketController

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Event-log writes go to files inside the test folder.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(folder, "eventlog"))
        Dim conn As SqlConnection = TestDatabase.Connect()
        ' Each reference row is inserted only when missing, so repeated runs reuse it. FRA hangs
        ' under the chain DE, Hessen, Frankfurt, which lets the import find a destination country;
        ' BUD has no city.
        Exec("INSERT INTO istCountry (country_Code, country_Name) SELECT 'DE', 'Németország' WHERE NOT EXISTS (SELECT 1 FROM istCountry WHERE country_Code='DE')")
        Exec("INSERT INTO istRegion (region_country_UniId, region_Name) SELECT country_UniId, 'Hessen' FROM istCountry WHERE country_Code='DE' AND NOT EXISTS (SELECT 1 FROM istRegion WHERE region_Name='Hessen')")
        Exec("INSERT INTO istCity (city_region_UniId, city_Name) SELECT region_UniId, 'Frankfurt' FROM istRegion WHERE region_Name='Hessen' AND NOT EXISTS (SELECT 1 FROM istCity WHERE city_Name='Frankfurt')")
        Exec("INSERT INTO istAirport (airport_city_UniId, airport_Code, airport_Name) SELECT city_UniId, 'FRA', 'Frankfurt' FROM istCity WHERE city_Name='Frankfurt' AND NOT EXISTS (SELECT 1 FROM istAirport WHERE airport_Code='FRA')")
        Exec("INSERT INTO istAirport (airport_Code, airport_Name) SELECT 'BUD', 'Budapest' WHERE NOT EXISTS (SELECT 1 FROM istAirport WHERE airport_Code='BUD')")
        Exec("INSERT INTO istAirline (airline_CRSCode, airline_Name) SELECT 'LH', 'Lufthansa' WHERE NOT EXISTS (SELECT 1 FROM istAirline WHERE airline_CRSCode='LH')")
        Exec("INSERT INTO istCurrency (curr_Name) SELECT 'HUF' WHERE NOT EXISTS (SELECT 1 FROM istCurrency WHERE curr_Name='HUF')")
        ' Every test starts with refund-minus and reservation import off; individual tests switch
        ' them on.
        Settings(False, False)

        Dim centerDS As New CenterDS()
        ' Loads the active centre into the dataset's table and takes row 0. With no active centre,
        ' Rows(0) throws.
        CaltaVik.Globals.ExecuteReader("SELECT * FROM istCenter WHERE center_SysActive = 1", conn, centerDS.Tables("istCenter"), True)
        centerRow = centerDS.Tables("istCenter").Rows(0)
        centerRow("center_CRSFilePath") = folder & "/"
        ' The logger gets its own connection, built from the connection string, separate from the
        ' controller's.
        Dim logger As New AgentLogger(False, New SqlConnection(TestDatabase.ConnectionString), New EventLog("IserverLog", ".", "IserverSource"), Nothing)
        ' Nutra's address is a port where nothing listens: its events are lost, as when Nutra is down.
        logger.NutraControl = New NutraController("http://127.0.0.1:9/nutra", centerDS, New Timers.Timer(), logger, folder)
        ' The controller receives the row, connection, timer and logger built above. ImportTickets
        ' then reads the folder named by the row.
        controller = New FlightTicketController(centerRow, conn, timer, logger)
    End Sub

    ''' <summary>
    ''' Only the timer and the folder are cleaned up. Database rows written by the tests remain and
    ''' are told apart by the random number.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub Exec(ByVal sql As String)
        CaltaVik.Globals.ExecuteNonQurey(sql, Nothing, True)
    End Sub

    Private Shared Function Table(ByVal sql As String) As DataTable
        Return CaltaVik.Globals.ExecuteReader(sql, Nothing, Nothing, True)
    End Function

    ''' <summary>
    ''' Every call also sets always-HUF import on and exchange-tax read-in off. The two flags become
    ''' "1" or "0" in the UPDATE.
    ''' </summary>
    Private Shared Sub Settings(ByVal refundMinus As Boolean, ByVal reservationImport As Boolean)
        Exec("UPDATE istCenterSettings SET center_FlightTicketAmadeusImportAlwaysHUF=1, center_FlightTicketExchangeTAXChangeReadIn=0, " &
             "center_FlightTicketGalileoRefundMinus=" & If(refundMinus, "1", "0") & ", center_FlightTicketReservationImport=" & If(reservationImport, "1", "0"))
    End Sub

    Private Function WriteFile(ByVal name As String, ByVal ParamArray sections()() As String) As String
        Dim fn As String = Path.Combine(folder, name)
        ' the sections apart by an empty line; the file ends with its last line, no empty line after it
        File.WriteAllText(fn, String.Join(vbCrLf & vbCrLf, sections.Select(Function(section) String.Join(vbCrLf, section))) & vbCrLf)
        Return fn
    End Function

    ' A Galileo MIR file and mirfile.txt naming it as the last complete one.
    Private Function WriteMir(ByVal name As String, ByVal ParamArray sections()() As String) As String
        ' A blank indicator marks an ordinary ticket.
        Return WriteMirOfKind(name, " ", sections)
    End Function

    ' indicator: the MIR's kind in its header (" " a ticket, "V" a void).
    Private Function WriteMirOfKind(ByVal name As String, ByVal indicator As String, ByVal sections()() As String) As String
        ' The header and passenger lines always come first, followed by the given sections.
        Dim all As New List(Of String())({Header(indicator), Passenger()})
        all.AddRange(sections)
        Dim fn As String = WriteFile(name, all.ToArray())
        ' mirfile.txt is written after the MIR and overwritten each time, so it names only the
        ' most recent file.
        File.WriteAllText(Path.Combine(folder, "mirfile.txt"), name & vbCrLf)
        Return fn
    End Function

    Private Shared Function Header(ByVal indicator As String) As String()
        ' A fixed-width header of two lines. The padding keeps fields at their offsets, and the
        ' indicator sits near the end of the second line. "ABC123" in the first line is the record
        ' locator the low-cost test expects.
        Return {"T51G773392" & "00000" & "00001" & "10MAR27" & "1230 " & "LH" & "220" & "LUFTHANSA".PadRight(24) &
                    "15MAR27" & "7AB1" & "7AB2" & "123456789" & "ABC123" & "SUAA" & "AA" & "01MAR27",
                "    0.00" & "    5.00" & "TOURX".PadRight(15) & " 1200" & " " & indicator & "Y  7N".PadRight(14)}
    End Function

    Private Function Passenger() As String()
        ' 3 + 33 + 11 = 47 characters precede the ten-digit number, so it spans positions 47 to
        ' 56, which the low-cost test blanks.
        Return {"A02" & "DOE/JOHNMR".PadRight(33) & "24903468502" & number & "01" & "INV000001" & "ADT   " & "01" & "00"}
    End Function

    Private Shared Function Segment(ByVal n As String, ByVal flight As String, ByVal day As String, ByVal dep As String, ByVal arr As String, ByVal from_code As String, ByVal to_code As String) As String
        ' The status "HK" starts at position 3+2+2+3+12+4+2 = 28, which the low-cost test
        ' replaces.
        Return "A04" & n & "LH" & "220" & "LUFTHANSA".PadRight(12) & flight & "Y " & "HK" & day & dep & " " & arr & " " & "2" &
               from_code & "".PadRight(13) & to_code & "".PadRight(13) & "320" & "1PC" & "O" & "0145"
    End Function

    Private Function WriteRegularMir(ByVal name As String) As String
        ' Two segments, BUD-FRA and FRA-BUD, with a fare of 112000 HUF. Taxes are 8000 YQ and
        ' 15000 HU (23000), for a total of 135000. There is one fare basis line per segment and a
        ' card payment of 135000.
        Return WriteMir(name,
            {Segment("01", "1335", "15MAR", "0640", "0825", "BUD", "FRA"), Segment("02", "1336", "20MAR", "1000", "1145", "FRA", "BUD")},
            {"A07" & "01" & "EUR" & "      350.00" & "HUF" & "   135000.00" & "HUF" & "   112000.00" & "T1:" & "    8000" & "YQ" & "T2:" & "   15000" & "HU"},
            {"A08" & "01" & "01" & "YOWHU   ", "A08" & "01" & "02" & "YOWHU   "},
            {"A11" & "CC" & "   135000.00" & " " & "VI" & "4111111111111111".PadRight(20) & "0528" & "A1234567"})
    End Function

    Private Function Tickets() As DataTable
        ' Ordered by ft_UniId, so the ticket imported first comes first, which the refund test
        ' relies on.
        Return Table("SELECT * FROM istFlightTicket WHERE ft_Number='220" & number & "' ORDER BY ft_UniId")
    End Function

    Private Sub AssertImported(ByVal fn As String)
        ' A successful import moves the file from the folder into imported_tickets under the same
        ' name.
        Assert.False(File.Exists(fn))
        Assert.True(File.Exists(Path.Combine(folder, "imported_tickets", Path.GetFileName(fn))))
    End Sub

    <Fact>
    Public Sub GalileoMirBecomesOneTicketWithItsSegmentsTaxesAndPaymentAndMovesToImportedTickets()
        Dim fn As String = WriteRegularMir("0001.mir")

        Assert.True(controller.ImportTickets())

        Dim t As DataRow = Assert.Single(Tickets().Rows)
        Assert.Equal("N", t("ft_Type"))
        Assert.True(CBool(t("ft_SysActive")))
        ' 112000 is the HUF fare; the tax is 8000 + 15000 = 23000.
        Assert.Equal(112000D, CDec(t("ft_Price")))
        Assert.Equal(23000D, CDec(t("ft_TAX")))
        Assert.Equal("BUD->FRA->BUD", t("ft_Route"))
        ' "DOE/JOHNMR" from the passenger line is stored as "Doe John, Mr.".
        Assert.Equal("Doe John, Mr.", t("ft_PassangerName"))
        ' ft_ImportFile holds the path the file had when imported, not the moved copy's path.
        Assert.Equal(fn, t("ft_ImportFile"))
        Assert.Equal(Table("SELECT airline_UniId FROM istAirline WHERE airline_CRSCode='LH'").Rows(0)(0), t("ft_airlines_UniId"))
        ' The destination resolves through the FRA airport's city and region to country DE.
        Assert.Equal(Table("SELECT country_UniId FROM istCountry WHERE country_Code='DE'").Rows(0)(0), t("ft_destcountry_UniId"))
        Dim id As String = t("ft_UniId").ToString()
        Dim segs As DataTable = Table("SELECT s.ftseg_Id, f.airport_Code AS dep, a.airport_Code AS arr, s.ftseg_FareBasis FROM istFlightTicketSegments s " &
                                      "JOIN istAirport f ON f.airport_UniId=s.ftseg_from_airport_UniId JOIN istAirport a ON a.airport_UniId=s.ftseg_to_airport_UniId " &
                                      "WHERE s.ftseg_ft_UniId=" & id & " ORDER BY s.ftseg_Id")
        ' Segments come back in file order, and the fare basis is stored without its padding.
        Assert.Equal({"BUD-FRA", "FRA-BUD"}, segs.Rows.Cast(Of DataRow).Select(Function(r) r("dep") & "-" & r("arr")))
        Assert.Equal("YOWHU", segs.Rows(1)("ftseg_FareBasis"))
        Dim taxes As DataTable = Table("SELECT fttax_Type, fttax_Amount FROM istFlightTicketTax WHERE fttax_ft_UniId=" & id & " ORDER BY fttax_UniId")
        ' Each tax is kept as its own row, in file order.
        Assert.Equal({"YQ 8000", "HU 15000"}, taxes.Rows.Cast(Of DataRow).Select(Function(r) r("fttax_Type") & " " & CDec(r("fttax_Amount")).ToString()))
        Dim p As DataRow = Assert.Single(Table("SELECT * FROM istFlightTicketPayment WHERE ftpay_ft_UniId=" & id).Rows)
        ' The card payment is expected with paymode 10 and with the amount and card number from
        ' the A11 line.
        Assert.Equal(10, CInt(p("ftpay_paymode_UniId")))
        Assert.Equal(135000D, CDec(p("ftpay_Amount")))
        Assert.Equal("4111111111111111", p("ftpay_CardNumber"))
        AssertImported(fn)
        ' The timer is running again after the import.
        Assert.True(timer.Enabled)
    End Sub

    <Fact>
    Public Sub AmadeusAirBecomesOneTicketWithItsSegmentsTaxesAndPaymentAndMovesToImportedTickets()
        ' The T- line carries the same 220-prefixed number, so Tickets() finds the result.
        Dim fn As String = WriteFile("AIR0001.air", New String() {
            "AIR-BLK207;7A;;233;0101010000;1A1146573;001001",
            "AMD 0100000041;1/1;",
            "MUC1A 6XYZ4B001;0101;BUDH12345;12345678;BUDH12345;12345678;BUDH12345;12345678;BUDH23456;87654321",
            "A-LUFTHANSA;LH 2201",
            "B-TTP/RT",
            "C-7906/ 0001AASU-0001BBSU-I-0--",
            "D-270301;270305;270310",
            "H-001;002OBUD;BUDAPEST         ;FRA;FRANKFURT        ;LH    1335 Y Y 15MAR0640 0825 15MAR;OK01;HK01;S ;0;320;;;1PC;;;ET;0145;N;;;",
            "H-002;003OFRA;FRANKFURT        ;BUD;BUDAPEST         ;LH    1336 Y Y 20MAR1000 1145 20MAR;OK01;HK01;S ;0;320;;;1PC;;;ET;0145;N;;;",
            "M-YOWHU    ;YOWHU",
            "K-FEUR350.00     ;HUF112000     ;;;;;;;;;;;HUF135000    ;;;",
            "TAX-HUF8000    YQ ;HUF15000   HU ;",
            "I-001;01DOE/JOHN MR;;APBUD 1234;;",
            "T-K220-" & number,
            "FM*M*5",
            "FPCCVI4111111111111111/0528*A123456",
            "END"})

        controller.ImportTickets()

        Dim t As DataRow = Assert.Single(Tickets().Rows)
        Assert.Equal("N", t("ft_Type"))
        Assert.Equal(112000D, CDec(t("ft_Price")))
        ' The "FM*M*5" line becomes a discount of 5.
        Assert.Equal(5D, CDec(t("ft_DiscountPercent")))
        ' The record locator is taken from the MUC1A line.
        Assert.Equal("6XYZ4B", t("ft_RecordLocator"))
        Dim id As String = t("ft_UniId").ToString()
        Assert.Equal(2, CInt(Table("SELECT COUNT(*) FROM istFlightTicketSegments WHERE ftseg_ft_UniId=" & id).Rows(0)(0)))
        Assert.Equal(23000D, CDec(Table("SELECT SUM(fttax_Amount) FROM istFlightTicketTax WHERE fttax_ft_UniId=" & id).Rows(0)(0)))
        Dim p As DataRow = Assert.Single(Table("SELECT * FROM istFlightTicketPayment WHERE ftpay_ft_UniId=" & id).Rows)
        Assert.Equal(10, CInt(p("ftpay_paymode_UniId")))
        ' The file's "*A123456" after the card expiry is expected stored as "123456".
        Assert.Equal("123456", p("ftpay_ApprovalCode"))
        AssertImported(fn)
    End Sub

    <Fact>
    Public Sub FractionalTaxIsStoredUnderTheHungarianCulture()
        ' The culture changes for this thread only and is restored in Finally, so other tests on
        ' the thread keep theirs even if the import throws.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("hu-HU")
        Try
            ' A single tax of "80.50". hu-HU uses a comma as decimal separator, so getting 80.5
            ' stored shows the amount is parsed independently of the thread culture.
            WriteMir("0001.mir",
                {Segment("01", "1335", "15MAR", "0640", "0825", "BUD", "FRA")},
                {"A07" & "01" & "EUR" & "      350.00" & "HUF" & "   135000.00" & "HUF" & "   112000.00" & "T1:" & "   80.50" & "YQ"})
            controller.ImportTickets()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Dim id As String = Assert.Single(Tickets().Rows)("ft_UniId").ToString()
        Assert.Equal(80.5D, CDec(Table("SELECT fttax_Amount FROM istFlightTicketTax WHERE fttax_ft_UniId=" & id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub RefundMirOfAnImportedTicketIsStoredAsItsRefund()
        ' Refund-minus on, as the negative amounts expected below assume.
        Settings(True, False)
        Dim ticketFile As String = WriteRegularMir("0001.mir")
        ' The original ticket is imported first, so it exists when the refund file is read.
        controller.ImportTickets()
        ' The A23 line names the ticket twice. BF gives the refunded fare 100000 with taxes 5000
        ' and 2000.
        Dim refundFile As String = WriteMir("0002.mir",
            {"A23" & "220" & number & " " & "-" & "220" & number & " ", "BF:" & "HUF" & "   100000.00" & " T1:" & "    5000" & "YQ" & " T2:" & "    2000" & "HU"})

        controller.ImportTickets()

        Dim rows As DataTable = Tickets()
        Assert.Equal(2, rows.Rows.Count)
        ' The original becomes type R and inactive but keeps its price. The new row holds the
        ' refund: -100000 fare and -(5000 + 2000) = -7000 tax.
        Assert.Equal("R", rows.Rows(0)("ft_Type"))
        Assert.False(CBool(rows.Rows(0)("ft_SysActive")))
        Assert.Equal(112000D, CDec(rows.Rows(0)("ft_Price")))
        Assert.Equal(refundFile, rows.Rows(1)("ft_ImportFile"))
        Assert.Equal(-100000D, CDec(rows.Rows(1)("ft_Price")))
        Assert.Equal(-7000D, CDec(rows.Rows(1)("ft_TAX")))
        AssertImported(ticketFile)
        AssertImported(refundFile)
    End Sub

    <Fact>
    Public Sub MirOfPassiveSegmentsWithoutTicketNumberIsStoredAsALowCostBooking()
        Dim passive As String = Segment("01", "8301", "15MAR", "0640", "0825", "BUD", "FRA")
        ' The passenger line keeps its first 47 characters, gets 10 spaces where the ticket number
        ' was, then the rest. The segment's "HK" at positions 28-29 becomes "GK". No fare, tax or
        ' payment sections follow.
        Dim fn As String = WriteFile("0005.mir", Header(" "), {Passenger()(0).Substring(0, 47) & "".PadRight(10) & Passenger()(0).Substring(57)},
                                     {passive.Substring(0, 28) & "GK" & passive.Substring(30)})

        controller.ImportTickets()

        ' No flight ticket is stored; the file becomes a single istFapadTicket row instead.
        Assert.Equal(0, Tickets().Rows.Count)
        ' Single quotes are doubled because the path is embedded in a SQL literal.
        Dim fp As DataRow = Assert.Single(Table("SELECT * FROM istFapadTicket WHERE fp_ImportFile='" & fn.Replace("'", "''") & "'").Rows)
        Assert.Equal("ABC123", fp("fp_RecordLocator"))
        Assert.Equal("BUD->FRA", fp("fp_Route"))
        Dim id As String = fp("fp_UniId").ToString()
        ' The flight number 8301 ends up in fpseg_Plane.
        Assert.Equal("8301", Assert.Single(Table("SELECT fpseg_Plane FROM istFapadTicketSegment WHERE fpseg_fp_UniId=" & id).Rows)(0).ToString().Trim())
        Assert.Equal("Doe John, Mr.", Assert.Single(Table("SELECT fppass_Name FROM istFapadTicketPassenger WHERE fppass_fp_UniId=" & id).Rows)(0))
        AssertImported(fn)
    End Sub

    <Fact>
    Public Sub VoidMirOfATicketInvoicedAloneStornosItsInvoice()
        ' Ticket invoicing is switched on in the in-memory row only.
        centerRow("center_FlightTicketInvoicing") = True
        WriteRegularMir("0001.mir")
        controller.ImportTickets()
        Dim ft As String = Tickets().Rows(0)("ft_UniId").ToString()
        ' An invoice of 135000 HUF with two details, fare 112000 and tax 23000, both linked to the
        ' ticket, with the ticket linked back. The void is expected to cancel this invoice.
        Exec("INSERT INTO istInvoice (inv_curr_UniId, inv_Number, inv_Price, inv_PriceHUF, inv_MakeOutDate, inv_FulFilmentDate) " &
             "SELECT curr_UniId, 'FT-" & number & "', 135000, 135000, GETDATE(), GETDATE() FROM istCurrency WHERE curr_Name='HUF'")
        Dim inv As String = Table("SELECT inv_UniId FROM istInvoice WHERE inv_Number='FT-" & number & "'").Rows(0)(0).ToString()
        Exec("INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_ft_UniId, invdet_Name, invdet_NetPrice, invdet_NetPriceHUF, invdet_GrossPrice, invdet_GrossPriceHUF) VALUES " &
             "(" & inv & ", " & ft & ", '220" & number & " BUD-FRA-BUD', 112000, 112000, 112000, 112000), (" & inv & ", " & ft & ", '220" & number & " TAX', 23000, 23000, 23000, 23000)")
        Exec("UPDATE istFlightTicket SET ft_inv_UniId=" & inv & " WHERE ft_UniId=" & ft)
        ' Indicator "V", with no sections beyond the header and passenger lines.
        Dim voidFile As String = WriteMirOfKind("0002.mir", "V", {})

        controller.ImportTickets()

        ' Still a single ticket row, now type V and inactive.
        Dim t As DataRow = Assert.Single(Tickets().Rows)
        Assert.Equal("V", t("ft_Type"))
        Assert.False(CBool(t("ft_SysActive")))
        ' Exactly one new invoice names the original as its storno. It is negated to -135000 in
        ' both price and detail gross sum, and the original points back at it.
        Dim storno As DataRow = Assert.Single(Table("SELECT * FROM istInvoice WHERE inv_inv_UniId_Storno=" & inv).Rows)
        Assert.Equal(-135000D, CDec(storno("inv_Price")))
        Assert.Equal(-135000D, CDec(Table("SELECT SUM(invdet_GrossPrice) FROM istInvoiceDetail WHERE invdet_inv_UniId=" & storno("inv_UniId").ToString()).Rows(0)(0)))
        Assert.Equal(storno("inv_UniId"), Table("SELECT inv_inv_UniId_Storno FROM istInvoice WHERE inv_UniId=" & inv).Rows(0)(0))
        AssertImported(voidFile)
    End Sub

    ' What a reservation of the import reads: the centre's travel agency as a client, its import user, the
    ' catalog code and advance, the hotel program and realizing service, its currency, position-number options.
    Private Shared Sub ReservationSettings()
        ' Each insert runs only when its row is missing; the position-number options are added
        ' only while that table is empty.
        Exec("INSERT INTO istTravelAgency (trag_UID, trag_Name) SELECT 'FT1', 'Jegyiroda' WHERE NOT EXISTS (SELECT 1 FROM istTravelAgency WHERE trag_UID='FT1')")
        Exec("INSERT INTO istClient (client_trag_UniId, client_Organizer, client_Reseller, client_Name) SELECT trag_UniId, 1, 1, trag_Name FROM istTravelAgency WHERE trag_UID='FT1' AND NOT EXISTS (SELECT 1 FROM istClient WHERE client_Name='Jegyiroda')")
        Exec("INSERT INTO istCurrency (curr_Name) SELECT 'EUR' WHERE NOT EXISTS (SELECT 1 FROM istCurrency WHERE curr_Name='EUR')")
        Exec("INSERT INTO istPositionNumberOption (posnumop_UniId, posnumop_Number) SELECT * FROM (VALUES (1, 1), (3, 2), (6, 3), (7, 4)) o WHERE NOT EXISTS (SELECT 1 FROM istPositionNumberOption)")
        ' The VAT key and realizing services as the web reservation import's tests make them, where missing; a hotel is "Egyéb".
        If Table("SELECT 1 FROM istRealizeService WHERE realserv_ServiceTypeCode='2'").Rows.Count = 0 Then
            Exec("INSERT INTO istVAT (vat_UniId, vat_Multiply) VALUES (1, 0.27)")
            Exec("INSERT INTO istPretence (pretence_Package, pretence_Name) VALUES (1, 'Csomag'), (0, 'Szolgáltatás')")
            Exec("INSERT INTO istRealizeService (realserv_ServiceTypeCode, realserv_pretence_TechId, realserv_vat_TechId, realserv_Margin, realserv_Name) " &
                 "SELECT c.code, p.pretence_TechId, (SELECT MAX(vat_TechId) FROM istVAT), c.margin, c.name FROM (VALUES ('2', 1, 0, 'Belföldi csomag'), ('9', 0, 0, 'Egyéb'), ('', 0, 1, 'Árrés')) c(code, package, margin, name) " &
                 "JOIN istPretence p ON p.pretence_Package=c.package AND p.pretence_TechId=(SELECT MAX(pretence_TechId) FROM istPretence WHERE pretence_Package=c.package)")
        End If
        Exec("INSERT INTO istProgram (prog_Name, prog_Code) SELECT 'Szállás', 'HOT' WHERE NOT EXISTS (SELECT 1 FROM istProgram WHERE prog_Code='HOT')")
        ' The active centre gets the agency, import user 1, catalog code IND, a 30 percent advance
        ' at 30 days and general profit 10. Hotels use the newest "9" service and the HOT program.
        Exec("UPDATE istCenter SET center_trag_UniId=(SELECT trag_UniId FROM istTravelAgency WHERE trag_UID='FT1'), center_ImportUser_TechId=1, center_IndividualCatalogCode='IND', " &
             "center_AdvancementPercent=30, center_AdvancementDateDifference=30, center_GeneralProfit=10, " &
             "center_realserv_TechId_Hotel=(SELECT MAX(realserv_TechId) FROM istRealizeService WHERE realserv_ServiceTypeCode='9'), " &
             "center_program_UniId_Hotel=(SELECT prog_UniId FROM istProgram WHERE prog_Code='HOT') WHERE center_SysActive=1")
    End Sub

    <Fact>
    Public Sub A16HotelSectionMakesAHotelReservation()
        ' Reservation import on.
        Settings(False, True)
        ReservationSettings()
        ' Chain HI, property 001234, at FRA from the 15th to the 18th, rate EUR 145.50, guest DOE
        ' JOHNMR.
        Dim fn As String = WriteMir("0003.mir",
            {"A16A" & "01" & "15MAR27" & "001234" & "HI" & "FRA " & "   " & "18" & "MAR" & "003" & "HOLIDAY INN FRA".PadRight(20),
             "OD-HOTEL/NM-DOE JOHNMR/RG-EUR145.50"})

        controller.ImportTickets()

        Dim res As DataRow = Assert.Single(Table("SELECT * FROM istReservation WHERE res_ImportFile='" & fn.Replace("'", "''") & "'").Rows)
        Assert.Equal("HI", res("res_HotelChainCode"))
        ' The leading zeros are dropped: "001234" is stored as "1234".
        Assert.Equal("1234", res("res_HotelPropId"))
        Assert.Equal(New Date(2027, 3, 15), CDate(res("res_DateFrom")))
        Assert.Equal(New Date(2027, 3, 18), CDate(res("res_DateTo")))
        Dim det As DataRow = Assert.Single(Table("SELECT * FROM istReservationDetail WHERE resdet_res_TechId=" & res("res_TechId").ToString()).Rows)
        Assert.Equal("HOLIDAY INN FRA", det("resdet_Name"))
        ' Three nights from the 15th to the 18th at 145.50 gives 3 × 145.50 = 436.5.
        Assert.Equal(436.5D, CDec(det("resdet_PriceSum")))
        ' The guest name is stored without the title.
        Assert.Equal("Doe John", Table("SELECT respass_Name FROM istReservationPassenger WHERE respass_res_TechId=" & res("res_TechId").ToString()).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub FileThatCannotBeParsedStaysWithItsErrorLoggedUntilItsFourthRunMovesItAside()
        ' A single one-line section, so the file has no header the parser recognises.
        Dim fn As String = WriteFile("0004.mir", New String()() {New String() {"THIS IS NOT A MIR"}})

        controller.ImportTickets()

        ' The first failing run leaves the file in place and logs one event of type 91, with the
        ' path as first parameter and an error text containing "No MIR header".
        Assert.True(File.Exists(fn))
        Dim logged As DataRow = Assert.Single(Table("SELECT * FROM istEventLog WHERE eventlog_eventtype_UniId=91 AND eventlog_Param1='" & fn.Replace("'", "''") & "'").Rows)
        Assert.Contains("No MIR header", CStr(logged("eventlog_Param2")))

        ' The second and third runs leave the file in place as well; the fourth moves it into
        ' imported_tickets.
        controller.ImportTickets()
        controller.ImportTickets()
        Assert.True(File.Exists(fn))
        controller.ImportTickets()
        AssertImported(fn)
    End Sub

End Class

Imports System.IO

' Each test writes a small ticket file in its system's layout and reads it the way the agent's
' FlightTicketController does: a TicketParser made for the file, StartParse, then filename,
' error_message and IsFapadTicketProcessing.
Public Class ParserTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own folder, which Dispose
    ''' deletes with all its files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "ft-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Each section's lines are joined by CRLF and followed by a blank line, so sections in the
    ''' file are separated by empty lines.
    ''' </summary>
    Private Function WriteFile(ByVal name As String, ByVal ParamArray sections()() As String) As String
        Dim fn As String = Path.Combine(folder, name)
        Dim text As String = ""
        For Each section As String() In sections
            text &= String.Join(vbCrLf, section) & vbCrLf & vbCrLf
        Next
        File.WriteAllText(fn, text)
        Return fn
    End Function

    ' Header line 1 (creation date, airline LH 220, first travel, PCCs, IATA, record locator,
    ' agents, PNR date) and line 2 (commission, rate 5%, tour code, mileage, indicators).
    Private Shared Function Header(ByVal indicator2 As String) As String()
        ' Fields are fixed-width and concatenated, so offsets matter; indicator2 is the only part
        ' a test varies.
        Return {"T51G773392" & "00000" & "00001" & "10MAR27" & "1230 " & "LH" & "220" & "LUFTHANSA".PadRight(24) &
                    "15MAR27" & "7AB1" & "7AB2" & "123456789" & "ABC123" & "SUAA" & "AA" & "01MAR27",
                "    0.00" & "    5.00" & "TOURX".PadRight(15) & " 1200" & " " & indicator2 & "Y  7N".PadRight(14)}
    End Function

    ''' <summary>
    ''' The 10 digits at offsets 47 to 56 are the ticket number; the unticketed test blanks them.
    ''' </summary>
    Private Shared ReadOnly Passenger As String() = {"A02" & "DOE/JOHNMR".PadRight(33) & "24903468502" & "1234567890" & "01" & "INV000001" & "ADT   " & "01" & "00"}

    ''' <summary>
    ''' Offsets 28 and 29 hold the status "HK", which the low-cost test replaces.
    ''' </summary>
    Private Shared Function Segment(ByVal n As String, ByVal flight As String, ByVal day As String, ByVal dep As String, ByVal arr As String, ByVal from_code As String, ByVal to_code As String) As String
        Return "A04" & n & "LH" & "220" & "LUFTHANSA".PadRight(12) & flight & "Y " & "HK" & day & dep & " " & arr & " " & "2" &
               from_code & "".PadRight(13) & to_code & "".PadRight(13) & "320" & "1PC" & "O" & "0145"
    End Function

    <Fact>
    Public Sub GalileoMirBecomesOneTicketWithSegmentsTaxesAndCardPayment()
        Dim fn As String = WriteFile("0001.mir", Header(" "), Passenger,
            {Segment("01", "1335", "15MAR", "0640", "0825", "BUD", "FRA"), Segment("02", "1336", "20MAR", "1000", "1145", "FRA", "BUD")},
            {"A07" & "01" & "EUR" & "      350.00" & "HUF" & "   135000.00" & "HUF" & "   112000.00" & "T1:" & "    8000" & "YQ" & "T2:" & "   15000" & "HU"},
            {"A08" & "01" & "01" & "YOWHU   ", "A08" & "01" & "02" & "YOWHU   "},
            {"A11" & "CC" & "   135000.00" & " " & "VI" & "4111111111111111".PadRight(20) & "0528" & "A1234567"},
            {"A14FT-CC-DE", "A14FT-B1-SALES"},
            {"A27" & "Y" & " " & "01" & "".PadRight(15), "OB:" & " 1500.00"})

        ' The flag arguments differ between tests; the refund, exchange and hotel tests each turn
        ' one of them on.
        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, False)
        Dim tickets As Globals.Ticket() = importer.StartParse()

        Assert.Equal(fn, importer.filename)
        Assert.False(importer.IsFapadTicketProcessing)
        Dim t As Globals.Ticket = Assert.Single(tickets)
        Assert.Equal(TicketEnums.MIRType.RegularMir, t.mir_tipus)
        ' The header's airline number 220 followed by the passenger line's 10 digits.
        Assert.Equal("2201234567890", t.repjegy_szama)
        Assert.Equal("Doe John, Mr.", t.utas_neve)
        Assert.Equal("ABC123", t.foglalas_kodja)
        Assert.Equal("7AB2", t.jegykiallito_iroda_pcc)
        Assert.Equal(New Date(2027, 3, 10), t.rogzites_datuma)
        ' The route joins the departure of the first segment and the arrival of each segment.
        Assert.Equal("BUD->FRA->BUD", t.utvonal)
        Assert.Equal("FRA", t.celorszag)
        Assert.Equal(2, t.szegmensek.Length)
        Assert.Equal(New Date(2027, 3, 15, 6, 40, 0), t.szegmensek(0).indulas)
        Assert.Equal(New Date(2027, 3, 20, 11, 45, 0), t.szegmensek(1).erkezes)
        Assert.Equal("YOWHU", t.szegmensek(1).arazonosito)
        Assert.Equal("HUF", t.valuta)
        Assert.Equal(112000.0, t.ar)
        ' 23000 is the two taxes 8000 and 15000.
        Assert.Equal(23000.0, t.repteri_illetek)
        Assert.Equal({"YQ", "HU"}, t.taxok.Select(Function(x) x.type))
        Dim p As Globals.Payment = Assert.Single(t.fizetesek)
        Assert.Equal(TicketEnums.FormOfPayment.Visa, p.payment_mode)
        Assert.Equal("4111111111111111", p.hitelkartya_szama)
        ' The MMYY expiry "0528" becomes the first day of that month.
        Assert.Equal(New Date(2028, 5, 1), p.hitelkartya_lejarat)
        Assert.Equal(135000.0, p.amount)
        ' The A14 lines supply the country code and Break1 from the text after their second
        ' hyphen.
        Assert.Equal("DE", t.A14CountryCode)
        Assert.Equal("SALES", t.Break1)
        Assert.Equal(1500.0, t.jegykdij)
    End Sub

    <Fact>
    Public Sub AmadeusAirBecomesOneTicketWithSegmentsTaxesAndCardPayment()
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
            "T-K220-1234567890",
            "FM*M*5",
            "FPCCVI4111111111111111/0528*A123456",
            "END"})

        ' The file is semicolon-delimited lines with letter prefixes, not fixed-width sections.
        Dim importer As Globals.TicketParser = New AmadeusParser(fn, True)
        Dim tickets As Globals.Ticket() = importer.StartParse()

        Assert.Equal(fn, importer.filename)
        Dim t As Globals.Ticket = Assert.Single(tickets)
        Assert.Equal(TicketEnums.SupportedTickets.Amadeus, t.ticket_type)
        Assert.Equal(TicketEnums.MIRType.RegularMir, t.mir_tipus)
        ' Taken from the T-K line: airline number 220 and the 10 digits after it.
        Assert.Equal("2201234567890", t.repjegy_szama)
        Assert.Equal("Doe John, Mr.", t.utas_neve)
        Assert.Equal("6XYZ4B", t.foglalas_kodja)
        ' The last office code on the MUC1A line becomes the issuing office.
        Assert.Equal("BUDH23456", t.jegykiallito_iroda_pcc)
        Assert.Equal("BB", t.jegykiallito_ugynok)
        Assert.Equal("BUD->FRA->BUD", t.utvonal)
        Assert.Equal(New Date(2027, 3, 15, 6, 40, 0), t.szegmensek(0).indulas)
        Assert.Equal("YOWHU", t.szegmensek(1).arazonosito)
        Assert.Equal("HUF", t.valuta)
        Assert.Equal(112000.0, t.ar)
        ' The 5 comes from the FM*M*5 line.
        Assert.Equal(5.0, t.arres_szazalekban)
        Assert.Equal(23000.0, t.repteri_illetek)
        Assert.Equal({"YQ", "HU"}, t.taxok.Select(Function(x) x.type))
        Dim p As Globals.Payment = Assert.Single(t.fizetesek)
        Assert.Equal(TicketEnums.FormOfPayment.Visa, p.payment_mode)
        ' The approval code is the part after "*A" on the FP line.
        Assert.Equal("123456", p.hitelkartya_elfogadokod)
        Assert.Equal(135000.0, p.amount)
    End Sub

    <Fact>
    Public Sub RefundMirIsARefundOfItsFareAndTaxesStoredNegativeWhereTheCentreAsks()
        Dim fn As String = WriteFile("0002.mir", Header(" "), Passenger,
            {"A23" & "2201234567890 " & "-" & "2201234567890 ", "BF:" & "HUF" & "   100000.00" & " T1:" & "    5000" & "YQ" & " T2:" & "    2000" & "HU"})

        ' The second argument is True here, which gives the negative amounts below.
        Dim importer As Globals.TicketParser = New GalileoParser(fn, True, False, Nothing, False)
        Dim t As Globals.Ticket = Assert.Single(importer.StartParse())

        Assert.Equal(TicketEnums.MIRType.Refund, t.mir_tipus)
        Assert.Equal("2201234567890", t.repjegy_szama)
        Assert.Equal(-100000.0, t.ar)
        ' -7000 is the two taxes 5000 and 2000, negated.
        Assert.Equal(-7000.0, t.repteri_illetek)
    End Sub

    <Fact>
    Public Sub ExchangeMirNamesTheOriginalTicketAndLeavesItsTaxesToTheOriginalUnlessTheCentreReadsThemIn()
        Dim fn As String = WriteFile("0006.mir", Header(" "), Passenger,
            {"A07" & "01" & "HUF" & "    20000.00" & "HUF" & "    25000.00" & "".PadRight(15) & "T1:" & "    5000" & "YQ"},
            {"A10" & "01" & "2209999999999" & " " & "01" & "    " & "INV000001" & "A" & "HUF" & "   112000.00"})

        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, False)
        Dim t As Globals.Ticket = Assert.Single(importer.StartParse())

        Assert.Equal(TicketEnums.MIRType.Exchange, t.mir_tipus)
        Assert.Equal(TicketEnums.ExchangeType.AddCollect, t.csere_tipusa)
        Assert.Equal("2209999999999", t.csere_jegyszam)
        ' The first amount of the A07 line, 20000, becomes the price.
        Assert.Equal(20000.0, t.ar)
        Assert.Equal(0.0, t.repteri_illetek)
        ' With the third argument True, the same file's YQ tax of 5000 is read in.
        Assert.Equal(5000.0, Assert.Single(New GalileoParser(fn, False, True, Nothing, False).StartParse()).repteri_illetek)
    End Sub

    <Fact>
    Public Sub MirOfPassiveSegmentsWithoutTicketNumberIsALowCostBooking()
        ' Blanks the 10-digit ticket number at offsets 47 to 56 and keeps the rest of the
        ' passenger line.
        Dim unticketed As String = Passenger(0).Substring(0, 47) & "".PadRight(10) & Passenger(0).Substring(57)
        Dim passive As String = Segment("01", "8301", "15MAR", "0640", "0825", "BUD", "LTN")
        ' The segment's status at offsets 28 and 29 is changed from HK to GK.
        Dim fn As String = WriteFile("0007.mir", Header(" "), {unticketed}, {passive.Substring(0, 28) & "GK" & passive.Substring(30)})

        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, False)
        Dim t As Globals.Ticket = Assert.Single(importer.StartParse())

        ' No ticket number plus the GK status is enough for the parser to take the low-cost path,
        ' yet the booking code still comes from the header.
        Assert.True(importer.IsFapadTicketProcessing)
        Assert.Equal("ABC123", t.foglalas_kodja)
        Assert.Equal("BUD->LTN", t.utvonal)
    End Sub

    <Fact>
    Public Sub A16HotelSectionGivesTheHotelReservation()
        Dim fn As String = WriteFile("0003.mir", Header(" "), Passenger,
            {"A16A" & "01" & "15MAR27" & "001234" & "HI" & "FRA " & "   " & "18" & "MAR" & "003" & "HOLIDAY INN FRA".PadRight(20),
             "OD-HOTEL/NM-DOE JOHNMR/RG-EUR120"})

        ' The fifth argument is True here, which this test needs to get the hotel list.
        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, True)
        Dim t As Globals.Ticket = Assert.Single(importer.StartParse())

        Dim hotel As FlightTicketReservationData = Assert.Single(t.hotels)
        ' With no car section, cars stays Nothing rather than an empty array.
        Assert.Null(t.cars)
        Assert.Equal(New Date(2027, 3, 15), hotel.datefrom)
        Assert.Equal(New Date(2027, 3, 18), hotel.dateto)
        Assert.Equal(3, hotel.unitamount)
        Assert.Equal("HOLIDAY INN FRA", hotel.servicename)
        Assert.Equal("HI", hotel.hotelchaincode)
        ' Leading zeros of the property id are dropped, and the city code loses its trailing
        ' space.
        Assert.Equal("1234", hotel.hotelpropid)
        Assert.Equal("FRA", hotel.citycode)
        ' The trailing title is removed from the name on the OD line.
        Assert.Equal("Doe John", hotel.passengername)
        Assert.Equal("EUR", hotel.currency)
        Assert.Equal(120D, hotel.pricegross)
    End Sub

    <Fact>
    Public Sub FileWithoutMirHeaderGivesNoTicketAndAnErrorMessage()
        Dim fn As String = WriteFile("0004.mir", New String()() {New String() {"THIS IS NOT A MIR"}})

        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, False)

        Assert.Null(importer.StartParse())
        ' The message names the file that failed.
        Assert.Contains(fn, importer.error_message)
    End Sub

    <Fact>
    Public Sub MirWithAnUnreadableFieldGivesNoTicketAndAnErrorMessage()
        Dim broken As String() = Header(" ")
        ' The header's first date field, at offsets 20 to 26, gets a month that cannot be parsed,
        ' so parsing stops with no tickets.
        broken(0) = broken(0).Substring(0, 20) & "10XYZ27" & broken(0).Substring(27)
        Dim fn As String = WriteFile("0005.mir", broken, Passenger)

        Dim importer As Globals.TicketParser = New GalileoParser(fn, False, False, Nothing, False)

        Assert.Null(importer.StartParse())
        Assert.False(String.IsNullOrEmpty(importer.error_message))
    End Sub
End Class

' Turns one Galileo MIR text file into Globals.Ticket objects, one per A02 line. The constructor
' loads every line of the file into filebuffer. Each ReadNextBlock call rescans that buffer from
' the top for the first blank-line-separated block whose first line starts with a label, and
' copies it into the shared lines array, so a block must be used before the next lookup overwrites
' it. StartParse drives the pass: the T5 header fills the T50 fields that CreateTicket copies into
' the tickets, then segments, fares, exchange, payments, refund, remarks, A16 bookings and A29 EMD
' data are laid onto the same tickets in a fixed order. An exception anywhere in that pass is
' logged and turned into a Nothing result with error_message set.
Imports System.IO

Public Class GalileoParser
    Inherits Globals.TicketParser

    ''' <summary>
    ''' Every line of the file in order, blank ones included; ReadNextBlock walks it again from the
    ''' start on each call.
    ''' </summary>
    Private filebuffer As New ArrayList
    ''' <summary>
    ''' Scratch buffer with one slot more than the file has lines, so any block fits; each lookup
    ''' overwrites its front and leaves an older block's lines past the current block's length.
    ''' </summary>
    Private lines() As String
    ''' <summary>
    ''' When set, ReadRefund stores the refunded fare and taxes as negative numbers.
    ''' </summary>
    Private CenterGalileoRefundMinus As Boolean = False
    ''' <summary>
    ''' Label of the A23 line that carries the refunded fare's currency, its amount and the T1-T3
    ''' taxes.
    ''' </summary>
    Private Const A23BF_FIELD As String = "BF:"
    ''' <summary>
    ''' When False, ReadExchange sets each ticket's tax total back to 0 after ReadFare has summed
    ''' it.
    ''' </summary>
    Private CenterFlightTicketExchangeTAXChangeReadIn As Boolean = False
    ''' <summary>
    ''' Optional; LogToEventLog writes nothing while it is Nothing.
    ''' </summary>
    Dim eLog As EventLog
    ''' <summary>
    ''' When set, StartParse also reads the A16 hotel and car bookings.
    ''' </summary>
    Private CenterFlightTicketReservationImport As Boolean = False
    ''' <summary>
    ''' Header values filled by ReadHeader and read later by CreateTicket, ReadSegments and
    ''' GetMIRType; the A-prefixed fields below hold the last value read from their section.
    ''' </summary>
    Private T50ISS As String
    Private T50CRE As DateTime
    Private T50FAR As Double
    Private T50DML As Integer
    Private T50PGN As Integer
    Private T50WLN As Integer
    Private T50COM As Integer
    Private T50RTE As Double
    Private T50IN2 As Char
    Private T50IN3 As Char
    Private T50IN5 As Char
    Private T50IN6 As Byte
    Private T50IN7 As Char
    Private T50IN8 As Char
    Private T50IN12 As Char
    Private T50NMC As Integer
    Private T50ITC As String
    Private T50RCL As String
    Private T50BPC As String
    Private T50TPC As String
    Private T50AGS As String
    Private T50SIN As String
    Private T50PNR As DateTime
    Private A01CPI As String
    Private A02NME As String
    Private A02TKT As String
    Private A02FIN As String
    Private A02PIC As String
    Private A02NBK As Byte
    Private A04DTE As String
    Private A04TME As String
    Private A04AIR As String
    Private A04FLT As String
    Private A07TT1 As Double
    Private A07TT2 As Double
    Private A07TT3 As Double
    Private A08FBC As String
    Private A08TDGC As String
    Private A10TYP As Char
    Private A10TIT As String
    Private A10OTF As Decimal
    Private A11TYP As String
    Private A11AMT As Double
    Private A11CCC As String
    Private A11CCN As String
    Private A11EXP As String
    Private A11APP As String
    Private A12BUD As String
    Private A13ADT As String
    Private A13DTA As String
    Private A14RMK As String
    Private A14Break1 As String
    Private A14Break2 As String
    Private A14Break3 As String
    Private A14UDID1 As String
    Private A14UDID2 As String
    Private A14UDID3 As String
    Private A14CC As String
    Private A23CRR As String
    Private A23PFA As String
    Private A23CAU As String
    Private A23CSAU As String
    Private A23RAA As String
    Private A23RAC As String
    Private A23TBF As String
    Private A29EMD As String
    Private A29CTA As String
    Private A29TLA As String
    Private A29RL As String

    ''' <summary>
    ''' The whole file is read here, so a missing or locked file makes the constructor throw rather
    ''' than StartParse; nothing is parsed until StartParse is called.
    ''' </summary>
    Public Sub New(ByVal _fn As String, ByVal _CenterGalileoRefundMinus As Boolean, ByVal _CenterFlightTicketExchangeTAXChangeReadIn As Boolean, ByVal log As EventLog, ByVal _CenterFlightTicketReservationImport As Boolean)
        filename = _fn
        ReadFileIntoBuffer(_fn)
        CenterGalileoRefundMinus = _CenterGalileoRefundMinus
        CenterFlightTicketExchangeTAXChangeReadIn = _CenterFlightTicketExchangeTAXChangeReadIn
        eLog = log
        CenterFlightTicketReservationImport = _CenterFlightTicketReservationImport
    End Sub

    ''' <summary>
    ''' Each entry is prefixed with the parser's name; without a log the message is dropped.
    ''' </summary>
    Private Sub LogToEventLog(ByVal msg As String, ByVal type As EventLogEntryType)
        If eLog IsNot Nothing Then
            eLog.WriteEntry("(GalileoParser) " + msg, type)
        End If
    End Sub

    ''' <summary>
    ''' Blocks are runs of non-empty lines separated by one or more empty lines, and the first one
    ''' from the top whose first line starts with id is copied to lines(0) to lines(linenum - 1)
    ''' with True returned. When nothing matches, linenum ends as 0 and the result is False.
    ''' Example: a file "T5..", "", "A02..", "A02.." looked up with "A02" first copies the T5 block,
    ''' rejects it, then copies the two A02 lines and returns linenum 2.
    ''' </summary>
    Private Function ReadNextBlock(ByVal id As String, ByRef lines() As String, ByRef linenum As Integer) As Boolean
        ' A fresh enumerator on each call, so a lookup doesn't depend on which block was read
        ' before.
        Dim ie As IEnumerator = filebuffer.GetEnumerator()
        Dim shead As String = ""
        Do
            ' Each pass starts a new block at slot 0, so a rejected block is simply overwritten by
            ' the next.
            linenum = 0
            ' Skips the empty lines between blocks; shead stays empty only once the buffer is
            ' exhausted.
            While shead.Length = 0 AndAlso ie.MoveNext
                shead = ie.Current
            End While

            ' The line held when the buffer runs out is the block's last.
            While shead.Length > 0
                lines(linenum) = shead
                linenum = linenum + 1
                shead = If(ie.MoveNext, ie.Current, "")
            End While

            ' No more blocks: leaving with linenum 0 makes the function report no match.
            If linenum = 0 Then
                Exit Do
            End If
        Loop While IsNothing(lines(0)) OrElse Not lines(0).StartsWith(id)

        Return linenum > 0
    End Function

    Private Sub ReadFileIntoBuffer(ByVal fn As String)
        ' A StreamReader given no encoding reads UTF-8 unless the file starts with a byte order
        ' mark.
        Dim fs As New FileStream(fn, FileMode.Open)
        Dim fr As StreamReader = New StreamReader(fs)
        Dim line As String
        Dim i As Integer = 0
        filebuffer.Clear()
        line = fr.ReadLine
        Do While Not IsNothing(line)
            filebuffer.Add(line)
            line = fr.ReadLine
            i = i + 1
        Loop
        ' i equals the number of lines read and ReDim lines(i) makes i + 1 slots, so even a file
        ' that is one single block fits.
        ReDim lines(i)
        fr.Close()
        fs.Close()
    End Sub

    ''' <summary>
    ''' Sets inv_email on every ticket from the A12 block; the linenum argument is overwritten by
    ''' the lookup, so its value makes no difference. Lines starting with A12BUDE or A12BUDP
    ''' qualify, and the last such line in the block wins; the inner scan doesn't depend on i, so
    ''' all tickets get the same address.
    ''' </summary>
    Public Sub ReadEmailData(ByVal linenum As Integer)
        Dim i As Integer
        If ReadNextBlock("A12", lines, linenum) Then
            For i = 0 To UBound(REPJEGYEK)
                For j As Integer = 0 To linenum - 1
                    If lines(j).StartsWith("A12BUDE") OrElse lines(j).StartsWith("A12BUDP") Then
                        ' The address is the text after the first asterisk with each double slash
                        ' turned into an at sign, lower-cased; a line without an asterisk throws
                        ' IndexOutOfRangeException, which StartParse catches.
                        A12BUD = lines(j)
                        'E-mail cím lépct0ése
                        repjegyek(i).inv_email = A12BUD.Split("*")(1).Replace("//", "@").ToLower
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Amount for one fare item from the A27 block: the first A27 line with Y in column 3 whose
    ''' columns 5-6 equal the item supplies it. The line right after must start with OB:, otherwise
    ''' the search stops. StartParse calls this once per ticket with the fare item from its A02
    ''' line.
    ''' </summary>
    Public Function ReadA27Fare(ByVal utas_mir_azonosito As String, ByVal lines() As String, ByVal linenum As Integer) As Double
        Dim eq_mir_azonosito As String
        Dim eq_Tartomany As String
        Dim eq_Oszlop As String
        Dim i As Integer

        ' Function-name assignment: 0 is what comes back when no line matches or the OB: check
        ' ends the loop.
        ReadA27Fare = 0
        For i = 0 To linenum - 1
            If lines(i).StartsWith("A27") Then
                If lines(i).Substring(3, 1) = "Y" Then
                    eq_mir_azonosito = lines(i).Substring(5, 2)
                    If eq_mir_azonosito = utas_mir_azonosito Then
                        'AP:UHF/F-5A-ORU-2 132808HUF/CLT0CCLT4.997014 132808
                        eq_Tartomany = lines(i).Substring(10, 12).Trim()
                        If lines(i + 1).Substring(0, 3) <> "OB:" Then
                            ' Without an OB: line the search ends here and 0 is returned, even if
                            ' a later A27 line would match.
                            Exit For
                        Else
                            eq_Oszlop = lines(i + 1).Substring(3, 8).Trim()
                        End If

                        ' A blank amount in columns 10-21 of the A27 line falls back to characters
                        ' 3-10 of the OB: line, after its label.
                        If eq_Tartomany <> "" Then
                            ' The amount has a point as its decimal separator whatever the culture:
                            ' "1234.50" is 1234,50.
                            Return Convert.ToDouble(eq_Tartomany, Globalization.CultureInfo.InvariantCulture)
                        Else
                            Return Convert.ToDouble(eq_Oszlop, Globalization.CultureInfo.InvariantCulture)
                        End If
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Sums the refund taxes: the T1-T3 amounts of the first BF: line plus, when one of the next
    ''' two lines starts with IT:, that line's amounts. Example: BF: at slot 1 of a five-line block
    ''' leads to slots 2 and 3 being checked, and the first IT: line found is added once.
    ''' </summary>
    Private Function GetA23RefundTaxes(ByVal lines() As String, ByVal linenum As Integer) As Double
        Dim i As Integer
        Dim sum_tax As Double = 0

        i = 0
        'keressük meg a BF sort
        While Not (i >= linenum OrElse lines(i).Substring(0, 3) = A23BF_FIELD)
            i = i + 1
        End While

        If i < linenum Then
            'BF: resz beolvasasa
            sum_tax += ReadA23BFTaxes(lines(i))

            'IT: resznek lehetseges beolvasasa
            Dim k As Integer = i + 1
            Dim beolvasva_IT As Boolean = False

            ' Ends at the block's end, two lines past BF:, or once an IT: line has been added.
            While Not (k >= linenum OrElse k > i + 2 OrElse beolvasva_IT)

                If lines(k).StartsWith("IT:") Then
                    sum_tax += ReadA23ITTaxes(lines(k))
                    beolvasva_IT = True
                End If

                k = k + 1
            End While
        End If

        Return sum_tax
    End Function

    ''' <summary>
    ''' Adds the T1:, T2: and T3: amounts of a BF: line, each the 8 characters after its label, read
    ''' with CDbl so the current culture sets the decimal separator. Only the first occurrence of
    ''' each label counts; an amount that isn't a number, or that the line ends before, counts as 0.
    ''' Example: "...T1:    1000XT T2:     250YQ" gives 1250.
    ''' </summary>
    Private Function ReadA23BFTaxes(ByVal line As String) As Double
        Dim taxsum As Double
        Dim taxid As Integer = 1
        Dim tax As Double
        Dim t_pos As Integer

        taxid = 1
        taxsum = 0
        For taxid = 1 To 3
            t_pos = line.IndexOf("T" + taxid.ToString() + ":")
            If t_pos <> -1 Then
                tax = 0
                Try
                    tax = CDbl(line.Substring(t_pos + 3, 8).Trim())
                Catch e As InvalidCastException
                    tax = 0
                Catch f As ArgumentOutOfRangeException
                    tax = 0
                End Try

                taxsum = taxsum + tax
            End If
        Next

        Return taxsum
    End Function

    ''' <summary>
    ''' From column 3 the IT: line holds slots of 10 characters, an 8-character amount then a
    ''' 2-character code, and each amount is added. Example: "IT:    1000XT     500YQ" gives 1000 +
    ''' 500 = 1500; a slot that isn't a number or is cut short counts as 0.
    ''' </summary>
    Private Function ReadA23ITTaxes(ByVal line As String) As Double
        Dim taxsum As Double
        Dim i As Integer
        Dim tax As Double

        taxsum = 0
        i = 3
        While (i < line.Length)
            tax = 0
            Try
                tax = CDbl(line.Substring(i, 8))
            Catch e As InvalidCastException
                tax = 0
            Catch eu As ArgumentOutOfRangeException
                tax = 0
            End Try

            taxsum = taxsum + tax
            i = i + 10
        End While

        Return taxsum
    End Function

    ''' <summary>
    ''' For each line, the text after its first hyphen must start with tagname and a hyphen;
    ''' whatever follows that second hyphen is returned. Example: "A14X-B1-SALES" looked up with
    ''' "B1" gives "SALES". The first matching line wins, Nothing and empty slots are skipped, and
    ''' no match gives "".
    ''' </summary>
    Private Function GetA14TagByName(ByVal tagname As String, ByVal lines() As String) As String
        Dim splitter As String = "-"
        For Each line As String In lines
            If Not IsNothing(line) AndAlso line.Length > 0 Then
                Dim ugyfelkartya_szam_field As String = ""

                If line.IndexOf(splitter) > -1 Then
                    ugyfelkartya_szam_field = line.Substring(line.IndexOf(splitter) + 1)
                    If ugyfelkartya_szam_field.StartsWith(tagname & splitter) Then
                        Return ugyfelkartya_szam_field.Substring(ugyfelkartya_szam_field.IndexOf(splitter) + 1)
                    End If
                End If
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Splits the A16 block into bookings, each from an A16 line up to the line before the next A16
    ''' line or the block's end, and hands each to ProcessA16Section. Example: linenum 5 with A16
    ''' lines at slots 0 and 3 gives bookings 0-2 and 3-4. Lines before the first A16 line are
    ''' skipped.
    ''' </summary>
    Private Sub ReadA16Section(ByVal lines() As String, ByVal linenum As Integer)
        Dim i As Integer = 0
        Dim section_end As Integer = 0
        Dim A16 As String = "A16"
        Dim hotels As New List(Of FlightTicketReservationData)
        Dim cars As New List(Of FlightTicketReservationData)

        While Not (i >= linenum OrElse section_end >= linenum)
            'A16 sor keresése
            If lines(i).StartsWith(A16) Then
                section_end = i
                While Not (section_end >= (linenum - 1) OrElse lines(section_end + 1).StartsWith(A16))
                    section_end = section_end + 1
                End While
                ProcessA16Section(lines, i, section_end, hotels, cars)
                i = section_end + 1
            Else
                i = i + 1
            End If
        End While

        'A16-os sorok hozzáadása a többi adathoz
        For j As Integer = 0 To UBound(repjegyek)
            If hotels.Count > 0 Then
                repjegyek(j).hotels = hotels
            End If

            If cars.Count > 0 Then
                repjegyek(j).cars = cars
            End If
        Next
    End Sub

    ''' <summary>
    ''' Column 3 of the booking's first line picks the kind: A hotel, B car, anything else ignored.
    ''' An exception in one booking is logged as an error and only that booking is dropped, since
    ''' the add to the list is its last step.
    ''' </summary>
    Private Sub ProcessA16Section(ByVal lines() As String, ByVal from_index As Integer, ByVal to_index As Integer, ByVal hotels As List(Of FlightTicketReservationData), ByVal cars As List(Of FlightTicketReservationData))
        Try
            If lines(from_index).Substring(3, 1) = "A" Then
                ProcessA16HotelSection(lines, from_index, to_index, hotels)
            ElseIf lines(from_index).Substring(3, 1) = "B" Then
                ProcessA16CarSection(lines, from_index, to_index, cars)
            End If
        Catch ex As Exception
            LogToEventLog(ex.ToString, EventLogEntryType.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Hotel booking from fixed columns of its A16 line: start day 6 (2), month 8 (3), year 11 (2);
    ''' end day 28 (2), month 30 (3), in the start's year; unit count 33 (3); name 36 (20); chain 19
    ''' (2); property 13 (6, leading zeros dropped, so 000123 gives 123); city 21 (4). OD- lines
    ''' then supply the name (NM-) and gross price (RG-).
    ''' </summary>
    Private Sub ProcessA16HotelSection(ByVal lines() As String, ByVal from_index As Integer, ByVal to_index As Integer, ByVal hotels As List(Of FlightTicketReservationData))
        Dim reservation_data As New FlightTicketReservationData
        Dim year_line As String = lines(from_index).Substring(11, 2)
        Dim month_line As String = lines(from_index).Substring(8, 3)
        Dim day_line As String = lines(from_index).Substring(6, 2)

        reservation_data.datefrom = CreateA16Date(year_line, month_line, day_line)

        Dim month_line2 As String = lines(from_index).Substring(30, 3)
        Dim day_line2 As String = lines(from_index).Substring(28, 2)

        reservation_data.dateto = CreateA16Date(year_line, month_line2, day_line2)
        reservation_data.unitamount = CInt(lines(from_index).Substring(33, 3))
        reservation_data.servicename = lines(from_index).Substring(36, 20).Trim()
        reservation_data.hotelchaincode = lines(from_index).Substring(19, 2).Trim()
        reservation_data.hotelpropid = lines(from_index).Substring(13, 6).TrimStart("0")
        reservation_data.citycode = lines(from_index).Substring(21, 4).Trim()

        'Fontos sorok
        Dim separator As String = "/"
        Dim sor_od As String = "OD-"
        Dim sor_nm As String = "NM-"
        Dim sor_rg As String = "RG-"

        For i As Integer = from_index To to_index
            If lines(i).StartsWith(sor_od) Then
                ' Split on slashes so each tag is recognised by its prefix; within the booking the
                ' last NM- or RG- tag read wins.
                Dim sor_od_tagjai() As String = lines(i).Split(separator)
                For Each sor_od_egy_tag As String In sor_od_tagjai
                    If sor_od_egy_tag.StartsWith(sor_nm) Then
                        reservation_data.passengername = NormalizeGalileoA16PassengerName(sor_od_egy_tag.Substring(sor_nm.Length).Trim(), " ")
                    ElseIf sor_od_egy_tag.StartsWith(sor_rg) Then
                        reservation_data.currency = sor_od_egy_tag.Substring(sor_rg.Length, 3)
                        ' RG- is followed by a three-letter currency and then the amount;
                        ' "RG-EUR120.50" gives EUR and 120,50, whatever the culture.
                        reservation_data.pricegross = Decimal.Parse(sor_od_egy_tag.Substring(sor_rg.Length + 3), Globalization.CultureInfo.InvariantCulture)
                    End If
                Next
            End If
        Next

        hotels.Add(reservation_data)
    End Sub

    ''' <summary>
    ''' Car booking: same start date columns as a hotel; end day 27 (2) and month 29 (3), again in
    ''' the start's year; service name 13 (12), city 35 (4), car code 41 (4). OD- lines give the
    ''' name, O1- lines the price.
    ''' </summary>
    Private Sub ProcessA16CarSection(ByVal lines() As String, ByVal from_index As Integer, ByVal to_index As Integer, ByVal cars As List(Of FlightTicketReservationData))
        Dim reservation_data As New FlightTicketReservationData
        Dim year_line As String = lines(from_index).Substring(11, 2)
        Dim month_line As String = lines(from_index).Substring(8, 3)
        Dim day_line As String = lines(from_index).Substring(6, 2)

        reservation_data.datefrom = CreateA16Date(year_line, month_line, day_line)

        Dim month_line2 As String = lines(from_index).Substring(29, 3)
        Dim day_line2 As String = lines(from_index).Substring(27, 2)

        reservation_data.dateto = CreateA16Date(year_line, month_line2, day_line2)
        ' Days are counted inclusively: from the 5th to the 7th of a month is 2 days apart plus 1,
        ' so 3.
        reservation_data.unitamount = DateDiff(DateInterval.Day, reservation_data.datefrom, reservation_data.dateto) + 1
        reservation_data.servicename = lines(from_index).Substring(13, 12).Trim()
        reservation_data.citycode = lines(from_index).Substring(35, 4).Trim()
        reservation_data.carcode = lines(from_index).Substring(41, 4).Trim()

        'Fontos sorok
        Dim separator As String = "/"
        Dim sor_od As String = "OD-"
        Dim sor_nm As String = "NM-"
        Dim sor_o1 As String = "O1-"
        Dim sor_at As String = "AT-"

        For i As Integer = from_index To to_index
            If lines(i).StartsWith(sor_od) Then
                Dim sor_od_tagjai() As String = lines(i).Split(separator)
                For Each sor_od_egy_tag As String In sor_od_tagjai
                    '13RRYDOZZT1303134WB-1703INOIEDLE-2/CIUJ1        0008
                    If sor_od_egy_tag.StartsWith(sor_nm) Then
                        reservation_data.passengername = NormalizeGalileoA16PassengerName(sor_od_egy_tag.Substring(sor_nm.Length).Trim(), " ")
                    End If
                Next
            End If
            If lines(i).StartsWith(sor_o1) Then
                Dim sor_o1_tagjai() As String = lines(i).Split(separator)
                For Each sor_o1_egy_tag As String In sor_o1_tagjai
                    'O1-ATLRONR41.50EURFLD/FTH IRC 15.00PC RAU- 701200T           
                    If sor_o1_egy_tag.StartsWith(sor_at) Then
                        ' The AT- tag's text up to the next hyphen is a three-letter currency
                        ' followed by the amount with a point as decimal separator:
                        ' "AT-EUR123.00-X" gives EUR and 123.00. The last AT- tag wins.
                        Dim ar_es_maradek As String = sor_o1_egy_tag.Substring(sor_at.Length)
                        Dim egyaltalan_arral_foglalkozo As String = ar_es_maradek.Split("-")(0)
                        reservation_data.currency = egyaltalan_arral_foglalkozo.Substring(0, 3)
                        reservation_data.pricesum = Decimal.Parse(egyaltalan_arral_foglalkozo.Substring(3), Globalization.CultureInfo.InvariantCulture)
                    End If
                Next
            End If
        Next

        cars.Add(reservation_data)
    End Sub

    ''' <summary>
    ''' The two-digit year gets 2000 added, the month is its index in months plus 1 (MAR sits at
    ''' index 2, so month 3), and the day is parsed as is. A month missing from the list gives month
    ''' 0, and New DateTime throws ArgumentOutOfRangeException, as it does for an impossible day.
    ''' </summary>
    Private Function CreateA16Date(ByVal year As String, ByVal month As String, ByVal day As String) As DateTime
        Dim year_line As Integer = 2000 + Integer.Parse(year)
        Dim month_line As Integer = Array.IndexOf(months, month) + 1
        Dim day_line As Integer = Integer.Parse(day)
        Return New DateTime(year_line, month_line, day_line)
    End Function

    ''' <summary>
    ''' Title-cases each space-separated word after cutting a title glued to the end of the last
    ''' word. Example: "ABC DEFMR" gives "Abc Def".
    ''' </summary>
    Private Function NormalizeGalileoA16PassengerName(ByVal input As String, ByVal splitter As String) As String
        Dim seged As String = ""
        Dim legal_titles() As String = {"MR", "MS", "DR", "MSS", "MRS"}
        Dim tagjai As String() = input.Split(CChar(splitter))
        Dim legutolso_tagja As String = tagjai(tagjai.Length - 1)

        For Each one_title As String In legal_titles
            If legutolso_tagja.EndsWith(one_title) Then
                ' Example: a last word DEFMRS ends with MRS and becomes DEF.
                tagjai(tagjai.Length - 1) = legutolso_tagja.Substring(0, legutolso_tagja.Length - one_title.Length)
            End If
        Next

        For Each egy_nev_resze As String In tagjai
            seged += Globals.UpperFirstInWord(egy_nev_resze) & " "
        Next

        Return seged.Trim()
    End Function

    ''' <summary>
    ''' Looks for an A29 block with a scratch array of its own, so the shared lines buffer and the
    ''' block it holds stay untouched.
    ''' </summary>
    Private Function HasA29Block() As Boolean
        Dim seged_tomb(lines.Length) As String
        Dim linenum As Integer

        Return ReadNextBlock("A29", seged_tomb, linenum)
    End Function

    ''' <summary>
    ''' EMD data: document number at column 72 (10), currency 142 (3) and amount 145 (12) of the
    ''' block's first line, and the RL- tag of any ED- line (characters 6-15 of the tag). These
    ''' overwrite every ticket's number, currency and price. The amount goes through CDbl, so the
    ''' current culture decides its decimal separator and a blank amount throws.
    ''' </summary>
    Private Sub ReadA29Section(ByVal lines() As String, ByVal linenum As Integer)
        'LEGACY!
        A29EMD = lines(0).Substring(72, 10).Trim()
        A29CTA = lines(0).Substring(142, 3).Trim()
        A29TLA = lines(0).Substring(145, 12).Trim()
        A29RL = ""
        For i As Integer = 0 To linenum - 1
            If lines(i).StartsWith("ED-") Then
                Dim sor_tagjai() As String = lines(i).Split("/")
                For Each sor_egyik_tagja As String In sor_tagjai
                    If sor_egyik_tagja.StartsWith("RL-") Then
                        A29RL = sor_egyik_tagja.Substring(6, 10).Trim()
                    End If
                Next
            End If
        Next

        For i As Integer = 0 To UBound(REPJEGYEK)
            repjegyek(i).repjegy_szama = A29EMD
            repjegyek(i).valuta = A29CTA
            repjegyek(i).ar = CDbl(A29TLA)
            repjegyek(i).emd_originalftnumber = A29RL
        Next
    End Sub

    ''' <summary>
    ''' Reads the MIR into one ticket per passenger (A02 line). Every section is a block of lines
    ''' between empty lines that starts with its label. The fixed columns read (0-based, width):
    ''' header line 1: creation date DDMMMYY 20, airline code 32 (2), airline number 34 (3),
    '''   first travel date 61, booking PCC 68 (4), ticketing PCC 72 (4), record locator 85 (6),
    '''   booking agent duty and sign 91 (4), ticketing agent sign 95 (2), PNR date 97;
    ''' header line 2: commission 0 (8), commission rate 8 (8), tour code 16 (15), mileage 31 (5),
    '''   the indicators T50IN1-T50IN16 from 36: IN2 V void, U unvoid, S spoiled, C cancelled
    '''   refund, X cancelled exchange; IN3 Y electronic ticket; IN5 N non-accounting, D dual MIR;
    '''   IN6 document type; IN7 Y satellite printer; IN8 and IN12 are kept only;
    ''' A02: name 3 (33), transaction number 36 (11, its tenth digit the pricing code, 0 automatic
    '''   and 1 manual), ticket number 47 (10), passenger type 68 (6), fare item 74 (2);
    ''' A04: segment 3 (2), airline 5 (2), flight 22 (4), class 26 (2), status 28 (2), date DDMMM
    '''   30, departure 35 (5), arrival 40 (5), arrival day 45 (1 previous, 2 same, 3 next,
    '''   4 second next), from 46 (3), to 62 (3), equipment 78 (3), baggage 81 (3), connection 84
    '''   (1), flight time HHMM 85 (4);
    ''' A07 (one per fare item): item 3 (2), base fare currency 5 and amount 8 (12), equivalent
    '''   currency 35 and amount 38 (12), then the taxes Tn: with an 8-character amount and a
    '''   2-character code; A08: fare item 3, segment 5, fare basis 7 (8);
    ''' A10: original ticket 5 (13), exchange type 34 (A add collect, E even, R refund), original
    '''   fare 38 (12); A11: type 3 (2: S cash, CK cheque, CC card, IN invoice), amount 5 (12),
    '''   card code 18 (2), card number 20 (20), expiry MMYY 40, approval code 44 (8);
    ''' A23 (refund): its BF: line holds the refunded fare's currency and amount (12) after the
    '''   label, then its taxes; A14: remarks tagged X-TAG-value (B1-B3 breaks, U1-U3 UDIDs,
    '''   CC country, PN position number, RC MIS RC).
    ''' A file without header or passenger returns Nothing with error_message set, and so does a
    ''' file whose fields can't be read.
    ''' </summary>
    Public Overrides Function StartParse() As Globals.Ticket()
        Dim linenum As Integer
        Try
            ' The header needs two lines, as ReadHeader reads both; a one-line T5 block counts as
            ' missing.
            If Not ReadNextBlock("T5", lines, linenum) OrElse linenum < 2 Then
                error_message = "No MIR header (T5) in " & filename
                Return Nothing
            End If
            ' Must run before CreateTicket, which copies the header fields and builds ticket
            ' numbers from the airline number read here.
            ReadHeader(lines(0), lines(1))

            Dim passengers As List(Of String) = ReadSectionLines("A02")
            If passengers.Count = 0 Then
                error_message = "No passenger (A02) in " & filename
                Return Nothing
            End If

            ' One ticket per A02 line; fare_items keeps each passenger's fare item (A02 column 74)
            ' for matching the A07, A08 and A27 data.
            ReDim repjegyek(passengers.Count - 1)
            Dim fare_items(passengers.Count - 1) As String
            For i As Integer = 0 To passengers.Count - 1
                repjegyek(i) = CreateTicket(passengers(i))
                fare_items(i) = Field(passengers(i), 74, 2)
            Next

            Dim segments As List(Of String) = ReadSectionLines("A04")
            Dim fare_bases As List(Of String) = ReadSectionLines("A08")
            Dim fares As List(Of String) = ReadSectionLines("A07")
            ' Each ticket gets all segments with its own fare bases, then the fare of each A07
            ' line with its fare item; where several match, the last one read wins.
            For i As Integer = 0 To UBound(repjegyek)
                ReadSegments(repjegyek(i), segments, fare_bases, fare_items(i))
                For Each fare As String In fares
                    If Field(fare, 3, 2) = fare_items(i) Then ReadFare(repjegyek(i), fare)
                Next
            Next

            ' Only with an A27 block; otherwise jegykdij keeps its default 0.
            If ReadNextBlock("A27", lines, linenum) Then
                For i As Integer = 0 To UBound(repjegyek)
                    repjegyek(i).jegykdij = ReadA27Fare(fare_items(i), lines, linenum)
                Next
            End If

            ' The last A01 line in the block sets the group name given to every ticket below.
            For Each line As String In ReadSectionLines("A01")
                A01CPI = line.Substring(3).Trim()
            Next

            Dim exchanges As List(Of String) = ReadSectionLines("A10")
            ' Only the first A10 line is read, and it has to follow the fare loop because
            ' ReadExchange may zero the taxes ReadFare summed.
            If exchanges.Count > 0 Then ReadExchange(exchanges(0))

            Dim payments As New List(Of Globals.Payment)
            For Each line As String In ReadSectionLines("A11")
                payments.Add(ReadPayment(line))
            Next

            ' Must come after the fares, as ReadRefund replaces each ticket's price and taxes and,
            ' where given, its currency.
            Dim refund As Boolean = ReadNextBlock("A23", lines, linenum)
            If refund Then ReadRefund(lines, linenum)

            ReadEmailData(0)
            If ReadNextBlock("A14", lines, linenum) Then ReadRemarks(lines, linenum)
            ' Hotel and car bookings are read only when the centre's reservation import setting is
            ' on.
            If CenterFlightTicketReservationImport AndAlso ReadNextBlock("A16", lines, linenum) Then
                ReadA16Section(lines, linenum)
            End If

            ' GetMIRType needs the refund and exchange results found above; each ticket then gets
            ' its own array copy holding the same Payment objects.
            Dim mir_type As TicketEnums.MIRType = GetMIRType(refund, exchanges.Count > 0)
            For Each ticket As Globals.Ticket In repjegyek
                ticket.mir_tipus = mir_type
                ticket.csoport_neve = A01CPI
                ticket.fizetesek = payments.ToArray()
            Next

            ' An A29 block replaces the type set above with EMD, and ReadA29Section overwrites
            ' number, currency and price.
            If HasA29Block() AndAlso ReadNextBlock("A29", lines, linenum) Then
                ReadA29Section(lines, linenum)
                For Each ticket As Globals.Ticket In repjegyek
                    ticket.mir_tipus = TicketEnums.MIRType.EMD
                Next
            End If

            ' Evaluated after all ticket numbers are final, since any ticket number rules the
            ' booking out.
            IsFapadTicketProcessing = IsFapadMIR(segments)
            Return repjegyek
        Catch ex As Exception
            error_message = filename & ": " & ex.Message
            LogToEventLog(error_message, EventLogEntryType.Warning)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The lines of the first section with this label that start with the label; continuation
    ''' lines of an item are left out. An empty list when the MIR has no such section.
    ''' </summary>
    Private Function ReadSectionLines(ByVal id As String) As List(Of String)
        Dim result As New List(Of String)
        Dim linenum As Integer
        ' The lookup overwrites the shared lines buffer, but the matching lines are copied into
        ' the list, so the result outlives the next lookup.
        If ReadNextBlock(id, lines, linenum) Then
            For i As Integer = 0 To linenum - 1
                If lines(i).StartsWith(id) Then result.Add(lines(i))
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' The trimmed text at a fixed column; "" where the line ends before it.
    ''' </summary>
    Private Shared Function Field(ByVal line As String, ByVal start As Integer, ByVal length As Integer) As String
        ' Example: Field("ABCDEF", 4, 5) gives "EF" rather than throwing, and Field("AB", 5, 3)
        ' gives "".
        If line.Length <= start Then Return ""
        Return line.Substring(start, Math.Min(length, line.Length - start)).Trim()
    End Function

    ''' <summary>
    ''' MIR amounts have a point as decimal separator whatever the culture; blank is 0.
    ''' </summary>
    Private Shared Function Amount(ByVal text As String) As Double
        ' NumberStyles.Float takes a leading sign, a decimal point and an exponent but no
        ' thousands separator: "  -12.50 " gives -12.5, and other text throws FormatException.
        If text.Trim().Length = 0 Then Return 0
        Return Double.Parse(text.Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' DDMMMYY, e.g. "05MAR27"; a blank field gives the zero date.
    ''' </summary>
    Private Function MIRDate(ByVal text As String) As DateTime
        If text.Length < 7 Then Return New DateTime
        ' DDMMMYY pieces: day at 0 (2), month at 2 (3), year at 5 (2).
        Return CreateA16Date(text.Substring(5, 2), text.Substring(2, 3), text.Substring(0, 2))
    End Function

    Private Sub ReadHeader(ByVal line1 As String, ByVal line2 As String)
        T50CRE = MIRDate(Field(line1, 20, 7))
        T50ISS = Field(line1, 32, 2)
        T50BPC = Field(line1, 68, 4)
        T50TPC = Field(line1, 72, 4)
        T50RCL = Field(line1, 85, 6)
        T50AGS = Field(line1, 91, 4)
        T50SIN = Field(line1, 95, 2)
        T50PNR = MIRDate(Field(line1, 97, 7))
        ' The airline number is kept in A04AIR; CreateTicket puts it in front of each ticket
        ' number.
        A04AIR = Field(line1, 34, 3)
        ' CInt rounds halves to even: 12.5 gives 12 and 13.5 gives 14.
        T50COM = CInt(Amount(Field(line2, 0, 8)))
        T50RTE = Amount(Field(line2, 8, 8))
        T50ITC = Field(line2, 16, 15)
        T50DML = CInt(Amount(Field(line2, 31, 5)))
        ' Padding to 52 characters keeps the indicator positions 36 to 51 readable on a short
        ' line, where a missing indicator reads as a space.
        line2 = line2.PadRight(52)
        T50IN2 = line2(37)
        T50IN3 = line2(38)
        T50IN5 = line2(40)
        ' Only a digit sets T50IN6; anything else leaves its earlier value.
        If Char.IsDigit(line2(41)) Then T50IN6 = CByte(Val(line2(41)))
        T50IN7 = line2(42)
        T50IN8 = line2(43)
        T50IN12 = line2(47)
    End Sub

    Private Function CreateTicket(ByVal line As String) As Globals.Ticket
        Dim ticket As New Globals.Ticket(TicketEnums.SupportedTickets.Galileo)
        ticket.filename = filename
        ticket.rogzites_datuma = T50CRE
        ticket.pnrdatum = T50PNR
        ticket.legitars_kodjaCRS = T50ISS
        ticket.foglalas_kodja = T50RCL
        ticket.foglalo_iroda_pcc = T50BPC
        ticket.jegykiallito_iroda_pcc = T50TPC
        ticket.foglalo_ugynok = T50AGS
        ticket.jegykiallito_ugynok = T50SIN
        ticket.tour_code = T50ITC
        ticket.megtett_tav = T50DML
        ticket.arres_szazalekban = T50RTE
        ticket.elektronikus_jegy = (T50IN3 = "Y"c)
        ticket.stp_kiallitas = (T50IN7 = "Y"c)

        A02NME = Field(line, 3, 33)
        A02TKT = Field(line, 47, 10)
        A02PIC = Field(line, 68, 6)
        ticket.utas_neve = Globals.NormalizePassangerName(A02NME)
        ticket.tranzakcio_szam = Field(line, 36, 11)
        ' The tenth character of the transaction number (index 9) sets the pricing flags: 0
        ' automatic, 1 manual, anything else neither; a shorter number leaves both False.
        If ticket.tranzakcio_szam.Length >= 10 Then
            ticket.automatikus_arazas = ticket.tranzakcio_szam(9) = "0"c
            ticket.manualis_arazas = ticket.tranzakcio_szam(9) = "1"c
        End If
        ' Example: airline number 123 and ticket 4567890123 give 1234567890123; without a ticket
        ' number repjegy_szama stays Nothing, which IsFapadMIR looks for.
        If A02TKT.Length > 0 Then ticket.repjegy_szama = A04AIR & A02TKT
        ' INF is tested before C; any other code starting with C is a child, and the rest, blank
        ' included, adult.
        If A02PIC.StartsWith("INF") Then
            ticket.utas_tipusa = TicketEnums.PassangerType.Infant
        ElseIf A02PIC.StartsWith("C") Then
            ticket.utas_tipusa = TicketEnums.PassangerType.Child
        Else
            ticket.utas_tipusa = TicketEnums.PassangerType.Adult
        End If
        Return ticket
    End Function

    ''' <summary>
    ''' A segment's year is the creation date's, or the next one where the day already passed.
    ''' The fare basis comes from the A08 line of the passenger's fare item and the segment.
    ''' </summary>
    Private Sub ReadSegments(ByVal ticket As Globals.Ticket, ByVal segments As List(Of String), ByVal fare_bases As List(Of String), ByVal fare_item As String)
        Dim utak As New List(Of Globals.RouteSegment)
        For Each line As String In segments
            ' A04 lines without a departure airport are left out of the ticket.
            If Field(line, 46, 3).Length = 0 Then Continue For
            Dim seg As New Globals.RouteSegment
            seg.id = CInt(Field(line, 3, 2))
            seg.legitarsasag = Field(line, 5, 2)
            seg.jaratszam = Field(line, 22, 4)
            seg.osztaly = Field(line, 26, 2)
            seg.honnan = Field(line, 46, 3)
            seg.hova = Field(line, 62, 3)
            seg.repulo_tipusa = Field(line, 78, 3)
            seg.poggyasz = Field(line, 81, 3)
            seg.csatlakozo = Field(line, 84, 1)
            Dim flight_time As String = Field(line, 85, 4)
            If flight_time.Length = 4 Then seg.repulesi_ido = SegmentTime(flight_time)

            ' Example: a MIR created in December with a segment on 10 JAN first gets the creation
            ' year, falls before the creation date and moves to the next year.
            Dim day As DateTime = CreateA16Date((T50CRE.Year Mod 100).ToString("00"), Field(line, 32, 3), Field(line, 30, 2))
            If day < T50CRE.Date Then day = day.AddYears(1)
            seg.indulas = day.Add(SegmentTime(Field(line, 35, 5)))
            Dim arrival_day As String = Field(line, 45, 1)
            ' The arrival day digit minus 2 is the day offset, so 1 gives -1, 2 gives 0, 3 gives
            ' +1 and 4 gives +2; a blank digit means the same day.
            seg.erkezes = day.AddDays(If(arrival_day.Length = 1, CInt(arrival_day) - 2, 0)).Add(SegmentTime(Field(line, 40, 5)))

            ' The last matching A08 line wins; a segment without one keeps arazonosito Nothing.
            For Each fare_basis As String In fare_bases
                If Field(fare_basis, 3, 2) = fare_item AndAlso Field(fare_basis, 5, 2) = Field(line, 3, 2) Then
                    A08FBC = Field(fare_basis, 7, 8)
                    seg.arazonosito = A08FBC
                End If
            Next
            utak.Add(seg)
        Next

        ticket.szegmensek = utak.ToArray()
        ticket.szegmensek_szama = utak.Count
        ' Route text, departure date and destination are set only for a ticket with segments, as
        ' Utak2Str needs at least one.
        If utak.Count > 0 Then
            ticket.utvonal = Globals.Utak2Str(ticket.szegmensek, utak.Count)
            ticket.indulas_datuma = utak(0).indulas
            ' A trip back to its start has its destination half way, a one-way trip at its end.
            If utak(utak.Count - 1).hova = utak(0).honnan Then
                ' Example: A to B, B to C, C to B, B to A ends where it began, so the destination
                ' is segment (4 - 1) \ 2 = 1, whose arrival is C.
                ticket.celorszag = utak((utak.Count - 1) \ 2).hova
            Else
                ticket.celorszag = utak(utak.Count - 1).hova
            End If
        End If
    End Sub

    ''' <summary>
    ''' HHMM on the 24-hour clock; blank is midnight.
    ''' </summary>
    Private Shared Function SegmentTime(ByVal text As String) As TimeSpan
        If text.Length < 4 Then Return TimeSpan.Zero
        ' Only the first four characters count: "0930" gives 9 h 30 min, and a fifth character is
        ' ignored; non-digits make CInt throw.
        Return New TimeSpan(CInt(text.Substring(0, 2)), CInt(text.Substring(2, 2)), 0)
    End Function

    ''' <summary>
    ''' The fare is the equivalent amount where the base fare is in another currency. The taxes
    ''' are summed into repteri_illetek.
    ''' </summary>
    Private Sub ReadFare(ByVal ticket As Globals.Ticket, ByVal line As String)
        ' Example: a base fare of EUR 100 with an equivalent of HUF 39000 gives valuta HUF and ar
        ' 39000; with no equivalent it is EUR and 100.
        Dim equivalent As String = Field(line, 38, 12)
        If equivalent.Length > 0 Then
            ticket.valuta = Field(line, 35, 3)
            ticket.ar = Amount(equivalent)
        Else
            ticket.valuta = Field(line, 5, 3)
            ticket.ar = Amount(Field(line, 8, 12))
        End If
        ' ar_huf is set only for a forint fare; otherwise it keeps its earlier value.
        If ticket.valuta = "HUF" Then ticket.ar_huf = ticket.ar

        Dim taxes As New List(Of Globals.Tax)
        ' Only the first occurrence of each label T1: to T5: is read, the 8-character amount after
        ' it and then a 2-character code: "T1:    1000XT" adds a tax of 1000 of type XT.
        For taxid As Integer = 1 To 5
            Dim t_pos As Integer = line.IndexOf("T" & taxid.ToString() & ":")
            If t_pos <> -1 Then
                Dim tax As New Globals.Tax
                tax.amount = Amount(Field(line, t_pos + 3, 8))
                tax.type = Field(line, t_pos + 11, 2)
                taxes.Add(tax)
            End If
        Next
        ticket.taxok = taxes.ToArray()
        ' The first three amounts also go into the A07TT fields, which end up holding the last
        ' fare line read.
        If taxes.Count > 0 Then A07TT1 = taxes(0).amount
        If taxes.Count > 1 Then A07TT2 = taxes(1).amount
        If taxes.Count > 2 Then A07TT3 = taxes(2).amount
        ticket.repteri_illetek = 0
        For Each tax As Globals.Tax In taxes
            ticket.repteri_illetek += tax.amount
        Next
    End Sub

    ''' <summary>
    ''' The exchange's own taxes are read in only when the centre asks; otherwise they are 0 and
    ''' the saving carries over the original ticket's taxes.
    ''' </summary>
    Private Sub ReadExchange(ByVal line As String)
        A10TIT = Field(line, 5, 13)
        ' A blank type is padded to one space so CChar has a character; types other than A, E and
        ' R leave csere_tipusa unchanged.
        A10TYP = CChar(Field(line, 34, 1).PadRight(1))
        A10OTF = CDec(Amount(Field(line, 38, 12)))
        For Each ticket As Globals.Ticket In repjegyek
            ticket.csere_jegyszam = A10TIT
            ticket.csere_jegyar = A10OTF
            Select Case A10TYP
                Case "A"c
                    ticket.csere_tipusa = TicketEnums.ExchangeType.AddCollect
                Case "E"c
                    ticket.csere_tipusa = TicketEnums.ExchangeType.EvenExchange
                Case "R"c
                    ticket.csere_tipusa = TicketEnums.ExchangeType.Refund
            End Select
            ' ReadFare has already run, so this zero overrides the A07 taxes; ReadRefund may set
            ' them again afterwards.
            If Not CenterFlightTicketExchangeTAXChangeReadIn Then ticket.repteri_illetek = 0
        Next
    End Sub

    ''' <summary>
    ''' One Payment per A11 line, its amount the A11 amount; the A11 fields keep the last line's
    ''' values.
    ''' </summary>
    Private Function ReadPayment(ByVal line As String) As Globals.Payment
        Dim payment As New Globals.Payment
        A11TYP = Field(line, 3, 2)
        A11AMT = Amount(Field(line, 5, 12))
        A11CCC = Field(line, 18, 2)
        A11CCN = Field(line, 20, 20)
        A11EXP = Field(line, 40, 4)
        A11APP = Field(line, 44, 8)
        payment.amount = A11AMT
        Select Case A11TYP
            ' S and CA here are A11 payment types; CA as a card code in CardPaymentMode is
            ' MasterCard, a different field.
            Case "S", "CA"
                payment.payment_mode = TicketEnums.FormOfPayment.Cash
            Case "CK"
                payment.payment_mode = TicketEnums.FormOfPayment.Cheque
            Case "IN"
                payment.payment_mode = TicketEnums.FormOfPayment.DIRECTBILL
            Case "CC"
                payment.hitelkartya_tipusa = A11CCC
                payment.hitelkartya_szama = A11CCN
                payment.hitelkartya_elfogadokod = A11APP
                ' Expiry MMYY becomes the first day of that month: 0927 gives month 9 and year
                ' 2000 + 27; any other length leaves the zero date.
                If A11EXP.Length = 4 Then payment.hitelkartya_lejarat = New DateTime(2000 + CInt(A11EXP.Substring(2, 2)), CInt(A11EXP.Substring(0, 2)), 1)
                payment.payment_mode = CardPaymentMode(A11CCC)
            Case Else
                payment.payment_mode = TicketEnums.FormOfPayment.Unknown
        End Select
        Return payment
    End Function

    ''' <summary>
    ''' The card issuer's two-letter code; an issuer without a payment mode of its own is
    ''' CreditCard.
    ''' </summary>
    Friend Shared Function CardPaymentMode(ByVal card_code As String) As TicketEnums.FormOfPayment
        ' Blank and unlisted codes fall to Case Else.
        Select Case card_code
            Case "AX"
                Return TicketEnums.FormOfPayment.AmericanExpress
            Case "VI"
                Return TicketEnums.FormOfPayment.Visa
            Case "CA", "MC"
                Return TicketEnums.FormOfPayment.MasterCard
            Case "EC"
                Return TicketEnums.FormOfPayment.EuroCard
            Case "DS"
                Return TicketEnums.FormOfPayment.DiscoverCard
            Case "AC"
                Return TicketEnums.FormOfPayment.CCACCESS
            Case Else
                Return TicketEnums.FormOfPayment.CreditCard
        End Select
    End Function

    ''' <summary>
    ''' The refunded fare and taxes; the centre's GalileoRefundMinus setting stores them negative.
    ''' </summary>
    Private Sub ReadRefund(ByVal lines() As String, ByVal linenum As Integer)
        ' Taxes are summed before the loop; the last BF: line's currency at 3 (3) and amount at 6
        ' (12) are kept.
        Dim taxes As Double = GetA23RefundTaxes(lines, linenum)
        For i As Integer = 0 To linenum - 1
            If lines(i).StartsWith(A23BF_FIELD) Then
                A23CRR = Field(lines(i), 3, 3)
                A23TBF = Field(lines(i), 6, 12)
            End If
        Next
        For Each ticket As Globals.Ticket In repjegyek
            ' A blank currency keeps the one ReadFare set, and a missing or blank amount makes the
            ' price 0. Example: "BF:EUR    250.00" with 40 of taxes and the minus setting gives
            ' -250 and -40.
            If Not String.IsNullOrEmpty(A23CRR) Then ticket.valuta = A23CRR
            ticket.ar = Amount(If(A23TBF, ""))
            ticket.repteri_illetek = taxes
            If CenterGalileoRefundMinus Then
                ticket.ar = -ticket.ar
                ticket.repteri_illetek = -ticket.repteri_illetek
            End If
        Next
    End Sub

    Private Sub ReadRemarks(ByVal lines() As String, ByVal linenum As Integer)
        ' Only this block's lines: the shared buffer holds older blocks' lines past linenum.
        Dim block(linenum - 1) As String
        Array.Copy(lines, block, linenum)
        ' For each tag the first matching line in the block wins; a missing tag yields "".
        A14Break1 = GetA14TagByName("B1", block)
        A14Break2 = GetA14TagByName("B2", block)
        A14Break3 = GetA14TagByName("B3", block)
        A14UDID1 = GetA14TagByName("U1", block)
        A14UDID2 = GetA14TagByName("U2", block)
        A14UDID3 = GetA14TagByName("U3", block)
        A14CC = GetA14TagByName("CC", block)
        For Each ticket As Globals.Ticket In repjegyek
            ticket.Break1 = A14Break1
            ticket.Break2 = A14Break2
            ticket.Break3 = A14Break3
            ticket.UDID1 = A14UDID1
            ticket.UDID2 = A14UDID2
            ticket.UDID3 = A14UDID3
            ticket.A14CountryCode = A14CC
            ' PN and RC are looked up again for each ticket, but they give the same values for all
            ' of them.
            ticket.pos_number = GetA14TagByName("PN", block)
            ticket.mis_rc = GetA14TagByName("RC", block)
        Next
    End Sub

    ''' <summary>
    ''' A status letter in indicator 2 wins over everything, then a refund block, then indicator 5
    ''' (N before D), then an exchange, else regular. Example: a voided MIR that also has an A23
    ''' block is Void.
    ''' </summary>
    Private Function GetMIRType(ByVal refund As Boolean, ByVal exchange As Boolean) As TicketEnums.MIRType
        Select Case T50IN2
            Case "V"c
                Return TicketEnums.MIRType.Void
            Case "U"c
                Return TicketEnums.MIRType.Unvoid
            Case "S"c
                Return TicketEnums.MIRType.Spoiled
            Case "C"c
                Return TicketEnums.MIRType.CancelledRefund
            Case "X"c
                Return TicketEnums.MIRType.CancelledExchange
        End Select
        If refund Then Return TicketEnums.MIRType.Refund
        If T50IN5 = "N"c Then Return TicketEnums.MIRType.NonAccountingMir
        If T50IN5 = "D"c Then Return TicketEnums.MIRType.DualMir
        If exchange Then Return TicketEnums.MIRType.Exchange
        Return TicketEnums.MIRType.RegularMir
    End Function

    ''' <summary>
    ''' A low-cost booking: no passenger has a ticket number and every air segment is passive
    ''' (status GK), as low-cost flights are only noted in the booking.
    ''' </summary>
    Private Function IsFapadMIR(ByVal segments As List(Of String)) As Boolean
        ' A MIR with no A04 lines is never low-cost.
        If segments.Count = 0 Then Return False
        For Each ticket As Globals.Ticket In repjegyek
            If Not String.IsNullOrEmpty(ticket.repjegy_szama) Then Return False
        Next
        ' Checks every A04 line, including the ones ReadSegments left out for having no departure
        ' airport.
        For Each line As String In segments
            If Field(line, 28, 2) <> "GK" Then Return False
        Next
        Return True
    End Function

End Class

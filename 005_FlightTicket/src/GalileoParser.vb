Imports System.IO

Public Class GalileoParser
    Inherits Globals.TicketParser

    Private filebuffer As New ArrayList
    Private lines() As String
    Private CenterGalileoRefundMinus As Boolean = False
    Private Const A23BF_FIELD As String = "BF:"
    Private CenterFlightTicketExchangeTAXChangeReadIn As Boolean = False
    Dim eLog As EventLog
    Private CenterFlightTicketReservationImport As Boolean = False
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
    ''' The file is read here, so a missing or locked file makes the constructor throw.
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
    ''' Does nothing when no event log was given, so messages are then dropped.
    ''' </summary>
    Private Sub LogToEventLog(ByVal msg As String, ByVal type As EventLogEntryType)
        If eLog IsNot Nothing Then
            eLog.WriteEntry("(GalileoParser) " + msg, type)
        End If
    End Sub

    ''' <summary>
    ''' Each call starts a fresh enumerator over the whole buffer, so it always returns the first
    ''' block whose header starts with id, never a later one of the same kind. A block is a run of
    ''' non-empty lines between empty ones. It is copied into lines from index 0, and its length is
    ''' returned in linenum.
    ''' </summary>
    Private Function ReadNextBlock(ByVal id As String, ByRef lines() As String, ByRef linenum As Integer) As Boolean
        Dim ie As IEnumerator = filebuffer.GetEnumerator()
        Dim shead As String = ""
        Do
            linenum = 0
            While shead.Length = 0 AndAlso ie.MoveNext
                shead = ie.Current
            End While

            While shead.Length > 0 AndAlso ie.MoveNext
                lines(linenum) = shead
                linenum = linenum + 1
                shead = ie.Current
            End While

            If linenum = 0 Then
                Exit Do
            End If
        Loop While IsNothing(lines(0)) OrElse Not lines(0).StartsWith(id)

        ' False means the buffer ran out before a matching block was found.
        Return linenum > 0
    End Function

    Private Sub ReadFileIntoBuffer(ByVal fn As String)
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
        ' ReDim gives i+1 slots, one more than the file's line count, so any block fits into
        ' lines. Slots past linenum keep data from earlier reads.
        ReDim lines(i)
        fr.Close()
        fs.Close()
    End Sub

    Public Sub ReadEmailData(ByVal linenum As Integer)
        Dim i As Integer
        ' The incoming linenum is overwritten by ReadNextBlock, and only the first A12 block is
        ' searched.
        If ReadNextBlock("A12", lines, linenum) Then
            For i = 0 To UBound(REPJEGYEK)
                For j As Integer = 0 To linenum - 1
                    If lines(j).StartsWith("A12BUDE") OrElse lines(j).StartsWith("A12BUDP") Then
                        A12BUD = lines(j)
                        'E-mail cím lépct0ése
                        repjegyek(i).inv_email = A12BUD.Split("*")(1).Replace("//", "@").ToLower
                    End If
                Next
            Next
        End If
    End Sub

    Public Function ReadA27Fare(ByVal utas_mir_azonosito As String, ByVal lines() As String, ByVal linenum As Integer) As Double
        Dim eq_mir_azonosito As String
        Dim eq_Tartomany As String
        Dim eq_Oszlop As String
        Dim i As Integer

        ' Stays 0 when no A27 line with "Y" at position 3 carries this passenger's two-character
        ' id at positions 5-6.
        ReadA27Fare = 0
        For i = 0 To linenum - 1
            If lines(i).StartsWith("A27") Then
                If lines(i).Substring(3, 1) = "Y" Then
                    eq_mir_azonosito = lines(i).Substring(5, 2)
                    If eq_mir_azonosito = utas_mir_azonosito Then
                        'AP:UHF/F-5A-ORU-2 132808HUF/CLT0CCLT4.997014 132808
                        eq_Tartomany = lines(i).Substring(10, 12).Trim()
                        ' The line after the matching A27 line must start with "OB:". Otherwise
                        ' the result is 0, even when the amount field on the A27 line is filled.
                        If lines(i + 1).Substring(0, 3) <> "OB:" Then
                            Exit For
                        Else
                            eq_Oszlop = lines(i + 1).Substring(2, 8).Trim()
                        End If

                        ' A blank amount in columns 10-21 of the A27 line falls back to characters
                        ' 2-9 of the OB: line.
                        If eq_Tartomany <> "" Then
                            ' Replacing the point with a comma assumes the current culture uses a
                            ' comma as its decimal separator; "1234.50" becomes "1234,50".
                            Return Convert.ToDouble(eq_Tartomany.Replace(".", ","))
                        Else
                            Return Convert.ToDouble(eq_Oszlop.Replace(".", ","))
                        End If
                    End If
                End If
            End If
        Next
    End Function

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

            ' Looks only at the two lines after the BF: line and adds at most one IT: line.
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

    Private Function ReadA23BFTaxes(ByVal line As String) As Double
        Dim taxsum As Double
        Dim taxid As Integer = 1
        Dim tax As Double
        Dim t_pos As Integer

        taxid = 1
        taxsum = 0
        For taxid = 1 To 3
            ' Each of T1:, T2: and T3: is looked up once. Its amount is the 8 characters after the
            ' label, and a missing, short or non-numeric amount counts as 0.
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

    Private Function ReadA23ITTaxes(ByVal line As String) As Double
        Dim taxsum As Double
        Dim i As Integer
        Dim tax As Double

        taxsum = 0
        ' After the "IT:" label the line is read as 10-character slots starting at 3, 13, 23 and
        ' so on, each holding an 8-character amount. A short last slot or a non-numeric one adds
        ' 0.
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
    ''' Returns the text after "tagname-" when it follows the first "-" of a line; with tagname
    ''' "CC", a line "X-CC-HU" gives "HU". The first match wins, and "" is returned when none
    ''' matches. Nothing and empty slots are skipped, since the array is longer than the block.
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

    Private Sub ReadA16Section(ByVal lines() As String, ByVal linenum As Integer)
        Dim i As Integer = 0
        Dim section_end As Integer = 0
        Dim A16 As String = "A16"
        Dim hotels As New List(Of FlightTicketReservationData)
        Dim cars As New List(Of FlightTicketReservationData)

        ' A section runs from an A16 line up to the line before the next A16 line or the end of
        ' the block. Lines before the first A16 are skipped.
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
    ''' Position 3 picks the type: A is hotel, B is car, and anything else is ignored. Any exception
    ''' is logged and the section is dropped, because each handler adds its reservation to the list
    ''' only as its last step.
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

    Private Sub ProcessA16HotelSection(ByVal lines() As String, ByVal from_index As Integer, ByVal to_index As Integer, ByVal hotels As List(Of FlightTicketReservationData))
        Dim reservation_data As New FlightTicketReservationData
        ' Fields come from fixed columns of the A16 line: day 6-7, three-letter month 8-10 and
        ' two-digit year 11-12.
        Dim year_line As String = lines(from_index).Substring(11, 2)
        Dim month_line As String = lines(from_index).Substring(8, 3)
        Dim day_line As String = lines(from_index).Substring(6, 2)

        reservation_data.datefrom = CreateA16Date(year_line, month_line, day_line)

        Dim year_line2 As String = lines(from_index).Substring(30, 3)
        Dim month_line2 As String = lines(from_index).Substring(28, 2)

        reservation_data.dateto = CreateA16Date(year_line, year_line2, month_line2)
        reservation_data.unitamount = CInt(lines(from_index).Substring(33, 3))
        reservation_data.servicename = lines(from_index).Substring(36, 20).Trim()
        reservation_data.hotelchaincode = lines(from_index).Substring(19, 2).Trim()
        ' Leading zeros are stripped from the property id, so "001234" becomes "1234".
        reservation_data.hotelpropid = lines(from_index).Substring(13, 6).TrimStart("0")
        reservation_data.citycode = lines(from_index).Substring(21, 4).Trim()

        'Fontos sorok
        Dim separator As String = "/"
        Dim sor_od As String = "OD-"
        Dim sor_nm As String = "NM-"
        Dim sor_rg As String = "RG-"

        ' When several OD- lines or NM- and RG- items occur, the last one wins.
        For i As Integer = from_index To to_index
            If lines(i).StartsWith(sor_od) Then
                Dim sor_od_tagjai() As String = lines(i).Split(separator)
                For Each sor_od_egy_tag As String In sor_od_tagjai
                    If sor_od_egy_tag.StartsWith(sor_nm) Then
                        reservation_data.passengername = NormalizeGalileoA16PassengerName(sor_od_egy_tag.Substring(sor_nm.Length).Trim(), " ")
                    ElseIf sor_od_egy_tag.StartsWith(sor_rg) Then
                        reservation_data.currency = sor_od_egy_tag.Substring(sor_rg.Length, 3)
                        ' RG- is followed by a three-letter currency and then the amount;
                        ' "RG-EUR120.50" gives EUR and 120,50, parsed with a comma as decimal
                        ' separator.
                        reservation_data.pricegross = Decimal.Parse(sor_od_egy_tag.Substring(sor_rg.Length + 3).Replace(".", ","))
                    End If
                Next
            End If
        Next

        hotels.Add(reservation_data)
    End Sub

    Private Sub ProcessA16CarSection(ByVal lines() As String, ByVal from_index As Integer, ByVal to_index As Integer, ByVal cars As List(Of FlightTicketReservationData))
        Dim reservation_data As New FlightTicketReservationData
        Dim year_line As String = lines(from_index).Substring(11, 2)
        Dim month_line As String = lines(from_index).Substring(8, 3)
        Dim day_line As String = lines(from_index).Substring(6, 2)

        reservation_data.datefrom = CreateA16Date(year_line, month_line, day_line)

        Dim year_line2 As String = lines(from_index).Substring(29, 3)
        Dim month_line2 As String = lines(from_index).Substring(27, 2)

        reservation_data.dateto = CreateA16Date(year_line, year_line2, month_line2)
        ' Rental days count both ends, so from the 1st to the 3rd gives 3.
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
                        Dim ar_es_maradek As String = sor_o1_egy_tag.Substring(sor_at.Length)
                        ' Only the text before the first "-" after AT- is the price. Its first 3
                        ' characters are the currency and the rest is the amount, so
                        ' "AT-EUR41.50-X" gives EUR and 41,50.
                        Dim egyaltalan_arral_foglalkozo As String = ar_es_maradek.Split("-")(0)
                        reservation_data.currency = egyaltalan_arral_foglalkozo.Substring(0, 3)
                        reservation_data.pricesum = Decimal.Parse(egyaltalan_arral_foglalkozo.Substring(3).Replace(".", ","))
                    End If
                Next
            End If
        Next

        cars.Add(reservation_data)
    End Sub

    ''' <summary>
    ''' The year is two digits added to 2000, and the month is a three-letter name looked up in
    ''' months. ("12", "JAN", "05") gives 5 January 2012. An unknown month name yields 0, and the
    ''' DateTime constructor throws.
    ''' </summary>
    Private Function CreateA16Date(ByVal year As String, ByVal month As String, ByVal day As String) As DateTime
        Dim year_line As Integer = 2000 + Integer.Parse(year)
        Dim month_line As Integer = Array.IndexOf(months, month) + 1
        Dim day_line As Integer = Integer.Parse(day)
        Return New DateTime(year_line, month_line, day_line)
    End Function

    ''' <summary>
    ''' Strips a trailing title from the last part only and capitalizes each part: "DOE JOHNMR" with
    ''' splitter " " gives "Doe John".
    ''' </summary>
    Private Function NormalizeGalileoA16PassengerName(ByVal input As String, ByVal splitter As String) As String
        Dim seged As String = ""
        Dim legal_titles() As String = {"MR", "MS", "DR", "MSS", "MRS"}
        Dim tagjai As String() = input.Split(CChar(splitter))
        Dim legutolso_tagja As String = tagjai(tagjai.Length - 1)

        For Each one_title As String In legal_titles
            If legutolso_tagja.EndsWith(one_title) Then
                tagjai(tagjai.Length - 1) = legutolso_tagja.Substring(0, legutolso_tagja.Length - one_title.Length)
            End If
        Next

        For Each egy_nev_resze As String In tagjai
            seged += Globals.UpperFirstInWord(egy_nev_resze) & " "
        Next

        Return seged.Trim()
    End Function

    Private Function HasA29Block() As Boolean
        ' This separate array is one slot larger than lines, so checking for the block leaves
        ' untouched the buffer the other readers use.
        Dim seged_tomb(lines.Length) As String
        Dim linenum As Integer

        Return ReadNextBlock("A29", seged_tomb, linenum)
    End Function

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
                        ' Skips "RL-" and the next three characters, then takes the following ten.
                        A29RL = sor_egyik_tagja.Substring(6, 10).Trim()
                    End If
                Next
            End If
        Next

        ' Every ticket gets the same EMD values. CDbl on the total depends on the current culture
        ' and throws when the total is empty.
        For i As Integer = 0 To UBound(REPJEGYEK)
            repjegyek(i).repjegy_szama = A29EMD
            repjegyek(i).valuta = A29CTA
            repjegyek(i).ar = CDbl(A29TLA)
            repjegyek(i).emd_originalftnumber = A29RL
        Next
    End Sub

End Class

Imports System.IO
Imports System.Globalization

''' <summary>
''' Reads an Amadeus AIR file: lines of fields separated by ";", each line starting with its
''' label. Read are AIR-BLK (its second field 7D marks a void), MUC1A (record locator at 6,
''' booking office in field 2, ticketing office in field 8), A- (airline code in field 1), C-
''' (booking and ticketing agent sign and duty after "/", separated by "-"), D- (PNR, change
''' and AIR dates YYMMDD), H- (one flight segment), M- (fare basis per segment), K- (base fare,
''' its equivalent and the total), TAX- (currency, amount and code per tax), FO (the exchanged
''' ticket), RFD (refund: refunded fare in field 3), I- (a passenger) and the passenger's T-
''' (ticket number), FM (commission percent) and FP (form of payment) lines; END closes the file.
''' FM and FP before the first I- line hold for every passenger without its own.
''' </summary>
Public Class AmadeusParser
    Inherits Globals.TicketParser

    ''' <summary>
    ''' The AIR file's lines, filled once by the constructor. StartParse only reads them, so each
    ''' call parses the same lines again and builds new Ticket objects.
    ''' </summary>
    Private filelines As New List(Of String)
    Private AlwaysHUF As Boolean

    ''' <summary>
    ''' The file is read here, so a missing or locked file makes the constructor throw. With
    ''' alwaysHUF the ticket's price is the fare's HUF equivalent where the AIR has one.
    ''' </summary>
    Public Sub New(ByVal file As String, ByVal alwaysHUF As Boolean)
        filename = file
        Me.AlwaysHUF = alwaysHUF
        Using sr As New StreamReader(file)
            Dim line As String = sr.ReadLine()
            Do While Not IsNothing(line)
                filelines.Add(line)
                line = sr.ReadLine()
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Returns one Ticket per I- line, or Nothing with error_message set. A single pass gathers the
    ''' values shared by all passengers into shared_ticket and the lists. A second loop then copies
    ''' them onto each passenger and derives the route, destination, payment amount and record type.
    ''' Any exception thrown while parsing, such as a line too short for its Substring, is caught at
    ''' the end and turned into the same Nothing result.
    ''' </summary>
    Public Overrides Function StartParse() As Globals.Ticket()
        Try
            If filelines.Count = 0 OrElse Not filelines(0).StartsWith("AIR-BLK") Then
                error_message = "No AIR header (AIR-BLK) in " & filename
                Return Nothing
            End If

            Dim shared_ticket As New Globals.Ticket(TicketEnums.SupportedTickets.Amadeus)
            Dim segments As New List(Of Globals.RouteSegment)
            Dim fare_bases As New List(Of String)
            Dim taxes As New List(Of Globals.Tax)
            ' A header line without a ";" has no field 1. The index error that follows is caught
            ' below.
            Dim void As Boolean = Fields(filelines(0))(1).Trim() = "7D"
            Dim refund As Boolean = False
            Dim equivalent As String = ""
            Dim total As String = ""
            Dim tickets As New List(Of Globals.Ticket)
            ' Until the first I- line, T-, FM and FP lines write to shared_ticket. FM and FP
            ' values written this way become per-passenger defaults in the copy loop below. A T-
            ' number written this way is not copied to anyone.
            Dim ticket As Globals.Ticket = shared_ticket

            For Each line As String In filelines
                Dim f() As String = Fields(line)
                If line.StartsWith("MUC1A ") Then
                    ' The record locator is the six characters after "MUC1A ". A shorter line
                    ' throws.
                    shared_ticket.foglalas_kodja = line.Substring(6, 6)
                    shared_ticket.foglalo_iroda_pcc = Item(f, 2)
                    ' A blank ticketing office falls back to the booking office.
                    shared_ticket.jegykiallito_iroda_pcc = If(Item(f, 8) = "", Item(f, 2), Item(f, 8))
                ElseIf line.StartsWith("A-") Then
                    shared_ticket.legitars_kodjaCRS = Left(Item(f, 1), 2)
                ElseIf line.StartsWith("C-") AndAlso line.Contains("/") Then
                    ' Everything after the first "/" is split on "-". The first part is the
                    ' booking agent, cut to six characters. The ticketing agent is read only when
                    ' a second part of at least six characters exists, and it is taken from that
                    ' part's fifth and sixth characters.
                    Dim agents() As String = line.Substring(line.IndexOf("/") + 1).Split("-"c)
                    shared_ticket.foglalo_ugynok = Left(agents(0).Trim(), 6)
                    If agents.Length > 1 AndAlso agents(1).Trim().Length >= 6 Then shared_ticket.jegykiallito_ugynok = agents(1).Trim().Substring(4, 2)
                ElseIf line.StartsWith("D-") Then
                    ' The PNR date follows "D-" in field 0 and the AIR date is field 2; field 1 is
                    ' skipped. The AIR date also anchors the years of the segment dates, so D-
                    ' must come before the H- lines. A date shorter than six characters gives the
                    ' default DateTime.
                    shared_ticket.pnrdatum = AIRDate(f(0).Substring(2))
                    shared_ticket.rogzites_datuma = AIRDate(Item(f, 2))
                ElseIf line.StartsWith("H-") Then
                    ' A file with several ET segments still sets the flag only once. It is never
                    ' reset to False.
                    segments.Add(ReadSegment(f, shared_ticket.rogzites_datuma))
                    If Item(f, 16) = "ET" Then shared_ticket.elektronikus_jegy = True
                ElseIf line.StartsWith("M-") Then
                    f(0) = f(0).Substring(2)
                    ' Each ";"-separated item becomes one fare basis, in segment order. They are
                    ' matched to segments by position in the copy loop.
                    For Each basis As String In f
                        fare_bases.Add(basis.Trim())
                    Next
                ElseIf line.StartsWith("K-") AndAlso line.Length > 3 Then
                    Dim base_fare As String = f(0).Substring(3).Trim()
                    shared_ticket.valuta = Left(base_fare, 3)
                    ' Math.Min keeps Substring from throwing on short text. For example, "EUR"
                    ' alone gives an empty amount, which Amount turns into 0.
                    shared_ticket.ar = Amount(base_fare.Substring(Math.Min(3, base_fare.Length)))
                    equivalent = Item(f, 1)
                    ' Field 1 holds the equivalent, such as a HUF amount, and field 12 the total.
                    ' Both keep their three-letter currency prefix until used after the loop.
                    total = Item(f, 12)
                ElseIf line.StartsWith("TAX-") Then
                    f(0) = f(0).Substring(4)
                    For Each item_text As String In f
                        If item_text.Trim().Length > 3 Then
                            ' Each tax item is a currency (skipped), then the amount and code
                            ' separated by spaces. For example, "EUR   12.50 YQ" gives amount
                            ' 12.50 and type YQ. Items of three characters or fewer are ignored.
                            Dim parts() As String = item_text.Trim().Substring(3).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim tax As New Globals.Tax
                            tax.amount = Amount(parts(0))
                            tax.type = If(parts.Length > 1, parts(1), "")
                            taxes.Add(tax)
                        End If
                    Next
                ElseIf line.StartsWith("FO") Then
                    ' The exchanged ticket number has its dashes removed and is clipped to 13
                    ' characters.
                    shared_ticket.csere_jegyszam = Left(line.Substring(2).Replace("-", ""), 13)
                ElseIf line.StartsWith("RFD") Then
                    ' A refund overwrites the currency and price taken from K-. The overwrite
                    ' happens only if RFD comes after K- in the file.
                    refund = True
                    Dim refunded As String = Item(f, 3)
                    shared_ticket.valuta = Left(refunded, 3)
                    shared_ticket.ar = Amount(refunded.Substring(Math.Min(3, refunded.Length)))
                ElseIf line.StartsWith("I-") Then
                    ' Each later T-, FM and FP line now applies to this passenger until the next
                    ' I- line.
                    ticket = NewPassenger(Item(f, 1))
                    tickets.Add(ticket)
                ElseIf line.StartsWith("T-") AndAlso line.Length > 3 Then
                    ticket.repjegy_szama = line.Substring(3).Replace("-", "").Trim()
                ElseIf line.StartsWith("FM") Then
                    ' The percentage is the text after the last "*" in field 0.
                    ticket.arres_szazalekban = Amount(f(0).Substring(f(0).LastIndexOf("*"c) + 1))
                ElseIf line.StartsWith("FP") Then
                    ticket.fizetesek = New Globals.Payment() {ReadPayment(f(0).Substring(2))}
                End If
            Next

            If tickets.Count = 0 Then
                error_message = "No passenger (I-) in " & filename
                Return Nothing
            End If

            Dim equivalent_currency As String = Left(equivalent, 3)
            ' An empty equivalent gives currency "" and amount 0, so neither HUF branch below is
            ' taken.
            Dim equivalent_amount As Double = Amount(equivalent.Substring(Math.Min(3, equivalent.Length)))
            Dim tax_sum As Double = 0
            For Each tax As Globals.Tax In taxes
                ' The tax total adds every amount as it stands, whatever currency it was listed
                ' in.
                tax_sum += tax.amount
            Next

            For Each t As Globals.Ticket In tickets
                t.filename = filename
                t.foglalas_kodja = shared_ticket.foglalas_kodja
                t.foglalo_iroda_pcc = shared_ticket.foglalo_iroda_pcc
                t.jegykiallito_iroda_pcc = shared_ticket.jegykiallito_iroda_pcc
                t.legitars_kodjaCRS = shared_ticket.legitars_kodjaCRS
                t.foglalo_ugynok = shared_ticket.foglalo_ugynok
                t.jegykiallito_ugynok = shared_ticket.jegykiallito_ugynok
                t.pnrdatum = shared_ticket.pnrdatum
                t.rogzites_datuma = shared_ticket.rogzites_datuma
                t.elektronikus_jegy = shared_ticket.elektronikus_jegy
                t.csere_jegyszam = shared_ticket.csere_jegyszam
                ' A passenger-level FM or FP wins. A zero commission or a missing payment falls
                ' back to the value read before the first I- line.
                If t.arres_szazalekban = 0 Then t.arres_szazalekban = shared_ticket.arres_szazalekban
                If IsNothing(t.fizetesek) Then t.fizetesek = shared_ticket.fizetesek
                t.valuta = shared_ticket.valuta
                t.ar = shared_ticket.ar
                ' ar_huf is filled whenever the equivalent is in HUF. The price itself switches to
                ' HUF only with AlwaysHUF and not for a refund, which keeps the refunded amount
                ' from RFD.
                If equivalent_currency = "HUF" Then t.ar_huf = equivalent_amount
                If AlwaysHUF AndAlso equivalent_currency = "HUF" AndAlso Not refund Then
                    t.valuta = "HUF"
                    t.ar = equivalent_amount
                End If
                t.taxok = taxes.ToArray()
                t.repteri_illetek = tax_sum
                t.szegmensek = segments.ToArray()
                t.szegmensek_szama = segments.Count
                ' Fare bases pair with segments by index. Extra entries on either side are left
                ' unused.
                For i As Integer = 0 To Math.Min(segments.Count, fare_bases.Count) - 1
                    segments(i).arazonosito = fare_bases(i)
                Next
                If segments.Count > 0 Then
                    t.utvonal = Globals.Utak2Str(t.szegmensek, segments.Count)
                    t.indulas_datuma = segments(0).indulas
                    ' For a round trip, the destination is taken from the middle segment. For
                    ' example, BUD-FRA, FRA-JFK, JFK-FRA, FRA-BUD ends where it began. So index
                    ' (4-1)\2 = 1 is used, giving JFK. Otherwise the destination is the last
                    ' segment's destination.
                    t.celorszag = If(segments(segments.Count - 1).hova = segments(0).honnan, segments((segments.Count - 1) \ 2).hova, segments(segments.Count - 1).hova)
                End If
                ' The first payment's amount is the price, possibly converted to HUF above, plus
                ' the summed taxes.
                If Not IsNothing(t.fizetesek) Then t.fizetesek(0).amount = t.ar + t.repteri_illetek

                ' Void takes precedence over refund, and refund over exchange. So a voided
                ' exchange is still typed Void.
                If void Then
                    t.mir_tipus = TicketEnums.MIRType.Void
                ElseIf refund Then
                    t.mir_tipus = TicketEnums.MIRType.Refund
                ElseIf Not String.IsNullOrEmpty(t.csere_jegyszam) Then
                    t.mir_tipus = TicketEnums.MIRType.Exchange
                    ' An exchange with a positive total on the K- line is add-collect. A zero or
                    ' blank total makes it an even exchange.
                    t.csere_tipusa = If(Amount(total.Substring(Math.Min(3, total.Length))) > 0, TicketEnums.ExchangeType.AddCollect, TicketEnums.ExchangeType.EvenExchange)
                Else
                    t.mir_tipus = TicketEnums.MIRType.RegularMir
                End If
            Next
            Return tickets.ToArray()
        Catch ex As Exception
            error_message = filename & ": " & ex.Message
            Return Nothing
        End Try
    End Function

    Private Shared Function Fields(ByVal line As String) As String()
        Return line.Split(";"c)
    End Function

    Private Shared Function Item(ByVal f() As String, ByVal index As Integer) As String
        ' An index past the end gives "", so optional trailing fields can be left out of a line.
        If index >= f.Length Then Return ""
        Return f(index).Trim()
    End Function

    Private Shared Function Left(ByVal text As String, ByVal length As Integer) As String
        ' Never throws on short text; it returns the whole string instead.
        Return text.Substring(0, Math.Min(length, text.Length))
    End Function

    ''' <summary>
    ''' AIR amounts have a point as decimal separator whatever the culture; blank is 0.
    ''' </summary>
    Private Shared Function Amount(ByVal text As String) As Double
        If text.Trim().Length = 0 Then Return 0
        ' NumberStyles.Float accepts a sign, an exponent and surrounding blanks, but not thousands
        ' separators, so "1,234.00" throws.
        Return Double.Parse(text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function AIRDate(ByVal text As String) As DateTime
        ' An empty or short date yields the default DateTime rather than an exception.
        If text.Trim().Length < 6 Then Return New DateTime
        Return DateTime.ParseExact(text.Trim().Substring(0, 6), "yyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' DDMMM plus an optional HHMM, in the year of the AIR or, where that day has passed, the next.
    ''' </summary>
    Private Shared Function SegmentDate(ByVal text As String, ByVal air_date As DateTime) As DateTime
        ' Only the first five characters (day and English month abbreviation) are parsed, with the
        ' AIR's year appended. For example, an AIR dated in mid-December with a segment on 05JAN
        ' gives January of the next year, because that day has already passed.
        Dim day As DateTime = DateTime.ParseExact(text.Substring(0, 5) & air_date.Year.ToString(), "ddMMMyyyy", CultureInfo.InvariantCulture)
        If day < air_date.Date Then day = day.AddYears(1)
        ' HHMM sits at characters 6 to 9 and is added only when present. Otherwise the time is
        ' midnight.
        If text.Length >= 9 Then day = day.AddHours(CInt(text.Substring(5, 2))).AddMinutes(CInt(text.Substring(7, 2)))
        Return day
    End Function

    ''' <summary>
    ''' H-nnn;tattoo(3) stop(1, X connection) from(3);from name;to;to name;airline flight class
    ''' booking-class DDMMMHHMM arrival-HHMM arrival-DDMMM;status;...;equipment (10);baggage (13);
    ''' ticket kind (16);flight time HHMM (17).
    ''' </summary>
    Private Shared Function ReadSegment(ByVal f() As String, ByVal air_date As DateTime) As Globals.RouteSegment
        Dim seg As New Globals.RouteSegment
        ' Field 1 packs the segment number (three digits), the stop or connection flag (one
        ' character) and the origin airport (three letters).
        seg.id = CInt(f(1).Substring(0, 3))
        seg.csatlakozo = f(1).Substring(3, 1)
        seg.honnan = f(1).Substring(4, 3)
        seg.hova = Item(f, 3)
        ' Split on spaces, the flight text gives airline, flight number, class, booking class,
        ' departure, arrival time and arrival date. Index 3 is not read.
        Dim flight() As String = f(5).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        seg.legitarsasag = flight(0)
        seg.jaratszam = flight(1)
        seg.osztaly = flight(2)
        seg.indulas = SegmentDate(flight(4), air_date)
        ' Arrival date and time are joined into DDMMMHHMM so the same year rule applies. No
        ' arrival is set when the arrival date is absent.
        If flight.Length > 6 Then seg.erkezes = SegmentDate(flight(6) & flight(5), air_date)
        seg.repulo_tipusa = Item(f, 10)
        seg.poggyasz = Item(f, 13)
        Dim flight_time As String = Item(f, 17)
        ' For example, "0215" becomes 2 hours 15 minutes. Any other length leaves the flight time
        ' unset.
        If flight_time.Length = 4 Then seg.repulesi_ido = New TimeSpan(CInt(flight_time.Substring(0, 2)), CInt(flight_time.Substring(2, 2)), 0)
        Return seg
    End Function

    ''' <summary>
    ''' "01DOE/JOHN MR(CHD/01JAN20)" gives a child named Doe John, Mr.
    ''' </summary>
    Private Shared Function NewPassenger(ByVal name_field As String) As Globals.Ticket
        Dim t As New Globals.Ticket(TicketEnums.SupportedTickets.Amadeus)
        ' The first two characters, the passenger number, are dropped.
        Dim name As String = If(name_field.Length > 2, name_field.Substring(2), name_field)
        If name.Contains("(CHD") Then
            t.utas_tipusa = TicketEnums.PassangerType.Child
        ElseIf name.Contains("(INF") Then
            t.utas_tipusa = TicketEnums.PassangerType.Infant
        Else
            t.utas_tipusa = TicketEnums.PassangerType.Adult
        End If
        ' The passenger type is decided before the parenthesised part is cut off the name.
        If name.Contains("(") Then name = name.Substring(0, name.IndexOf("("))
        t.utas_neve = Globals.NormalizePassangerName(name.Trim())
        Return t
    End Function

    ''' <summary>
    ''' CASH, CHEQUE, INV (invoice) or CC with the issuer's code, the card number, /MMYY expiry
    ''' and *A approval code; an O/ prefix (old form of payment) is skipped.
    ''' </summary>
    Private Shared Function ReadPayment(ByVal text As String) As Globals.Payment
        Dim payment As New Globals.Payment
        ' After the optional O/ prefix, the form of payment is chosen by the text's leading
        ' letters.
        If text.StartsWith("O/") Then text = text.Substring(2)
        If text.StartsWith("CASH") Then
            payment.payment_mode = TicketEnums.FormOfPayment.Cash
        ElseIf text.StartsWith("CHEQUE") OrElse text.StartsWith("CHECK") Then
            payment.payment_mode = TicketEnums.FormOfPayment.Cheque
        ElseIf text.StartsWith("INV") Then
            payment.payment_mode = TicketEnums.FormOfPayment.DIRECTBILL
        ElseIf text.StartsWith("CC") AndAlso text.Length > 4 Then
            ' The issuer code is the two characters after "CC". Its mapping to a payment mode is
            ' delegated to GalileoParser.
            payment.hitelkartya_tipusa = text.Substring(2, 2)
            payment.payment_mode = GalileoParser.CardPaymentMode(payment.hitelkartya_tipusa)
            Dim card As String = text.Substring(4)
            If card.Contains("*A") Then
                ' The approval code is removed first, so the expiry parsed next holds only the
                ' text between "/" and "*A".
                payment.hitelkartya_elfogadokod = card.Substring(card.IndexOf("*A") + 2).Trim()
                card = card.Substring(0, card.IndexOf("*A"))
            End If
            If card.Contains("/") Then
                Dim expiry As String = card.Substring(card.IndexOf("/") + 1).Trim()
                ' MMYY becomes day 1 of that month in year 2000+YY. For example, "0427" gives
                ' month 4 of 2027. An expiry of any other length is ignored.
                If expiry.Length = 4 Then payment.hitelkartya_lejarat = New DateTime(2000 + CInt(expiry.Substring(2, 2)), CInt(expiry.Substring(0, 2)), 1)
                card = card.Substring(0, card.IndexOf("/"))
            End If
            payment.hitelkartya_szama = card.Trim()
        Else
            payment.payment_mode = TicketEnums.FormOfPayment.Unknown
        End If
        Return payment
    End Function

End Class

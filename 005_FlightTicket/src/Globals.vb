''' <summary>
''' Holds the data model that parsers fill and a few text helpers. TicketParser is the base a parser
''' derives from: it keeps the file name, error text and flags readable after StartParse, plus the
''' months list and the repjegyek array GalileoParser fills. Ticket collects one passenger's data
''' with arrays of Payment, RouteSegment and Tax objects and lists of hotel and car bookings, and
''' the shared functions format routes and passenger names.
''' </summary>
Public Class Globals
    ''' <summary>
    ''' Fields are public, so results such as error_message and IsFapadTicketProcessing can be read
    ''' after StartParse.
    ''' </summary>
    Public MustInherit Class TicketParser
        Public filename As String
        Public debug As Boolean = False
        Public error_message As String
        Public IsFapadTicketProcessing As Boolean = False
        Public IsEMDTicket As Boolean = False

        ''' <summary>
        ''' Index plus 1 is the month number; CreateA16Date relies on this order and on the
        ''' upper-case three-letter names.
        ''' </summary>
        Protected months() As String = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}
        ''' <summary>
        ''' The tickets of one parse; GalileoParser sizes it to its passenger count and returns it
        ''' from StartParse.
        ''' </summary>
        Protected repjegyek() As Globals.Ticket
        Protected akt_repjegy As Integer = 0

        ''' <summary>
        ''' GalileoParser returns Nothing on failure and leaves the reason in error_message.
        ''' </summary>
        Public MustOverride Function StartParse() As Ticket()
    End Class

    ''' <summary>
    ''' String fields without an initializer start as Nothing and the others as empty text;
    ''' IsFapadMIR tests repjegy_szama with IsNullOrEmpty for this reason.
    ''' </summary>
    Public Class Ticket
        Public ticket_type As TicketEnums.SupportedTickets
        'Repjegy adatai
        Public indulas_datuma As DateTime
        Public ignored As Boolean = False
        Public filename As String
        Public crs_code As Integer
        Public legitars_kodjaCRS As String
        Public rogzites_datuma As DateTime
        Public repjegy_szama As String
        Public valuta As String
        Public ar As Double
        Public ar_huf As Double
        Public repteri_illetek As Double
        Public kedvezmeny As Double
        Public szervizdij As Double
        Public csoport_neve As String
        Public utvonal As String
        Public szegmensek_szama As Integer
        Public arres_szazalekban As Double
        Public fizetesek() As Globals.Payment
        Public szegmensek() As Globals.RouteSegment
        Public taxok() As Globals.Tax
        Public csere_tipusa As TicketEnums.ExchangeType
        Public tranzakcio_szam As String
        Public tour_code As String = ""
        Public foglalas_kodja As String
        Public elektronikus_jegy As Boolean
        Public csatlakozo_szamveg As String
        Public manualis_arazas As Boolean
        Public automatikus_arazas As Boolean
        Public stp_kiallitas As Boolean
        Public csere_jegyszam As String
        Public csere_jegyar As Double
        Public free_text As String = ""

        'MIR adatai
        Public mir_tipus As TicketEnums.MIRType
        Public mir_azonosito As String
        Public celorszag As String
        Public megtett_tav As Integer
        Public megjegyzes As String
        Public pnrdatum As DateTime
        'Utas adatai
        Public utas_neve As String = ""
        Public utas_tipusa As TicketEnums.PassangerType
        Public utas_szul_datum As DateTime
        Public utas_utlev_szam As String = ""
        Public utas_utlev_tipus As String = ""
        Public utas_utlev_ervenyesseg As DateTime
        Public utas_utlev_orszag As String = ""
        Public utas_utlev_nemzetiseg As String = ""

        Public inv_neve As String = ""
        Public inv_irsz As String = ""
        Public inv_varos As String = ""
        Public inv_cim As String = ""
        Public inv_tel As String = ""
        Public inv_mobil As String = ""
        Public inv_fax As String = ""
        Public inv_afas_szamla As Boolean
        Public inv_email As String

        Public foglalo_nev As String = ""
        Public foglalo_irsz As String = ""
        Public foglalo_varos As String = ""
        Public foglalo_cim As String = ""
        Public foglalo_tel As String = ""
        Public foglalo_mobil As String = ""
        Public foglalo_fax As String = ""
        Public foglalo_email As String = ""

        Public foglalo_iroda_pcc As String = ""
        Public jegykiallito_iroda_pcc As String = ""

        Public foglalo_ugynok As String = ""
        Public jegykiallito_ugynok As String = ""

        Public pos_number As String = ""
        Public mis_rc As String = ""

        ''' <summary>
        ''' Fee from the A27 block; stays 0 when the MIR has none.
        ''' </summary>
        Public jegykdij As Double = 0.0

        Public Break1 As String = ""
        Public Break2 As String = ""
        Public Break3 As String = ""

        Public UDID1 As String = ""
        Public UDID2 As String = ""
        Public UDID3 As String = ""

        Public A14CountryCode As String = ""

        'Hotel, autobérlés, stb
        Public hotels As List(Of FlightTicketReservationData)
        Public cars As List(Of FlightTicketReservationData)

        'EMD repjegyszamhoz
        Public emd_originalftnumber As String = ""

        Public Sub New(ByVal type As TicketEnums.SupportedTickets)
            ticket_type = type
        End Sub
    End Class

    Public Class Tax
        Public type As String
        Public amount As Double
    End Class

    Public Class Payment
        Public payment_mode As TicketEnums.FormOfPayment
        Public amount As Double
        Public hitelkartya_tipusa As String
        Public hitelkartya_szama As String
        Public hitelkartya_lejarat As DateTime
        Public hitelkartya_elfogadokod As String
    End Class

    Public Class RouteSegment
        Public id As Integer
        Public honnan As String
        Public hova As String
        Public osztaly As String
        Public repulesi_ido As TimeSpan
        Public legitarsasag As String
        Public indulas As DateTime
        Public erkezes As DateTime
        Public arazonosito As String
        Public repulo_tipusa As String
        Public jaratszam As String
        Public poggyasz As String
        Public csatlakozo As String
    End Class

    ''' <summary>
    ''' Each departure is followed by "-&gt;", and wherever a segment doesn't start where the one
    ''' before ended, the earlier arrival and a comma come first. Example: A to B, B to C gives
    ''' A-&gt;B-&gt;C; A to B, C to D gives A-&gt;B,C-&gt;D. The result starts as Nothing, which
    ''' concatenation treats as empty text, and segments must be at least 1.
    ''' </summary>
    Public Shared Function Utak2Str(ByVal utak() As RouteSegment, ByVal segments As Integer) As String
        For i As Integer = 0 To segments - 1
            If i > 0 AndAlso utak(i - 1).hova <> utak(i).honnan Then
                Utak2Str = Utak2Str + utak(i - 1).hova + ","
            End If
            Utak2Str = Utak2Str + utak(i).honnan + "->"
        Next
        Utak2Str = Utak2Str + utak(segments - 1).hova
    End Function

    ''' <summary>
    ''' "aBC" gives "Abc"; a single character is only upper-cased, and empty text stays empty.
    ''' </summary>
    Public Shared Function UpperFirstInWord(ByVal str As String) As String
        If str.Length > 1 Then
            Return str.Substring(0, 1).ToUpper() & str.Substring(1).ToLower()
        Else
            Return str.ToUpper()
        End If
    End Function

    ''' <summary>
    ''' Each word gets a leading space that the final Trim removes at the start: "NEW YORK" gives
    ''' "New York"; repeated spaces yield empty words and stay inside the text.
    ''' </summary>
    Public Shared Function UpperFirst(ByVal s As String) As String
        Dim retval As String = ""
        Dim separ As String = " "
        For Each word As String In s.Split(separ)
            retval = retval & separ & UpperFirstInWord(word)
        Next
        Return retval.Trim
    End Function

    ''' <summary>
    ''' Expects SURNAME/GIVEN with a title glued to the end: "ABC/DEFMR" gives "Abc Def, Mr.", a
    ''' three-letter title gives for example "Mrs.", and no title gives "Abc Def". Only the first
    ''' two slash parts are used, and text without a slash is only title-cased.
    ''' </summary>
    Public Shared Function NormalizePassangerName(ByVal input As String) As String
        Dim tagjai() As String = input.Split("/")
        Dim output As String

        If tagjai.Length > 1 Then
            output = UpperFirst(tagjai(0)).Trim()
            If tagjai(1).EndsWith("MSS") Or tagjai(1).EndsWith("MRS") Then
                output = output + " " + UpperFirst(tagjai(1).Substring(0, tagjai(1).Length - 3).Trim())
                output = output + ", " + UpperFirst(tagjai(1).Substring(tagjai(1).Length - 3).Trim()) + "."
            ElseIf tagjai(1).EndsWith("MR") Or tagjai(1).EndsWith("MS") Or tagjai(1).EndsWith("DR") Then
                output = output + " " + UpperFirst(tagjai(1).Substring(0, tagjai(1).Length - 2).Trim())
                output = output + ", " + UpperFirst(tagjai(1).Substring(tagjai(1).Length - 2).Trim()) + "."
            Else
                output = output + " " + UpperFirst(tagjai(1).Trim())
            End If
        Else
            output = UpperFirst(input).Trim()
        End If

        Return output
    End Function

End Class

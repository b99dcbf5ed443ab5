Imports CaltaVik.Enums.Insurance
Imports CaltaVik.NuObtevioService

''' <summary>
''' Feltölti a Obtevio-bemenetet a biztosítás DataRow-jából és az értékek listájából.
''' </summary>
''' <remarks></remarks>
Public Class ObtevioPolicyBuilder
    Private felhasz As String = "", _
            jelszo As String = "", _
            alkuszkod As String = "", _
            aegonclientcode As String = ""

    Private nu3country As New DataTable, _
            nu3insuranceproduct As New DataTable

    ''' <summary>
    ''' Dates go out as four-digit year, two-digit month and two-digit day, each followed by a dot.
    ''' </summary>
    Private OBTEVIO_DATEFORMAT As String = "yyyy.MM.dd.", _
            OBTEVIO_COUNTRY_NAME As String = "country_NameHun"

    ''' <summary>
    ''' The product query keeps only rows whose insprod_insco_TechId is 46, so
    ''' GetProductDeliveryCode can never match a product outside that set.
    ''' </summary>
    Private SQL_SELECT_COUNTRY As String = _
            "SELECT * FROM istCountry ", _
            SQL_SELECT_INSURANCEPRODUCT As String = _
            "SELECT * FROM istInsuranceProduct WHERE insprod_insco_TechId = " & CInt(Company.OBTEVIO)

    Public Sub New(ByVal _felhasz As String, _
                   ByVal _jelszo As String, _
                   ByVal _alkuszkod As String, _
                   ByVal _aegonclientcode As String)
        felhasz = _felhasz
        jelszo = _jelszo
        alkuszkod = _alkuszkod
        aegonclientcode = _aegonclientcode

        ' Both lookup tables are read on every construction, and SendPolicy builds a new instance
        ' per call, so each send runs these two queries.
        nu3country = Globals.ExecuteReader(SQL_SELECT_COUNTRY, Nothing, Nothing, False, Nothing, -1)
        nu3insuranceproduct = Globals.ExecuteReader(SQL_SELECT_INSURANCEPRODUCT, Nothing, Nothing, False, Nothing, -1)
    End Sub

    ''' <summary>
    ''' Létrehozza, feltölti és visszaadja az Obtevio-bemenetet a biztosítás DataRow-jából és az értékek listájából.
    ''' </summary>
    ''' <param name="insurance">A biztosítás DataRow-ja.</param>
    ''' <param name="insurancedetails">Az értékek listája.</param>
    ''' <returns>Az Obtevio-bemenet.</returns>
    ''' <remarks></remarks>
    Public Function BuildObtevioPolicy(ByVal insurance As DataRow, _
                                     ByVal insurancedetails As DataTable, _
                                     ByVal insuranceadditions As DataTable) As TBemenet
        Dim policy As New TBemenet()

        BuildPolicy(policy, insurance, insurancedetails, insuranceadditions)
        BuildBiztositottak(policy, insurance, insurancedetails)

        Return policy
    End Function

    ''' <summary>
    ''' Feltölti az Obtevio-bemenetet a biztosítás DataRow-jából és az értékek listájából.
    ''' </summary>
    ''' <param name="policy">Az Obtevio-bemenet.</param>
    ''' <param name="insurance">A biztosítás DataRow-ja.</param>
    ''' <param name="insurancedetails">Az értékek listája.</param>
    ''' <remarks></remarks>
    Private Sub BuildPolicy(ByVal policy As TBemenet, _
                            ByVal insurance As DataRow, _
                            ByVal insurancedetails As DataTable, _
                            ByVal insuranceadditions As DataTable)
        'felhasználói név
        policy.Felhasz = felhasz

        'jelszó
        policy.Jelszo = jelszo

        'alkuszkód
        policy.AlkuszKod = CInt(alkuszkod)

        'névtöredék vagy név
        Dim ADO_Szam As String
        ' A DBNull client name fails on conversion to String here. The same holds for the other
        ' text columns read without an IsDBNull check.
        Dim Nev As String = insurance("ins_ClientName")
        policy.Nev = Nev
        ' Single quotes are doubled so the name embeds as a T-SQL string literal. Surname and
        ' given name are split by database functions, not in this code.
        policy.VezNev = Globals.ExecuteScalar("SELECT dbo.Obtevio_BiztositottVezetekNev('" & Nev.Replace("'", "''") & "', ' ')", Nothing, False, -1)
        policy.KerNev = Globals.ExecuteScalar("SELECT dbo.Obtevio_BiztositottKeresztNev('" & Nev.Replace("'", "''") & "', ' ')", Nothing, False, -1)

        'anyja vezetékneve és keresztneve
        policy.AnyjaNeve = insurance("ins_ClientMotherName")

        'születési ideje
        If Not IsDBNull(insurance("ins_ClientDateOfBirth")) Then
            ' A missing birth date is sent as an empty string, not omitted.
            policy.SzulDatum = CDate(insurance("ins_ClientDateOfBirth")).ToString(OBTEVIO_DATEFORMAT)
        Else
            policy.SzulDatum = ""
        End If

        'adószám
        ADO_Szam = insurance("ins_ClientTAXNumber")
        policy.AdoSzam = ADO_Szam

        'szerződés típusa ("T", ha nincs adószám, egyébként "J")
        If insurance.Table.Columns.Contains("SzerzodesTipus") Then
            ' A SzerzodesTipus column on the row overrides the derivation from the tax number.
            policy.SzerzTip = insurance("SzerzodesTipus")
        Else
            ' In VB, = "" is also true for Nothing, so a Nothing tax number gives "T" as well.
            If ADO_Szam = "" Then
                policy.SzerzTip = "T"
            Else
                policy.SzerzTip = "J"
            End If
        End If

        'címe
        If insurance.Table.Columns.Contains("ins_ClientCountry") Then
            ' A row that carries the country name is used as is. Otherwise the name is looked up
            ' by id in the cached country table, and an unknown id gives "".
            policy.CimOrszag = insurance.Item("ins_ClientCountry")
        Else
            If nu3country.Select("country_UniId = " & insurance("ins_clientcountry_UniId")).Length > 0 Then
                policy.CimOrszag = nu3country.Select("country_UniId = " & insurance("ins_clientcountry_UniId"))(0).Item(OBTEVIO_COUNTRY_NAME)
            Else
                policy.CimOrszag = ""
            End If
        End If
        policy.CimVaros = insurance("ins_ClientCity")
        policy.CimIrszam = insurance("ins_ClientPostCode")
        policy.CimUtca = insurance("ins_ClientAddress")
        ' The mailing-address fields are always sent as the literal "x", never the client's
        ' address.
        policy.LevCimOrszag = "x"
        policy.LevCimVaros = "x"
        policy.LevCimIrszam = "x"
        policy.LevCimUtca = "x"

        'e-mail
        policy.EMail = insurance("ins_ClientEmail")

        'kupon
        policy.KuponKod = insurance("ins_CouponCode")

        'biztosítottak száma (a biztosítottak számát a listából vesszük ki, nem az insDetailNum-ból)
        policy.BiztSzam = UInt32.Parse(insurancedetails.Rows.Count)

        'kockázati viszony
        policy.KockVisKezd = CDate(insurance("ins_DateFrom")).ToString(OBTEVIO_DATEFORMAT)
        ' CDate throws on DBNull, so both coverage dates must be present.
        policy.KockVisVeg = CDate(insurance("ins_DateTo")).ToString(OBTEVIO_DATEFORMAT)

        'partner kód
        policy.PartnerKod = aegonclientcode

        'biztosítás típusa
        policy.BiztTipus = ""

        'modozat sorszáma
        policy.ModozatSorszam = GetProductDeliveryCode(insurance.Item("ins_insprod_UniId"))

        'csoportkedvezményes-e?
        policy.CsopKedv = False

        'kiegészítések
        SetAdditions(policy, insuranceadditions)

        ' Only for products where Globals.IsObtevioUtlemondasiBiztositas returns True are the
        ' amount, purchase date and policy number filled. Math.Round without a mode rounds halves
        ' to even: 12.5 gives 12, 13.5 gives 14.
        If Globals.IsObtevioUtlemondasiBiztositas(insurance("ins_insprod_UniId")) Then
            'biztosítási összeg
            'A tizedesértékre való kerekítésnél a nagyobbik érték kerül megjelenítésre.
            policy.BiztOssz = Math.Round(insurance.Item("ins_PriceBase"), 0)

            'vásárlás napja
            If insurance.Item("ins_BookingDate") IsNot DBNull.Value Then
                ' With no booking date, VasarlasNapja is left unset instead of being sent empty.
                policy.VasarlasNapja = CDate(insurance.Item("ins_BookingDate")).ToString(OBTEVIO_DATEFORMAT)
            End If

            'kötvényszám
            If insurance.Table.Columns.Contains("Kotvenyszam") Then
                policy.KotvSzam = insurance.Item("Kotvenyszam")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Az értékek listájából feltölti az Obtevio-bemenetet.
    ''' </summary>
    ''' <param name="policy">Az Obtevio-bemenet.</param>
    ''' <param name="insurance">A biztosítás DataRow-ja.</param>
    ''' <param name="insurancedetails">Az értékek listája.</param>
    ''' <remarks></remarks>
    Private Sub BuildBiztositottak(ByVal policy As TBemenet, _
                                   ByVal insurance As DataRow, _
                                   ByVal insurancedetails As DataTable)
        ' i starts at -1 and is incremented before ReDim Preserve, so the first insured person
        ' lands at index 0. The array grows by one per row, copying it each time. With no rows it
        ' is never assigned here.
        Dim i As Integer = -1
        For Each insdet As DataRow In insurancedetails.Rows
            Dim biztositott As New TBiztositott()

            biztositott.VezNev = Globals.ExecuteScalar("SELECT dbo.Obtevio_BiztositottVezetekNev('" & CStr(insdet("insdet_Name")).Replace("'", "''") & "', ' ')", Nothing, False, -1)
            biztositott.KerNev = Globals.ExecuteScalar("SELECT dbo.Obtevio_BiztositottKeresztNev('" & CStr(insdet("insdet_Name")).Replace("'", "''") & "', ' ')", Nothing, False, -1)

            biztositott.AnyjaNeve = insdet("insdet_MotherName")

            'születési ideje
            If Not IsDBNull(insdet("insdet_DateOfBirth")) Then
                biztositott.SzulDatum = CDate(insdet("insdet_DateOfBirth")).ToString(OBTEVIO_DATEFORMAT)
            Else
                biztositott.SzulDatum = ""
            End If

            biztositott.Allamp = insdet("insdet_Nationality")
            ' UInt32.Parse throws on empty, non-numeric or negative passport types.
            biztositott.IgTip = UInt32.Parse(insdet("insdet_PassportType"))
            biztositott.IgSzam = insdet("insdet_PassportNumber")
            'címe
            If nu3country.Select("country_UniId = " & insdet("insdet_country_UniId")).Length > 0 Then
                biztositott.CimOrszag = nu3country.Select("country_UniId = " & insdet("insdet_country_UniId"))(0).Item(OBTEVIO_COUNTRY_NAME)
            Else
                biztositott.CimOrszag = ""
            End If

            biztositott.CimVaros = insdet("insdet_City")
            biztositott.CimUtca = insdet("insdet_Address")
            biztositott.CimIrszam = insdet("insdet_PostCode")

            'modozat sorszáma
            biztositott.AlModozat = UInt32.Parse(insurance("ins_subprod_UniId"))

            'assistance-kiegészítés
            biztositott.Assistance = IIf(insdet("insdet_Car"), "1", "0")

            'rendszám
            biztositott.Rendszam = insdet("insdet_CarPlate")

            'gyártási év
            biztositott.GyartasiEv = insdet("insdet_TrafficPutDate")

            i += 1
            ReDim Preserve policy.Biztositott(i)
            policy.Biztositott(i) = biztositott
        Next
    End Sub

    ''' <summary>
    ''' A termék kódja.
    ''' </summary>
    ''' <param name="ins_insprod_UniId">A termék azonosítója.</param>
    ''' <returns>A termék kódja.</returns>
    ''' <remarks></remarks>
    Private Function GetProductDeliveryCode(ByVal ins_insprod_UniId As Integer) As UInt32
        ' A product id missing from the cached table yields delivery code 0 instead of an
        ' exception.
        If nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId).Length > 0 Then
            Return UInt32.Parse(nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId)(0).Item("insprod_DeliveryCode"))
        End If
        Return UInt32.Parse("0")
    End Function

    ''' <summary>
    ''' Beállítja a kiegészítéseket.
    ''' </summary>
    ''' <param name="policy">Az Obtevio-bemenet.</param>
    ''' <param name="insuranceadditions">Az kiegészítések listája.</param>
    ''' <remarks></remarks>
    Private Sub SetAdditions(ByVal policy As TBemenet, _
                             ByVal insuranceadditions As DataTable)
        'Alapértelmezett
        policy.Europa = True
        policy.Vilag = "0"
        policy.Sport = "0"

        ' Defaults mean Europe only, zone "0", no sport. A selected zone addition clears Europa,
        ' and if several are selected, the last matching row in table order decides Vilag. Sport
        ' is set independently of the zone.
        For Each insadd As DataRow In insuranceadditions.Rows
            If insadd.Item("selected") = True Then
                'Kiterjesztés Európán kívülre
                If insadd.Item("insadd_UniId") = ObtevioAddition.Europankivul Then
                    policy.Europa = False : policy.Vilag = "3"

                Else
                    'sportkockázat
                    If insadd.Item("insadd_UniId") = ObtevioAddition.Sport Then
                        policy.Sport = "1"

                    Else
                        '1. világzóna
                        If insadd.Item("insadd_UniId") = ObtevioAddition.Vilag1 Then
                            policy.Europa = False : policy.Vilag = "1"

                            '2. világzóna
                        Else
                            If insadd.Item("insadd_UniId") = ObtevioAddition.Vilag2 Then
                                policy.Europa = False : policy.Vilag = "2"
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub
End Class

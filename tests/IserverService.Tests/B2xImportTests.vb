Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' The web shops' reservations: nu3b2cParser and nu3b2bParser make a ReservationXML of their XML and
''' b2xReservationImport saves it, or tells Nutra (its stand-in, stubs/Nutra) that it failed.
''' </summary>
Public Class B2xImportTests

    ''' <summary>A travel agency with its client; returns the agency's id.</summary>
    Private Shared Function NewPartner(ByVal name As String) As Integer
        ' trag_UID and trag_Name both take the name. The function returns the agency id; the one
        ' client is found later by client_trag_UniId.
        Dim trag As Integer = CInt(Scalar("INSERT INTO istTravelAgency (trag_UID, trag_Name) VALUES (@p0, @p0) RETURNING trag_UniId", name))
        ' Exactly one client is made for each agency; the B2B tests map agency ids to this
        ' client's TechId.
        Scalar("INSERT INTO istClient (client_trag_UniId, client_Name) VALUES (@p0, @p1)", trag, name)
        Return trag
    End Function

    ''' <summary>
    ''' The centre's own agency and client, the B2C user, position numbers (agency, programme code, dates),
    ''' and a programme whose double room (rooms of three nights in a contingent) costs 50000 a head.
    ''' Returns the service price's id.
    ''' </summary>
    Private Shared Function NewProgramme(ByVal code As String) As Integer
        Scalar("UPDATE istCenter SET center_trag_UniId = @p0 WHERE center_SysActive = 1", NewPartner("SAJAT"))
        Scalar("UPDATE istCenter SET center_user_TechId_B2C = 1, center_user_TechId_B2B = 1, center_InvoiceWithoutInsurance = 0 WHERE center_SysActive = 1")
        ' The four position-number options are inserted only into an empty table, so tests sharing
        ' the database reuse the first set.
        Scalar("INSERT INTO istPositionNumberOption (posnumop_UniId, posnumop_Number) SELECT * FROM (VALUES (1, 1), (3, 2), (6, 3), (7, 4)) o " &
               "WHERE NOT EXISTS (SELECT 1 FROM istPositionNumberOption)")
        ' Insert-if-missing keeps rule 1 and unit type 1 (one person per unit) stable across
        ' repeated calls.
        Scalar("INSERT INTO istServiceRule (servrule_UniId, servrule_Name) SELECT 1, 'Szállás' WHERE NOT EXISTS (SELECT 1 FROM istServiceRule WHERE servrule_UniId = 1)")
        Scalar("INSERT INTO istUnitType (unittype_UniId, unittype_Name, unittype_Person) SELECT 1, 'fő', 1 WHERE NOT EXISTS (SELECT 1 FROM istUnitType WHERE unittype_UniId = 1)")
        Dim catalog As Object = Scalar("INSERT INTO istCatalog (catalog_Code, catalog_Name) VALUES ('K27', 'Nyár') RETURNING catalog_UniId")
        ' The caller's code is both the name and the code of the programme. Tests find their
        ' reservation by this code in the position number.
        Dim prog As Object = Scalar("INSERT INTO istProgram (prog_catalog_UniId, prog_Name, prog_Code) VALUES (@p0, @p1, @p1) RETURNING prog_UniId", catalog, code)
        Dim accom As Object = Scalar("INSERT INTO istAccomodation (accom_Code, accom_Name) VALUES ('H1', 'Hotel Tópart') RETURNING accom_UniId")
        ' Double room (2 beds) of the new hotel, with date handler 1.
        Dim room As Object = Scalar("INSERT INTO istAccomodationRoomType (accomroomtype_accom_UniId, accomroomtype_Bed, accomroomtype_DateHandler) VALUES (@p0, 2, 1) RETURNING accomroomtype_UniId", accom)
        ' One contingent row of 5 rooms for each of the three nights from the start date (nights
        ' 0, 1, 2). The first B2C test expects one room booked in each.
        For night As Integer = 0 To 2
            Scalar("INSERT INTO istAccomodationCont (accomcont_accomroomtype_UniId, accomcont_Date, accomcont_Amount) VALUES (@p0, @p1, 5)", room, New Date(2027, 7, 1).AddDays(night))
        Next
        ' A servtype 1 accommodation service of the programme under rule 1 and unit type 1, linked
        ' to the hotel and its room type.
        Dim service As Object = Scalar("INSERT INTO istProgramService (progserv_prog_UniId, progserv_Name, progserv_servrule_UniId, progserv_unittype_UniId, progserv_servtype_UniId, " &
                                       "progserv_accom_UniId, progserv_accomroomtype_UniId) VALUES (@p0, 'Kétágyas szoba', 1, 1, 1, @p1, @p2) RETURNING progserv_UniId", prog, accom, room)
        ' 50000 gross a head with VAT 0 and currency 1, over the stay's dates. The returned price
        ' id is what B2CXml and BusDetail take.
        Return CInt(Scalar("INSERT INTO istServicePrice (servprice_progserv_UniId, servprice_DateFrom, servprice_DateTo, servprice_PriceGross, servprice_PriceVAT, servprice_pricecurr_UniId) " &
                           "VALUES (@p0, '2027-07-01', '2027-07-04', 50000, 0, 1) RETURNING servprice_UniId", service))
    End Function

    ''' <summary>The shop's order; a partner's (B2B) order names the partner's agency.</summary>
    Private Shared Function B2CXml(ByVal servprice As Integer, ByVal mail As String, Optional ByVal partnerTrag As Integer = 0, Optional ByVal bus As String = "") As String
        ' The price's service is looked up so the detail names both the service and its price.
        Dim progserv As Object = Scalar("SELECT servprice_progserv_UniId FROM istServicePrice WHERE servprice_UniId = @p0", servprice)
        ' res_B2C is "True" only when no partner agency is given; loggedtrag_UniId carries the
        ' partner's agency id, or 0. The total 100000 is 2 adults × 50000. The bus detail, if any,
        ' goes between the room detail and the two guests.
        Return "<B2CXML><istReservation><res_DateFrom>2027-07-01</res_DateFrom><res_DateTo>2027-07-04</res_DateTo><res_BookingDate>2027-05-10</res_BookingDate>" &
               "<res_Adult>2</res_Adult><res_Child>0</res_Child><res_Infant>0</res_Infant><res_Price>100000</res_Price><res_ClientName>Kiss Péter</res_ClientName>" &
               "<res_ClientPostCode>8600</res_ClientPostCode><res_ClientCity>Siófok</res_ClientCity><res_ClientAddress>Fő utca 2.</res_ClientAddress>" &
               "<res_ClientCountry_UniId>1</res_ClientCountry_UniId><res_ClientPhone>+36 84 555 010</res_ClientPhone><res_ClientMobile>+36 30 555 0101</res_ClientMobile>" &
               "<res_ClientFax>-</res_ClientFax><res_ClientMail>" & mail & "</res_ClientMail><res_B2C>" & (partnerTrag = 0).ToString() & "</res_B2C><res_ta_UniId>1</res_ta_UniId>" &
               "<res_CancInsPrice>0</res_CancInsPrice><res_ClientComment>Tóra néző szobát kérünk </res_ClientComment><loggedtrag_UniId>" & partnerTrag.ToString() & "</loggedtrag_UniId>" &
               "<res_PaymentMode>átutalás</res_PaymentMode></istReservation>" &
               "<istReservationDetail><resdet_progserv_UniId>" & progserv.ToString() & "</resdet_progserv_UniId><resdet_servprice_UniId>" & servprice.ToString() &
               "</resdet_servprice_UniId><resdet_accom_UniId>0</resdet_accom_UniId><resdet_transcont_UniId>0</resdet_transcont_UniId>" &
               "<resdet_transcontback_UniId>0</resdet_transcontback_UniId><resdet_client_TechId>0</resdet_client_TechId><resdet_unittype_UniId>1</resdet_unittype_UniId>" &
               "<resdet_Room>1</resdet_Room><resdet_DateFrom>2027-07-01</resdet_DateFrom><resdet_DateTo>2027-07-04</resdet_DateTo><resdet_Price>50000</resdet_Price>" &
               "<resdet_PriceSum>100000</resdet_PriceSum><resdet_Amount>1</resdet_Amount><resdet_Person>2</resdet_Person><resdet_Name>Kétágyas szoba</resdet_Name>" &
               "<servrule_UniId>1</servrule_UniId></istReservationDetail>" & bus &
               "<istGuest><istguest_Name>Kiss Péter</istguest_Name><istguest_Birth>1980-02-03</istguest_Birth></istGuest>" &
               "<istGuest><istguest_Name>Kiss Anna</istguest_Name><istguest_Birth>1982-04-05</istguest_Birth></istGuest></B2CXML>"
    End Function

    ''' <summary>
    ''' A bus service of the programme of the given price (servtype 2) and a departure of its line with 40 seats
    ''' over two stages; returns the shop's detail element that books it for two.
    ''' </summary>
    Private Shared Function BusDetail(ByVal servprice As Integer, ByRef transcont As Integer) As String
        ' Each call makes its own transport type and line, so bus data of different tests never
        ' share a contingent.
        Dim type As Object = Scalar("INSERT INTO istTransportType (transtype_Name) VALUES ('Busz') RETURNING transtype_UniId")
        Dim line As Object = Scalar("INSERT INTO istTransportLine (transline_transtype_UniId, transline_Number) VALUES (@p0, 'B1') RETURNING transline_UniId", type)
        ' Two stations, each with one departure stage, numbered 1 and 2. The bus test expects
        ' seats held on both.
        For stage As Integer = 1 To 2
            Dim station As Object = Scalar("INSERT INTO istTransportStation (transstation_transline_UniId, transstation_Name) VALUES (@p0, 'Megálló') RETURNING transstation_UniId", line)
            Scalar("INSERT INTO istTransportStage (transstage_transstation_UniId_Departure, transstage_Number) VALUES (@p0, @p1)", station, stage)
        Next
        ' The departure has 40 seats; its id goes back through the ByRef argument for the test's
        ' queries.
        transcont = CInt(Scalar("INSERT INTO istTransportCont (transcont_transline_UniId, transcont_DateTimeFrom, transcont_Amount) VALUES (@p0, '2027-07-01 07:00', 40) RETURNING transcont_UniId", line))
        ' A servtype 2 service in the same programme as the given price's service, made with
        ' INSERT … SELECT through the price's join.
        Dim busService As Object = Scalar("INSERT INTO istProgramService (progserv_prog_UniId, progserv_Name, progserv_servrule_UniId, progserv_unittype_UniId, progserv_servtype_UniId) " &
                                          "SELECT progserv_prog_UniId, 'Buszos utazás', 1, 1, 2 FROM istProgramService JOIN istServicePrice ON servprice_progserv_UniId = progserv_UniId " &
                                          "WHERE servprice_UniId = @p0 RETURNING progserv_UniId", servprice)
        ' 8000 a head over the same dates.
        Dim busPrice As Object = Scalar("INSERT INTO istServicePrice (servprice_progserv_UniId, servprice_DateFrom, servprice_DateTo, servprice_PriceGross, servprice_pricecurr_UniId) " &
                                        "VALUES (@p0, '2027-07-01', '2027-07-04', 8000, 1) RETURNING servprice_UniId", busService)
        ' PriceSum is 8000 × 2 = 16000. With the room's 100000, the bus test expects 116000 in
        ' total.
        Return "<istReservationDetail><resdet_progserv_UniId>" & busService.ToString() & "</resdet_progserv_UniId><resdet_servprice_UniId>" & busPrice.ToString() &
               "</resdet_servprice_UniId><resdet_accom_UniId>0</resdet_accom_UniId><resdet_transcont_UniId>" & transcont.ToString() & "</resdet_transcont_UniId>" &
               "<resdet_transcontback_UniId>0</resdet_transcontback_UniId><resdet_client_TechId>0</resdet_client_TechId><resdet_unittype_UniId>1</resdet_unittype_UniId>" &
               "<resdet_Room>0</resdet_Room><resdet_DateFrom>2027-07-01</resdet_DateFrom><resdet_DateTo>2027-07-04</resdet_DateTo><resdet_Price>8000</resdet_Price>" &
               "<resdet_PriceSum>16000</resdet_PriceSum><resdet_Amount>1</resdet_Amount><resdet_Person>2</resdet_Person><resdet_Name>Buszos utazás</resdet_Name>" &
               "<servrule_UniId>1</servrule_UniId></istReservationDetail>"
    End Function

    ''' <summary>
    ''' A B2B shop's ReservationXML: one reservation of the programme (partners as agency ids), a passenger,
    ''' a turn, a service holding a room of the given contingent for a night.
    ''' </summary>
    Private Shared Function B2BXml(ByVal tourOperatorTrag As Integer, ByVal salesTrag As Integer, ByVal program As Integer, ByVal accomcont As Integer, ByVal mail As String) As String
        Dim ds As New ReservationXML()
        ' Adds one row to each of the six tables. Every column that is not AutoIncrement gets a
        ' type default: "" for strings, False for booleans, one fixed date for dates, 0 otherwise.
        ' The AutoIncrement ids are left to the DataSet and copied into the links below.
        For Each table As DataTable In New DataTable() {ds.istReservation, ds.istReservationPassenger, ds.istReservationTurn,
                                                        ds.istReservationPassengerTurn, ds.istReservationDetail, ds.istReservationDetailCont}
            Dim row As DataRow = table.NewRow()
            For Each col As DataColumn In table.Columns
                If col.AutoIncrement Then Continue For
                Select Case Type.GetTypeCode(col.DataType)
                    Case TypeCode.String : row(col) = ""
                    Case TypeCode.Boolean : row(col) = False
                    Case TypeCode.DateTime : row(col) = New Date(2027, 7, 1)
                    Case Else : row(col) = 0
                End Select
            Next
            table.Rows.Add(row)
        Next
        Dim res As ReservationXML.istReservationRow = ds.istReservation(0)
        res.res_client_TechId_TourOperator = tourOperatorTrag
        res.res_client_TechId_Sales = salesTrag
        res.res_program_UniId = program
        ' Eight hex digits of a new GUID make the number unique. The failure test finds the
        ' unsaved reservation by it through res_NumberSales.
        res.res_Number = "B2B-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        res.res_ClientName = "Nagy Éva"
        res.res_ClientMail = mail
        ' One day after the default date, so the stay is one night.
        res.res_DateTo = New Date(2027, 7, 2)
        res.res_Adult = 1
        res.res_TechId = res.res_UniId
        ds.istReservationPassenger(0).respass_Name = "Nagy Éva"
        ds.istReservationPassenger(0).respass_res_TechId = res.res_UniId
        ds.istReservationTurn(0).resturn_Name = "1. turnus"
        ds.istReservationTurn(0).resturn_res_TechId = res.res_UniId
        ds.istReservationPassengerTurn(0).respassturn_res_TechId = res.res_UniId
        ' The passenger-turn row ties the one passenger to the one turn by their generated ids.
        ds.istReservationPassengerTurn(0).respassturn_respass_UniId = ds.istReservationPassenger(0).respass_UniId
        ds.istReservationPassengerTurn(0).respassturn_resturn_UniId = ds.istReservationTurn(0).resturn_UniId
        ds.istReservationDetail(0).resdet_Name = "Egyágyas szoba"
        ds.istReservationDetail(0).resdet_res_TechId = res.res_UniId
        ds.istReservationDetail(0).resdet_resturn_UniId = ds.istReservationTurn(0).resturn_UniId
        ds.istReservationDetail(0).resdet_Person = 1
        ds.istReservationDetail(0).resdet_Amount = 1
        ds.istReservationDetailCont(0).resdetcont_resdet_UniId = ds.istReservationDetail(0).resdet_UniId
        ' The detail's contingent row points at the caller's accommodation contingent id, holding
        ' one unit of it.
        ds.istReservationDetailCont(0).resdetcont_accomcont_UniId = accomcont
        ds.istReservationDetailCont(0).resdetcont_Amount = 1
        For Each table As DataTable In ds.Tables
            For Each col As DataColumn In table.Columns
                ' Any column ending in _RowState on a table's first row is set to
                ' DataRowState.Added; tables without rows are skipped.
                If col.ColumnName.EndsWith("_RowState") AndAlso table.Rows.Count > 0 Then table.Rows(0)(col) = DataRowState.Added
            Next
        Next
        ' GetXml writes the data without a schema; the B2B parser gets only this string, without a
        ' connection.
        Return ds.GetXml()
    End Function

    <Fact>
    Public Sub AB2CReservationWithTwoPassengersIsSavedWithItsTurnDetailsAndXml()
        Dim conn As SqlConnection = TestDatabase.Connect()
        ' "BAL" plus four hex digits keeps the programme code, and so the position number, apart
        ' from other tests' reservations.
        Dim code As String = "BAL" & Guid.NewGuid().ToString("N").Substring(0, 4)
        Dim xml As String = B2CXml(NewProgramme(code), "kiss.peter@example.com")

        Dim ds As DataSet = New nu3b2cParser(xml, conn).StartParse()
        ' Save returns 0 here for a saved reservation; the last test expects 1 when nothing is
        ' saved.
        Assert.Equal(0, New b2xReservationImport(ds, conn, Nothing).Save())

        ' other tests write reservations into the same database: this one is found by its programme's code
        Dim resId As Integer = CInt(Scalar("SELECT res_TechId FROM istReservation WHERE res_PositionNumber LIKE @p0", "%-" & code & "-%"))
        ' Type 3 for a shop order without a partner; a partner's order is expected to get 4.
        Assert.Equal(3, CInt(Scalar("SELECT res_restype_UniId FROM istReservation WHERE res_TechId = @p0", resId)))
        Assert.Equal(100000D, CDec(Scalar("SELECT res_Price FROM istReservation WHERE res_TechId = @p0", resId)))
        ' The agency UID, the programme code, then the start and end dates as six digits each,
        ' joined by dashes.
        Assert.Equal("SAJAT-" & code & "-270701-270704", Scalar("SELECT res_PositionNumber FROM istReservation WHERE res_TechId = @p0", resId))
        ' The main passenger is expected to be the first guest, whose name is also res_ClientName.
        Assert.Equal("Kiss Péter", Scalar("SELECT respass_Name FROM istReservationPassenger WHERE respass_res_TechId = @p0 AND respass_Main = 1", resId))
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM istReservationPassenger WHERE respass_res_TechId = @p0", resId)))
        Dim turn As Integer = CInt(Scalar("SELECT resturn_UniId FROM istReservationTurn WHERE resturn_res_TechId = @p0", resId))
        ' Both passengers are tied to the reservation's single turn.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM istReservationPassengerTurn WHERE respassturn_res_TechId = @p0 AND respassturn_resturn_UniId = @p1", resId, turn)))
        Dim detail As Integer = CInt(Scalar("SELECT resdet_UniId FROM istReservationDetail WHERE resdet_res_TechId = @p0 AND resdet_resturn_UniId = @p1 AND resdet_Person = 2", resId, turn))
        ' one room held in each of the three nights' contingents
        Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM istReservationDetailCont JOIN istAccomodationCont ON accomcont_UniId = resdetcont_accomcont_UniId " &
                                    "WHERE resdetcont_resdet_UniId = @p0 AND accomcont_Booked = 1", detail)))
        ' The shop's XML is kept verbatim against the reservation.
        Assert.Equal(xml, Scalar("SELECT impresxml_String FROM istImportedReservationXML WHERE impresxml_res_TechId = @p0", resId))
    End Sub

    <Fact>
    Public Sub AB2BReservationMapsItsPartnerIdsToClientIds()
        TestDatabase.Connect()
        Dim organizer As Integer = NewPartner("Utazásszervező")
        Dim seller As Integer = NewPartner("Viszonteladó")

        ' The agency ids in the XML are expected to come back as the client TechIds of each
        ' agency's client.
        Dim ds As DataSet = New nu3b2bParser(B2BXml(organizer, seller, 0, 0, "nagy.eva@example.com")).StartParse()

        Dim res As DataRow = ds.Tables("istReservation").Rows(0)
        Assert.Equal(Scalar("SELECT client_TechId FROM istClient WHERE client_trag_UniId = @p0", organizer), res("res_client_TechId_TourOperator"))
        Assert.Equal(Scalar("SELECT client_TechId FROM istClient WHERE client_trag_UniId = @p0", seller), res("res_client_TechId_Sales"))
        ' The sales-side number is expected to be the reservation's own number.
        Assert.Equal(res("res_Number"), res("res_NumberSales"))
    End Sub

    <Fact>
    Public Sub ABusJourneyTakesItsSeatsOnEachStageAndKeepsTheStageGroups()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim code As String = "BUS" & Guid.NewGuid().ToString("N").Substring(0, 4)
        Dim servprice As Integer = NewProgramme(code)
        Dim transcont As Integer
        ' BusDetail fills transcont, which the seat and stage-group queries below filter on.
        Dim bus As String = BusDetail(servprice, transcont)

        ' The bus detail goes in as the bus argument, after the room detail.
        Dim ds As DataSet = New nu3b2cParser(B2CXml(servprice, "kiss.peter@example.com", 0, bus), conn).StartParse()
        Assert.Equal(0, New b2xReservationImport(ds, conn, Nothing).Save())

        Dim resId As Integer = CInt(Scalar("SELECT res_TechId FROM istReservation WHERE res_PositionNumber LIKE @p0", "%-" & code & "-%"))
        Assert.Equal(116000D, CDec(Scalar("SELECT res_Price FROM istReservation WHERE res_TechId = @p0", resId)))
        ' One stage-group row per stage (2) on this departure, each for 2 heads.
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM istReservationTransportStageGroup WHERE restransstagegroup_res_TechId = @p0 " &
                                    "AND restransstagegroup_transcont_UniId = @p1 AND restransstagegroup_HeadCount = 2", resId, transcont)))
        ' two seats held on each of the two stages
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(DISTINCT resdetcont_transstage_UniId) FROM istReservationDetailCont " &
                                    "WHERE resdetcont_transcont_UniId = @p0 AND resdetcont_HeadCount = 2 AND resdetcont_Status = 'OK'", transcont)))
    End Sub

    <Fact>
    Public Sub AnOptionPricedAsAShareOfItsRoomIsPricedEvenWhenTheShopListsItFirst()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim code As String = "OPT" & Guid.NewGuid().ToString("N").Substring(0, 4)
        Dim servprice As Integer = NewProgramme(code)
        ' Rule 5 is inserted only when missing, as rule 1 is in NewProgramme.
        Scalar("INSERT INTO istServiceRule (servrule_UniId, servrule_Name) SELECT 5, 'Opció' WHERE NOT EXISTS (SELECT 1 FROM istServiceRule WHERE servrule_UniId = 5)")
        Dim progserv As Object = Scalar("SELECT servprice_progserv_UniId FROM istServicePrice WHERE servprice_UniId = @p0", servprice)
        ' The option is another servtype 1 service of the same programme, under rule 5.
        Dim optionService As Object = Scalar("INSERT INTO istProgramService (progserv_prog_UniId, progserv_Name, progserv_servrule_UniId, progserv_unittype_UniId, progserv_servtype_UniId) " &
                                             "SELECT progserv_prog_UniId, 'Kedvezményes szoba', 5, 1, 1 FROM istProgramService WHERE progserv_UniId = @p0 RETURNING progserv_UniId", progserv)
        ' 10 per cent off the room's price
        Dim optionPrice As Object = Scalar("INSERT INTO istServicePrice (servprice_progserv_UniId, servprice_DateFrom, servprice_DateTo, servprice_PricePercentBit, servprice_PricePercent, servprice_pricecurr_UniId) " &
                                           "VALUES (@p0, '2027-07-01', '2027-07-04', 1, 10, 1) RETURNING servprice_UniId", optionService)
        ' The detail names the room's service with the option's price; its own Price and PriceSum
        ' are 0 and it is for one person.
        Dim optionDetail As String = "<istReservationDetail><resdet_progserv_UniId>" & progserv.ToString() & "</resdet_progserv_UniId><resdet_servprice_UniId>" & optionPrice.ToString() &
               "</resdet_servprice_UniId><resdet_accom_UniId>0</resdet_accom_UniId><resdet_transcont_UniId>0</resdet_transcont_UniId>" &
               "<resdet_transcontback_UniId>0</resdet_transcontback_UniId><resdet_client_TechId>0</resdet_client_TechId><resdet_unittype_UniId>1</resdet_unittype_UniId>" &
               "<resdet_Room>0</resdet_Room><resdet_DateFrom>2027-07-01</resdet_DateFrom><resdet_DateTo>2027-07-04</resdet_DateTo><resdet_Price>0</resdet_Price>" &
               "<resdet_PriceSum>0</resdet_PriceSum><resdet_Amount>1</resdet_Amount><resdet_Person>1</resdet_Person><resdet_Name>Kedvezményes szoba</resdet_Name>" &
               "<servrule_UniId>5</servrule_UniId></istReservationDetail>"
        Dim xml As String = B2CXml(servprice, "kiss.peter@example.com")
        Dim first As Integer = xml.IndexOf("<istReservationDetail>")

        ' The option detail is inserted before the first detail, so the shop lists it before the
        ' room it is priced from.
        Dim ds As DataSet = New nu3b2cParser(xml.Insert(first, optionDetail), conn).StartParse()
        Assert.Equal(0, New b2xReservationImport(ds, conn, Nothing).Save())

        Dim resId As Integer = CInt(Scalar("SELECT res_TechId FROM istReservation WHERE res_PositionNumber LIKE @p0", "%-" & code & "-%"))
        ' 50000 less 10 % of 50000 gives 45000, so the room's price must be known although it
        ' comes later in the XML.
        Assert.Equal(45000D, CDec(Scalar("SELECT resdet_PriceGross FROM istReservationDetail WHERE resdet_res_TechId = @p0 AND resdet_Name = 'Kedvezményes szoba'", resId)))
    End Sub

    <Fact>
    Public Sub APartnersOrderFromTheShopGetsTheCommissionOfItsZone()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim servprice As Integer = NewProgramme("JUT" & Guid.NewGuid().ToString("N").Substring(0, 4))
        Dim partner As Integer = NewPartner("Partner iroda")
        ' The room's price is put into brokerage zone 7, and the partner's client gets a 10 %
        ' commission in that zone.
        Scalar("UPDATE istServicePrice SET servprice_brokzonename_UniId = 7 WHERE servprice_UniId = @p0", servprice)
        Scalar("INSERT INTO istBrokerageZone (brokzone_client_TechId, brokzone_brokzonename_UniId, brokzone_Comission) " &
               "SELECT client_TechId, 7, 10 FROM istClient WHERE client_trag_UniId = @p0", partner)

        ' Only parsed, not saved: commission and types are read from the parser's DataSet.
        Dim ds As DataSet = New nu3b2cParser(B2CXml(servprice, "partner@example.com", partner), conn).StartParse()

        Dim res As DataRow = ds.Tables("istReservation").Rows(0)
        ' Type 4 for a partner's order, where the B2C order gets 3; the sales client becomes the
        ' partner's client.
        Assert.Equal(4, CInt(res("res_restype_UniId")))
        Assert.Equal(Scalar("SELECT client_TechId FROM istClient WHERE client_trag_UniId = @p0", partner), res("res_client_TechId_Sales"))
        ' 10 % of the 50000 a head, for two
        Assert.Equal(5000D, CDec(ds.Tables("istReservationDetail").Rows(0)("resdet_Brokerage")))
        ' The reservation's total is the detail's 5000 for each of the two heads.
        Assert.Equal(10000D, CDec(res("res_Brokerage")))
    End Sub

    <Fact>
    Public Sub AReservationOfAnUnknownProgrammeFindsNoContingentSoItIsNotSavedAndNutraIsTold()
        Dim conn As SqlConnection = TestDatabase.Connect()
        ' This test's own store and credentials, separate from the agent tests' stores.
        Dim store As String = Path.Combine(Path.GetTempPath(), "nutra-b2x-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(store)
        File.WriteAllLines(Path.Combine(store, "centers.txt"), New String() {"1;b2x-iroda;b2x-jelszó"})
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' Set without checking, so this test's event log goes into its own store.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(store, "eventlog"))
        Using server As New Nutra.NutraServer(port, store)
            server.Start()
            ' Only the credentials are changed; the controller is given server.Url directly rather
            ' than reading center_NUraIP.
            Scalar("UPDATE istCenter SET center_NALogin = @p0, center_NAPassword = @p1 WHERE center_SysActive = 1",
                   Encoding.Unicode.GetBytes("b2x-iroda"), Encoding.Unicode.GetBytes("b2x-jelszó"))
            Dim centerDS As New CenterDS()
            CaltaVik.Globals.ExecuteReader("SELECT * FROM istCenter WHERE center_SysActive = 1", conn, centerDS.Tables("istCenter"), True)
            Dim logger As New AgentLogger(False, conn, New EventLog("IserverLog", ".", "IserverSource"), Nothing)
            ' The store folder is also passed as the controller's executable path.
            Dim nutra As New NutraController(server.Url, centerDS, New Timers.Timer(), logger, store)
            Assert.True(nutra.InitiateLogin())

            ' neither the programme nor the room contingent its service holds is in the database: the hold fails
            Dim organizer As Integer = NewPartner("Idegen szervező")
            ' 987654 is used as both the programme id and the contingent id. The one new agency is
            ' both tour operator and seller.
            Dim xml As String = B2BXml(organizer, organizer, 987654, 987654, "hiba.bejelentes@example.com")
            Dim ds As DataSet = New nu3b2bParser(xml).StartParse()
            ' With a controller given and nothing saved, Save is expected to return 1.
            Assert.Equal(1, New b2xReservationImport(ds, conn, nutra).Save())

            ' No reservation with this sales number may exist after the failed save.
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM istReservation WHERE res_NumberSales = @p0", ds.Tables("istReservation").Rows(0)("res_NumberSales"))))
            Assert.Contains("hiba.bejelentes@example.com", File.ReadAllText(Path.Combine(store, "received", "notifications.txt")))
        End Using
    End Sub

End Class

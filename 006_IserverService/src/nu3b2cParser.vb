Imports System.IO
Imports System.Data.SqlClient
Imports CaltaVik.Globals

''' <summary>
''' Turns one incoming B2C order, supplied as XML, into a filled ReservationXML dataset. The
''' constructor copies the XML into the typed B2CXML dataset. StartParse then loads service and
''' position-number rows and runs the Create steps in a fixed order. Each later step reads rows that
''' an earlier one added, such as reservation row 0 and turn row 0. The result lives only in memory,
''' in dsReservation; this class saves nothing.
''' </summary>
Public Class nu3b2cParser

#Region " Declarations "

    ''' <summary>
    ''' Output dataset. Each Create step adds rows to it, and StartParse returns it. Later steps
    ''' read istReservation row 0 and istReservationTurn row 0 back from it, so those rows must
    ''' exist before the detail and passenger steps run.
    ''' </summary>
    Private dsReservation As XmlSender.ReservationXML
    ''' <summary>
    ''' Typed copy of the incoming order. It also receives the service and position-option rows
    ''' loaded in StartParse, and the helper option tables rebuilt by FillAssistantTables.
    ''' </summary>
    Private dsB2CXML As XmlSender.B2CXML
    ''' <summary>
    ''' Passed as the connection argument only for the catalog lookup in CreateReservation. Every
    ''' other query in this class passes Nothing in that position.
    ''' </summary>
    Private sqlconn As SqlConnection
    ''' <summary>
    ''' Keeps the raw incoming XML so that CreateReservation can store it unchanged in res_XML.
    ''' </summary>
    Private xmlStr As String

    ''' <summary>
    ''' Returns the technical id of each active client whose travel agency is also the agency of an
    ''' active center.
    ''' </summary>
    Const sqlGetCenterClientTechId As String = _
        "SELECT client_TechId " & _
        "FROM istCenter, istClient " & _
        "WHERE center_trag_UniId = client_trag_UniId " & _
        "AND client_SysActive = 1 " & _
        "AND center_SysActive = 1"

    ''' <summary>
    ''' Counts 1 or 0 for the client put in place of the #CLIENTTECHID# token. The client counts
    ''' when it is active and its agency, or that agency's parent (trag_trag_UniId), is an active
    ''' center's agency. The token must be replaced with a number before the text is run.
    ''' </summary>
    Const sqlGetClientByTravelAgency As String = _
        "SELECT COUNT(*) " & _
        "FROM istClient " & _
        "WHERE client_TechId = #CLIENTTECHID# " & _
        "AND client_SysActive = 1 " & _
        "AND client_TechId IN (" & _
            "SELECT client_TechId " & _
            "FROM istClient, istTravelAgency " & _
            "WHERE client_trag_UniId = trag_UniId " & _
            "AND client_SysActive = 1 " & _
            "AND trag_SysActive = 1 " & _
            "AND (trag_trag_UniId IN (SELECT center_trag_UniId FROM istCenter WHERE center_SysActive = 1) " & _
            "OR trag_UniId IN (SELECT center_trag_UniId FROM istCenter WHERE center_SysActive = 1)))"

#End Region

#Region " Initialization "

    ''' <summary>
    ''' Both typed datasets are created before FilldsB2CXML runs, because that method writes
    ''' straight into the tables of dsB2CXML.
    ''' </summary>
    Public Sub New(ByVal xmlStr As String, ByVal sqlconn As SqlConnection)
        dsB2CXML = New XmlSender.B2CXML
        dsReservation = New XmlSender.ReservationXML
        FilldsB2CXML(xmlStr)
        Me.xmlStr = xmlStr
        sqlconn = sqlconn
    End Sub

    ''' <summary>
    ''' Copies every row of the parsed XML into the same-named table of dsB2CXML. Each table name in
    ''' the XML must exist in B2CXML, otherwise Tables(name) gives Nothing and NewRow fails. The
    ''' typed column's type is found by position i, but the value is written by the source column's
    ''' name, so the XML's column order must match the typed table's column order.
    ''' </summary>
    Private Sub FilldsB2CXML(ByVal xmlstr As String)
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim SourceTable As DataTable
        Dim SourceRow As DataRow
        Dim i As Integer
        Dim TypeString As String

        ' ReadXml infers the schema here, so the source columns generally come in as strings. That
        ' is why the loop below converts empty values and dates itself.
        ds.ReadXml(New StringReader(xmlstr))
        For Each SourceTable In ds.Tables
            For Each SourceRow In SourceTable.Rows
                dr = dsB2CXML.Tables(SourceTable.TableName).NewRow
                For i = 0 To SourceRow.ItemArray.Length - 1
                    ' OrElse keeps the "" comparison from running on DBNull. Empty values become
                    ' type defaults: "" for String, 0 for Int32 and False for Boolean. DateTime
                    ' columns, and types not listed, are left unassigned, so they keep the new
                    ' row's default.
                    If IsDBNull(SourceRow(i)) OrElse SourceRow(i) = "" Then
                        TypeString = dsB2CXML.Tables(SourceTable.TableName).Columns(i).DataType.Name
                        Select Case TypeString
                            Case "DateTime"
                            Case "String"
                                dr(SourceTable.Columns(i).ColumnName) = ""
                            Case "Int32"
                                dr(SourceTable.Columns(i).ColumnName) = 0
                            Case "Boolean"
                                dr(SourceTable.Columns(i).ColumnName) = False
                        End Select
                    Else
                        ' Only DateTime is converted explicitly, with CDate. Other non-empty
                        ' strings are handed to the typed column, and the DataRow converts them on
                        ' assignment; for example "3" into an Int32 column becomes 3.
                        If dsB2CXML.Tables(SourceTable.TableName).Columns(i).DataType.Name = "DateTime" Then
                            dr(SourceTable.Columns(i).ColumnName) = CDate(SourceRow(i))
                        Else
                            dr(SourceTable.Columns(i).ColumnName) = SourceRow(i)
                        End If
                    End If
                Next
                ' The row is added only after every column has been handled, so a conversion error
                ' leaves the table without a half-filled row.
                dsB2CXML.Tables(SourceTable.TableName).Rows.Add(dr)
            Next
        Next
        ' Marks all the copied rows as Unchanged, so the loaded order counts as original data
        ' rather than pending additions.
        dsB2CXML.AcceptChanges()
    End Sub

#End Region

#Region " Start the parsing "

    ''' <summary>
    ''' Átkonvertálja a kapott B2C rendelést XmlSender.ReservationXML-lé
    ''' </summary>
    ''' <returns>Konvertált rendelés</returns>
    ''' <remarks>
    ''' Létrehoz egy XmlSender.ReservationXML klasszist belőle
    ''' </remarks>
    Public Function StartParse() As DataSet

        ' Builds the IN list of the ordered service-price ids. Ids 12 and 15 give ", 12, 15", and
        ' Substring(1) turns that into " 12, 15". With no detail rows the string stays empty and
        ' Substring(1) throws, so an order needs at least one detail.
        Dim prog_UniIds As String = ""
        For Each istReservationDetailRow As XmlSender.B2CXML.istReservationDetailRow In dsB2CXML.istReservationDetail.Rows
            prog_UniIds &= ", " & istReservationDetailRow.resdet_servprice_UniId.ToString()
        Next
        prog_UniIds = prog_UniIds.Substring(1)
        ' Fills isvReservationService_B2C with one row per ordered price, which later steps search
        ' by servprice_UniId. Position options are read in posnumop_Number order, and that order
        ' is the order of the parts in res_PositionNumber.
        ExecuteReader("SELECT * FROM isvReservationService_B2C WHERE servprice_UniId IN (" & prog_UniIds & ")", Nothing, dsB2CXML.isvReservationService_B2C, False, Nothing, -1)
        ExecuteReader("SELECT posnumop_UniId, posnumop_Name, posnumop_Value FROM istPositionnumberOption WHERE posnumop_Value = 1 AND posnumop_SysActive = 1 ORDER BY posnumop_Number", Nothing, dsB2CXML.istPositionNumberOption, False, Nothing, -1)

        ' This order is required. The turn takes res_UniId from reservation row 0. Details need
        ' the turn id and res_restype_UniId. Passengers need the reservation. Passenger turns need
        ' both passengers and turns.
        CreateReservation()
        CreateReservationTurn()
        CreateReservationDetail()
        CreateReservationPassenger()
        CreateReservationPassengerTurn()

        ' ReservationXML is a typed DataSet, so it is returned through the DataSet return type.
        Return Me.dsReservation

    End Function

#End Region

#Region " Fill the XmlSender.ReservationXML dataset "

    ''' <summary>
    ''' Létrehozza az istReservation rekordot az átkonvertált XmlSender.ReservationXML-ben
    ''' </summary>
    Private Sub CreateReservation()

        ' Header currency and program come from the first loaded service row, which assumes the
        ' services of one order share both values.
        Dim oSER_B2C As XmlSender.B2CXML.isvReservationService_B2CRow
        oSER_B2C = dsB2CXML.isvReservationService_B2C.Rows(0)

        Dim oRESNEW As XmlSender.ReservationXML.istReservationRow
        oRESNEW = dsReservation.istReservation.NewistReservationRow
        Dim res As XmlSender.B2CXML.istReservationRow
        res = dsB2CXML.istReservation(0)

        ' Copies into res_TechId whatever value res_UniId already holds on the new row, before the
        ' row is added to the table.
        oRESNEW.res_TechId = oRESNEW.res_UniId
        oRESNEW.res_SysActive = True
        ' The tour-operator client is the active client of the agency belonging to the first
        ' active center row that the subquery returns.
        oRESNEW.res_client_TechId_TourOperator = ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId IN (SELECT TOP 1 center_trag_UniId FROM istCenter WHERE center_SysActive = 1)", Nothing, False, -1)
        ' For a B2C order the sales client is the tour operator itself, the type is 3 and the
        ' center's B2C user is taken. Otherwise the logged-in agency's client sells, the type is 4
        ' and the B2B user is taken. Type 4 is what later turns on brokerage in
        ' CreateReservationDetail.
        If res.res_B2C Then
            oRESNEW.res_client_TechId_Sales = oRESNEW.res_client_TechId_TourOperator
            oRESNEW.res_restype_UniId = 3
            oRESNEW.res_user_TechId = ExecuteScalar("SELECT center_user_TechId_B2C FROM istCenter WHERE center_SysActive = 1", Nothing, False, -1)
        Else
            oRESNEW.res_client_TechId_Sales = ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId = " & res.loggedtrag_UniId.ToString, Nothing, False, -1)
            oRESNEW.res_restype_UniId = 4
            oRESNEW.res_user_TechId = ExecuteScalar("SELECT center_user_TechId_B2B FROM istCenter WHERE center_SysActive = 1", Nothing, False, -1)
        End If
        ' The office comes from the user chosen just above, so this line must stay after the
        ' B2C/B2B branch.
        oRESNEW.res_office_TechId = ExecuteScalar("SELECT user_office_TechId FROM istUser WHERE user_SysActive = 1 AND user_TechId = " & oRESNEW.res_user_TechId.ToString, Nothing, False, -1)
        oRESNEW.res_curr_UniId = oSER_B2C.servprice_pricecurr_UniId
        oRESNEW.res_client_TechId = 0
        oRESNEW.res_resstat_UniId = 1
        oRESNEW.res_program_UniId = oSER_B2C.progserv_prog_UniId
        ' The catalog is read from the program record of the first service row.
        oRESNEW.res_catalog_UniId = ExecuteScalar("SELECT prog_catalog_UniId FROM istProgram WHERE prog_SysActive = 1 AND prog_UniId = " & oSER_B2C.progserv_prog_UniId.ToString, sqlconn, False, -1)
        oRESNEW.res_transtype_UniId = 0
        oRESNEW.res_Number = ""
        oRESNEW.res_NumberSales = ""
        oRESNEW.res_DateFrom = res.res_DateFrom
        oRESNEW.res_DateTo = res.res_DateTo
        oRESNEW.res_BookingDate = res.res_BookingDate
        ' The deadline is today's date with the time part removed, not a value taken from the
        ' order.
        oRESNEW.res_DeadlineDate = Now.Date
        oRESNEW.res_Adult = res.res_Adult
        oRESNEW.res_Child = res.res_Child
        oRESNEW.res_Infant = res.res_Infant
        ' The payment mode is appended straight after the client comment with no space. A comment
        ' "Late" and mode "card" give "Late(Fizetési mód: card)".
        oRESNEW.res_Comment = res.res_ClientComment & "(Fizetési mód: " & res.res_PaymentMode & ")"
        oRESNEW.res_Price = res.res_Price
        ' Margin, brokerage and discount start at 0. For type 4 reservations
        ' CreateReservationDetail adds each detail's brokerage onto res_Brokerage.
        oRESNEW.res_Margin = 0
        oRESNEW.res_Brokerage = 0
        oRESNEW.res_Discount = 0
        oRESNEW.res_ContractPrinted = False
        oRESNEW.res_VoucherPrinted = False
        oRESNEW.res_OrderFormPrinted = False
        oRESNEW.res_TravCondPrinted = False
        oRESNEW.res_TravelTicketPrinted = False
        oRESNEW.res_ClientName = res.res_ClientName
        oRESNEW.res_ClientPostCode = res.res_ClientPostCode
        oRESNEW.res_ClientCity = res.res_ClientCity
        oRESNEW.res_ClientAddress = res.res_ClientAddress
        oRESNEW.res_ClientCountry_UniId = res.res_ClientCountry_UniId
        oRESNEW.res_ClientPhone = res.res_ClientPhone
        oRESNEW.res_ClientMobile = res.res_ClientMobile
        oRESNEW.res_ClientFax = res.res_ClientFax
        oRESNEW.res_ClientMail = res.res_ClientMail
        oRESNEW.res_Program = ""
        oRESNEW.res_ConfirmationPrinted = False
        oRESNEW.res_SubNumber = "01"
        oRESNEW.res_admin_TechId = 0
        oRESNEW.res_orgstatus_UniId = 7
        oRESNEW.res_Several = False
        oRESNEW.res_Accomodation = ""
        oRESNEW.res_ResellerAgent = False
        oRESNEW.res_ResellerConsignee = True
        oRESNEW.res_media_UniId = 0
        ' The insurance flag follows the same test, res_CancInsPrice > 0, that
        ' CreateReservationDetail uses to add the insurance line.
        oRESNEW.res_StornoInsurance = res.res_CancInsPrice > 0
        oRESNEW.res_OnlyTransport = False
        ' res_RowState is an ordinary column storing Added as a value. It is separate from the
        ' DataRow's own RowState.
        oRESNEW.res_RowState = DataRowState.Added
        oRESNEW.res_ta_UniId = res.res_ta_UniId

        'PositionNumber:
        oRESNEW.res_PositionNumber = ""
        ' Appends one part per option row, in posnumop_Number order. Organizer, catalog and
        ' program parts are looked-up codes, each followed by "-". A date gives two-digit year,
        ' month and day, so year 2012, month 3, day 5 give "120305". Options that match no Case
        ' add nothing.
        For Each row As DataRow In dsB2CXML.istPositionNumberOption.Rows
            Select Case row("posnumop_UniId")
                Case CaltaVik.Enums.PositionNumberOptions.Organizer
                    oRESNEW.res_PositionNumber += ExecuteScalar("SELECT trag_UID FROM istClient, istTravelAgency WHERE trag_SysActive = 1 AND trag_UniId = client_trag_UniId AND client_SysActive = 1 AND client_TechId = " & oRESNEW.res_client_TechId_TourOperator.ToString, Nothing, False, -1) + "-"
                Case CaltaVik.Enums.PositionNumberOptions.Catalog
                    oRESNEW.res_PositionNumber += ExecuteScalar("SELECT catalog_Code FROM istCatalog WHERE catalog_UniId = " & oRESNEW.res_catalog_UniId.ToString, Nothing, False, -1) + "-"
                Case CaltaVik.Enums.PositionNumberOptions.Program
                    oRESNEW.res_PositionNumber += ExecuteScalar("SELECT prog_Code FROM istProgram WHERE prog_UniId = " & oRESNEW.res_program_UniId.ToString, Nothing, False, -1) + "-"
                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateFrom
                    ' Substring(2, 2) takes the last two digits of a four-digit year, so 2012
                    ' gives "12".
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateFrom.Year.ToString.Substring(2, 2)
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateFrom.Month.ToString.PadLeft(2, "0"c)
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateFrom.Day.ToString.PadLeft(2, "0"c) & "-"
                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateTo
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateTo.Year.ToString.Substring(2, 2)
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateTo.Month.ToString.PadLeft(2, "0"c)
                    ' Unlike the DateFrom part, the DateTo part adds no trailing "-".
                    oRESNEW.res_PositionNumber += oRESNEW.res_DateTo.Day.ToString.PadLeft(2, "0"c)
            End Select
        Next
        ' Collapses a doubled dash, which appears when a part adds nothing before its "-". Replace
        ' makes one pass, so "---" becomes "--".
        oRESNEW.res_PositionNumber = oRESNEW.res_PositionNumber.Replace("--", "-")
        ' Removes a leading dash. When no option adds anything the string is empty, and
        ' Substring(0, 1) throws.
        If oRESNEW.res_PositionNumber.Substring(0, 1) = "-" Then
            oRESNEW.res_PositionNumber = oRESNEW.res_PositionNumber.Substring(1)
        End If
        ' Removes the trailing dash left by the last part, so "ABC-K1-" becomes "ABC-K1".
        If oRESNEW.res_PositionNumber.Substring(oRESNEW.res_PositionNumber.Length - 1) = "-" Then
            oRESNEW.res_PositionNumber = oRESNEW.res_PositionNumber.Substring(0, oRESNEW.res_PositionNumber.Length - 1)
        End If

        ' The unchanged incoming XML is stored on the reservation record.
        oRESNEW.res_XML = xmlStr

        dsReservation.istReservation.Rows.Add(oRESNEW)

    End Sub

    ''' <summary>
    ''' Létrehozza az istReservationTurn rekordot az átkonvertált XmlSender.ReservationXML-ben
    ''' </summary>
    Private Sub CreateReservationTurn()

        ' Only one turn is ever created, and every detail, passenger-turn and helper row below
        ' refers to it.
        Dim oRESTURN As XmlSender.ReservationXML.istReservationTurnRow = dsReservation.istReservationTurn.NewistReservationTurnRow

        ' The turn's dates come from the first B2C detail row, not from the reservation header
        ' dates.
        oRESTURN.resturn_DateFrom = dsB2CXML.istReservationDetail.Rows(0)("resdet_DateFrom")
        oRESTURN.resturn_DateTo = dsB2CXML.istReservationDetail.Rows(0)("resdet_DateTo")
        oRESTURN.resturn_HeadCount = 1
        oRESTURN.resturn_Name = "1. turnus"
        ' The turn is linked through res_UniId of reservation row 0, so CreateReservation must
        ' have added that row first.
        oRESTURN.resturn_res_TechId = dsReservation.istReservation.Rows(0)("res_UniId")
        oRESTURN.resturn_RowState = DataRowState.Added
        oRESTURN.resturn_SysActive = True

        dsReservation.istReservationTurn.Rows.Add(oRESTURN)

    End Sub

    ''' <summary>
    ''' Létrehozza az istReservationDetail (és istReservationDetailCont) rekordjait az átkonvertált XmlSender.ReservationXML-ben
    ''' </summary>
    Private Sub CreateReservationDetail()

        ' Copies servrule_UniId from the matching service row onto each B2C detail so that the
        ' DataView below can sort by it. Select(...)(0) throws when a detail's price id was not
        ' loaded in StartParse.
        For Each ResDet_Dr As XmlSender.B2CXML.istReservationDetailRow In dsB2CXML.istReservationDetail.Rows
            ResDet_Dr.servrule_UniId = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & ResDet_Dr.resdet_servprice_UniId.ToString)(0)("servrule_UniId")
        Next

        ' Sorted by servrule_UniId ascending, so details with rule 1 are added before those with
        ' rule 219 or 234. GetBaseService depends on this, because it can only find rule-1 details
        ' that have already been added.
        Dim dvResDet As New DataView(Me.dsB2CXML.istReservationDetail, "", "servrule_UniId", DataViewRowState.CurrentRows)
        Dim Row As XmlSender.B2CXML.istReservationDetailRow
        Dim ProgServRow As XmlSender.B2CXML.isvReservationService_B2CRow
        Dim ResDetRow As XmlSender.ReservationXML.istReservationDetailRow

        ' Set again for each detail, and Nothing when no single matching rule-1 detail exists yet.
        Dim BaseServiceRow As XmlSender.B2CXML.isvReservationService_B2CRow = Nothing
        For i As Integer = 0 To dvResDet.Count - 1

            Row = dvResDet.Item(i).Row
            ProgServRow = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & Row.resdet_servprice_UniId.ToString)(0)
            ResDetRow = dsReservation.istReservationDetail.NewistReservationDetailRow
            ' Each detail is tied to reservation row 0 through res_UniId.
            ResDetRow.resdet_res_TechId = dsReservation.istReservation.Rows(0).Item("res_UniId")
            ResDetRow.resdet_progserv_UniId = Row.resdet_progserv_UniId
            ResDetRow.resdet_Name = ProgServRow.progserv_Name
            ResDetRow.resdet_Margin = ProgServRow.servprice_Margin
            ResDetRow.resdet_Discount = 0
            ResDetRow.resdet_Generated = False
            ResDetRow.resdet_SysActive = True
            ResDetRow.resdet_PriceVAT = ProgServRow.servprice_PriceVAT
            ResDetRow.resdet_unittype_UniId = ProgServRow.unittype_UniId
            ResDetRow.resdet_DateFrom = Row.resdet_DateFrom
            ResDetRow.resdet_DateTo = Row.resdet_DateTo
            ' The accommodation id is kept only for rule-1 services that have a room type or a
            ' supply id. All other details get 0.
            If ProgServRow.servrule_UniId = 1 And (ProgServRow.accomroomtype_UniId > 0 Or ProgServRow.progserv_supply_UniId > 0) Then
                ResDetRow.resdet_accom_UniId = ProgServRow.accom_UniId
            Else
                ResDetRow.resdet_accom_UniId = 0
            End If
            ResDetRow.resdet_transgroup_UniId = ProgServRow.progserv_transgroup_UniId
            ResDetRow.resdet_supply_UniId = ProgServRow.progserv_supply_UniId
            ResDetRow.resdet_realizeservice_TechId = ProgServRow.progserv_realizeservice_TechId
            ResDetRow.resdet_client_TechId = ProgServRow.progserv_client_TechId
            ResDetRow.resdet_DiscountPercent = 0
            ResDetRow.resdet_DiscountPercentBit = 0
            ResDetRow.resdet_BrokeragePercent = 0
            ResDetRow.resdet_BrokeragePercentBit = 0
            ResDetRow.resdet_SupplyPrice = ProgServRow.servprice_SupplyPrice
            ResDetRow.resdet_servprice_UniId = ProgServRow.servprice_UniId
            ResDetRow.resdet_Invoiceable = ProgServRow.progserv_Invoiceable
            ResDetRow.resdet_Insured = ProgServRow.progserv_Insured
            ResDetRow.resdet_Generated = False
            ' Every detail goes on the single turn created in CreateReservationTurn.
            ResDetRow.resdet_resturn_UniId = dsReservation.istReservationTurn.Rows(0).Item("resturn_UniId")
            ResDetRow.resdet_accomroomtype_UniId = ProgServRow.accomroomtype_UniId
            ResDetRow.resdet_supplycurr_UniId = ProgServRow.servprice_supplycurr_UniId
            ResDetRow.resdet_ForeignName = ""
            ResDetRow.resdet_RowState = DataRowState.Added
            ' Copying the rule onto the output row is what lets GetBaseService filter output
            ' details by servrule_UniId.
            ResDetRow.servrule_UniId = ProgServRow.servrule_UniId
            ResDetRow.resdet_Person = Row.resdet_Person
            ResDetRow.resdet_Amount = Row.resdet_Amount
            ResDetRow.resdet_PriceSum = Row.resdet_PriceSum

            'opciós programnál jutalék korrekció oda vissza, ill. valós árakon alapuló kalkuláció miatt
            BaseServiceRow = GetBaseService(ResDetRow)
            ' Rule 219 produces a negative line: margin, brokerage, gross and VAT all take the
            ' minus sign. Gross 10000 at percent 20 gives PriceGross -2000. VAT 500 at percent 20,
            ' amount 2 and person 3 gives 500 * 20 / -100 * 2 * 3 = -600.
            If ProgServRow.servrule_UniId = 219 Then
                ResDetRow.resdet_Brokerage = ProgServRow.servprice_Brokerage * -1
                ResDetRow.resdet_Discount = 0
                ResDetRow.resdet_Margin = ProgServRow.servprice_Margin * ResDetRow.resdet_Amount * ResDetRow.resdet_Person * -1
                ResDetRow.resdet_PriceGross = ProgServRow.servprice_PriceGross * ProgServRow.servprice_PricePercent / -100
                ResDetRow.resdet_PriceVAT = ProgServRow.servprice_PriceVAT * ProgServRow.servprice_PricePercent / -100 * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
            ElseIf ProgServRow.servrule_UniId = 234 Then
                ResDetRow.resdet_Brokerage = ProgServRow.servprice_Brokerage
                ResDetRow.resdet_Discount = 0
                ResDetRow.resdet_Margin = ProgServRow.servprice_Margin * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
                ResDetRow.resdet_PriceGross = ProgServRow.servprice_PriceGross * ProgServRow.servprice_PricePercent / 100
                ResDetRow.resdet_PriceVAT = ProgServRow.servprice_PriceVAT * ProgServRow.servprice_PricePercent / 100 * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
            Else
                ResDetRow.resdet_Brokerage = ProgServRow.servprice_Brokerage
                ResDetRow.resdet_Discount = 0
                ResDetRow.resdet_Margin = ProgServRow.servprice_Margin * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
                ' With the percent bit set, the price is derived from the base rule-1 service
                ' reduced by the percent. Base gross 10000 at 15 gives 8500. A matching base
                ' detail must already exist, because BaseServiceRow is Nothing otherwise.
                If ProgServRow.servprice_PricePercentBit Then
                    ResDetRow.resdet_PriceGross = BaseServiceRow.servprice_PriceGross * (1 - (ProgServRow.servprice_PricePercent / 100))
                    ResDetRow.resdet_PriceVAT = BaseServiceRow.servprice_PriceVAT * (1 - (ProgServRow.servprice_PricePercent / 100)) * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
                Else
                    ' PriceGross stays a unit price here, while PriceVAT and margin are scaled by
                    ' amount times person.
                    ResDetRow.resdet_PriceGross = ProgServRow.servprice_PriceGross
                    ResDetRow.resdet_PriceVAT = ProgServRow.servprice_PriceVAT * ResDetRow.resdet_Amount * ResDetRow.resdet_Person
                End If
            End If

            ' Only type 4 (B2B) reservations carry brokerage. Each detail adds brokerage * person
            ' * amount to the header, so 150 with 2 persons and 3 units adds 900. B2C details are
            ' set to 0.
            If dsReservation.istReservation.Rows(0)("res_restype_UniId") = 4 Then
                ResDetRow.resdet_Brokerage = CalculateBrokerage(ResDetRow)
                dsReservation.istReservation.Rows(0).BeginEdit()
                dsReservation.istReservation.Rows(0)("res_Brokerage") += ResDetRow.resdet_Brokerage * ResDetRow.resdet_Person * ResDetRow.resdet_Amount
                dsReservation.istReservation.Rows(0).EndEdit()
            Else
                ResDetRow.resdet_Brokerage = 0
            End If

            ' Added before the contingent helpers run, because they store this row's resdet_UniId
            ' on the rows they create.
            dsReservation.istReservationDetail.Rows.Add(ResDetRow)

            ' Room contingents use the room count from the B2C detail. Transport contingents use
            ' its outbound and return contingent ids.
            SetAccomContToService(ProgServRow, ResDetRow, Row.resdet_Room)
            SetTransportContToService(ProgServRow, ResDetRow, Row.resdet_transcont_UniId, Row.resdet_transcontback_UniId)

        Next

        ' Loads the center settings. The insurance line below reads center_InvoiceWithoutInsurance
        ' from row 0 of this table.
        ExecuteReader("SELECT TOP 1 center_StornoNone, center_StornoDateFrom, center_StornoAddReq, center_StornoAdd, center_InvoiceWithoutInsurance, center_StornoFee FROM istCenter WHERE center_SysActive = 1", Nothing, dsReservation.istCenter, False, Nothing, -1)

        'Útlemondás biztosítás
        If dsB2CXML.istReservation.Rows(0)("res_CancInsPrice") > 0 Then
            ' Builds the cancellation-insurance line: one person, one unit, generated, with no
            ' service or turn link. Its price is the order's res_CancInsPrice, and it is
            ' invoiceable only when the center flag is off.
            ResDetRow = dsReservation.istReservationDetail.NewistReservationDetailRow
            ResDetRow.resdet_res_TechId = dsReservation.istReservation.Rows(0).Item("res_UniId")
            ResDetRow.resdet_progserv_UniId = 0
            ResDetRow.resdet_Margin = 0
            ResDetRow.resdet_Brokerage = 0
            ResDetRow.resdet_Discount = 0
            ResDetRow.resdet_SysActive = True
            ResDetRow.resdet_PriceVAT = 0
            ResDetRow.resdet_accom_UniId = 0
            ResDetRow.resdet_transgroup_UniId = 0
            ResDetRow.resdet_supply_UniId = 0
            ResDetRow.resdet_realizeservice_TechId = 0
            ResDetRow.resdet_client_TechId = 0
            ResDetRow.resdet_DiscountPercent = 0
            ResDetRow.resdet_DiscountPercentBit = 0
            ResDetRow.resdet_BrokeragePercent = 0
            ResDetRow.resdet_BrokeragePercentBit = 0
            ResDetRow.resdet_SupplyPrice = 0
            ResDetRow.resdet_servprice_UniId = 0
            ResDetRow.resdet_Generated = True
            ResDetRow.resdet_resturn_UniId = 0
            ResDetRow.resdet_accomroomtype_UniId = 0
            ResDetRow.resdet_supplycurr_UniId = 0
            ResDetRow.resdet_ForeignName = ""
            ResDetRow.resdet_Person = 1
            ResDetRow.resdet_Amount = 1
            ResDetRow.resdet_DateFrom = dsReservation.istReservation.Rows(0).Item("res_DateFrom")
            ResDetRow.resdet_DateTo = dsReservation.istReservation.Rows(0).Item("res_DateTo")
            ResDetRow.resdet_Insured = False
            ' Requires a loaded istCenter row; Rows(0) throws when no active center was returned.
            ResDetRow.resdet_Invoiceable = Not dsReservation.istCenter.Rows(0).Item("center_InvoiceWithoutInsurance")
            ResDetRow.resdet_PriceGross = CDec(dsB2CXML.istReservation.Rows(0).Item("res_CancInsPrice"))
            ResDetRow.resdet_PriceSum = ResDetRow.resdet_PriceGross
            ResDetRow.resdet_Name = "Útlemondási biztosítás"
            ResDetRow.resdet_unittype_UniId = 2
            ResDetRow.resdet_Generated = True
            ResDetRow.resdet_RowState = DataRowState.Added

            If ResDetRow.resdet_PriceGross > 0 Then dsReservation.istReservationDetail.Rows.Add(ResDetRow)
        End If

        ' Total price is the sum of resdet_PriceSum over every detail, including insurance, and it
        ' replaces the res_Price copied from the order. Services at 40000 and 12000 plus 1500
        ' insurance give 53500. Service PriceSum values come from the order, not from the
        ' PriceGross computed above.
        Dim Price As Decimal
        For Each tempdr As XmlSender.ReservationXML.istReservationDetailRow In dsReservation.istReservationDetail.Rows
            Price += tempdr.resdet_PriceSum
        Next
        dsReservation.istReservation.Rows(0).BeginEdit()
        dsReservation.istReservation.Rows(0).Item("res_Price") = Price
        dsReservation.istReservation.Rows(0).EndEdit()

    End Sub

    'Szálláshely-megkötés létrehozása
    Private Sub SetAccomContToService(ByVal ProgServRow As XmlSender.B2CXML.isvReservationService_B2CRow, ByVal ReservationService As XmlSender.ReservationXML.istReservationDetailRow, ByVal Rooms As Integer)

        ' Room contingents are made only for rule-1 details that have a room type.
        If ReservationService.resdet_accomroomtype_UniId > 0 And ProgServRow.servrule_UniId = 1 Then

            ' With date handling on, one contingent row is linked per existing contingent date
            ' from DateFrom (included) to DateTo (excluded). Three nights give at most three rows,
            ' and dates with no contingent record give none.
            If ProgServRow.accomroomtype_DateHandler Then

                Dim sqlp As DataTable
                Dim dr As DataRow

                sqlp = ExecuteReader("SELECT accomcont_UniId, accomcont_Date, accomcont_Deleted, accomcont_IsRequest, accomcont_IsCont, accomcont_Amount - accomcont_Booked AS accomcont_Free, accomcont_DateGuarantee, accomcont_Guarantee" & _
                                         " FROM istAccomodationCont WHERE accomcont_SysActive = 1 AND accomcont_Date >= " & Date2SqlStr(ReservationService.resdet_DateFrom) & _
                                         " AND accomcont_Date < " & Date2SqlStr(ReservationService.resdet_DateTo) & " AND accomcont_accomroomtype_UniId = " & ReservationService.resdet_accomroomtype_UniId.ToString, Nothing, Nothing, False, Nothing, -1)

                ' Each linked contingent row reserves the same number of rooms and starts with
                ' status 4.
                For Each dr In sqlp.Rows
                    Dim ctgrRC As XmlSender.ReservationXML.istReservationDetailContRow

                    ctgrRC = dsReservation.istReservationDetailCont.NewistReservationDetailContRow
                    ctgrRC.resdetcont_accomcont_UniId = dr("accomcont_UniId")
                    ctgrRC.resdetcont_HeadCount = 0
                    ctgrRC.resdetcont_resdet_UniId = ReservationService.resdet_UniId
                    ctgrRC.resdetcont_transcont_UniId = 0
                    ctgrRC.resdetcont_transstage_UniId = 0
                    ctgrRC.resdetcont_SysActive = True
                    ctgrRC.resdetcont_Requested = 0
                    ctgrRC.resdetcont_Amount = Rooms
                    ctgrRC.resdetcont_Request = 0
                    ctgrRC.resdetcont_headcont_UniId = 0
                    ctgrRC.resdetcont_Status = 4

                    dsReservation.istReservationDetailCont.Rows.Add(ctgrRC)
                Next

            Else
                ' Without date handling, a single row with accomcont id 0 holds the room count.
                Dim ctgrRC As XmlSender.ReservationXML.istReservationDetailContRow

                ctgrRC = dsReservation.istReservationDetailCont.NewistReservationDetailContRow
                ctgrRC.resdetcont_accomcont_UniId = 0
                ctgrRC.resdetcont_Amount = Rooms
                ctgrRC.resdetcont_HeadCount = 0
                ctgrRC.resdetcont_resdet_UniId = ReservationService.resdet_UniId
                ctgrRC.resdetcont_transcont_UniId = 0
                ctgrRC.resdetcont_transstage_UniId = 0
                ctgrRC.resdetcont_SysActive = True
                ctgrRC.resdetcont_Requested = 0
                ctgrRC.resdetcont_Request = 0
                ctgrRC.resdetcont_headcont_UniId = 0
                ctgrRC.resdetcont_Status = 4

                dsReservation.istReservationDetailCont.Rows.Add(ctgrRC)
            End If

        End If
        ' Adds a headcount contingent for per-person services that have a headcount id, when the
        ' rule is 1 or a main or extra bed. The head count equals the detail's persons.
        If ProgServRow.unittype_Person And ProgServRow.progserv_headcount_UniId > 0 And (ProgServRow.servrule_UniId = 1 Or ProgServRow.servrule_MainBed Or ProgServRow.servrule_ExtraBed) Then
            Dim ctgrRC As XmlSender.ReservationXML.istReservationDetailContRow

            ctgrRC = dsReservation.istReservationDetailCont.NewistReservationDetailContRow
            ctgrRC.resdetcont_accomcont_UniId = 0
            ctgrRC.resdetcont_Amount = 0
            ctgrRC.resdetcont_HeadCount = ReservationService.resdet_Person
            ctgrRC.resdetcont_resdet_UniId = ReservationService.resdet_UniId
            ctgrRC.resdetcont_transcont_UniId = 0
            ctgrRC.resdetcont_transstage_UniId = 0
            ctgrRC.resdetcont_SysActive = True
            ctgrRC.resdetcont_Requested = 0
            ctgrRC.resdetcont_Request = 0
            ctgrRC.resdetcont_Status = 4
            ' Finds the headcount contingent whose dates match the detail exactly and whose
            ' headcount id matches the service.
            ctgrRC.resdetcont_headcont_UniId = ExecuteScalar("SELECT headcont_UniId FROM istHeadCountCont WHERE headcont_DateFrom = " & Date2SqlStr(ReservationService.resdet_DateFrom) & " AND headcont_DateTo = " & Date2SqlStr(ReservationService.resdet_DateTo) & " AND headcont_headcount_UniId = " & ProgServRow.progserv_headcount_UniId.ToString, Nothing, False, -1)

            dsReservation.istReservationDetailCont.Rows.Add(ctgrRC)

        End If

    End Sub

    'Szállítási megkötés létrehozása
    Private Sub SetTransportContToService(ByVal ProgServRow As XmlSender.B2CXML.isvReservationService_B2CRow, ByVal ReservationService As XmlSender.ReservationXML.istReservationDetailRow, ByVal transcont_UniId_There As Integer, ByVal transcont_UniId_Back As Integer)

        ' Transport contingents are made only for service types 2, 5 and 6 on rule-1, main-bed or
        ' extra-bed rows.
        If (ProgServRow.progserv_servtype_UniId = 2 Or ProgServRow.progserv_servtype_UniId = 5 Or ProgServRow.progserv_servtype_UniId = 6) And _
            (ProgServRow.servrule_MainBed Or _
             ProgServRow.servrule_ExtraBed Or _
             ProgServRow.servrule_UniId = 1) Then

            Dim resDetTransStageGroup As XmlSender.ReservationXML.istReservationTransportStageGroupRow
            Dim resDetCont As XmlSender.ReservationXML.istReservationDetailContRow
            Dim tempDt As New DataTable
            Dim tempDr As DataRow
            Dim orows As XmlSender.ReservationXML.istReservationTransportStageGroupRow()

            ' Loads every stage of the lines behind the outbound and return contingents, except
            ' stage number 0. Each returned stage becomes one contingent row below.
            ExecuteReader("SELECT transstage_UniId, transcont_UniId" & _
                      " FROM istTransportStage, istTransportStation, istTransportLine, istTransportCont" & _
                      " WHERE transline_SysActive = 1" & _
                      " AND transstation_SysActive = 1 AND transstage_SysActive = 1" & _
                      " AND transcont_SysActive = 1 AND transstation_transline_UniId = transline_UniId" & _
                      " AND transstage_transstation_UniId_Departure = transstation_UniId" & _
                      " AND transcont_transline_UniId = transline_UniId AND transstage_Number <> 0" & _
                      " AND transcont_UniId IN (" & transcont_UniId_There.ToString & ", " & transcont_UniId_Back.ToString & ")", Nothing, tempDt, False, Nothing, -1)

            For Each tempDr In tempDt.Rows

                ' Each stage row books the detail's persons on that contingent and stage.
                resDetCont = dsReservation.istReservationDetailCont.NewistReservationDetailContRow
                resDetCont.resdetcont_accomcont_UniId = 0
                resDetCont.resdetcont_Amount = 0
                resDetCont.resdetcont_HeadCount = ReservationService.resdet_Person
                resDetCont.resdetcont_resdet_UniId = ReservationService.resdet_UniId
                resDetCont.resdetcont_transcont_UniId = tempDr("transcont_UniId")
                resDetCont.resdetcont_transstage_UniId = tempDr("transstage_UniId")
                resDetCont.resdetcont_SysActive = True
                resDetCont.resdetcont_Requested = 0
                resDetCont.resdetcont_Request = 0
                resDetCont.resdetcont_RowState = DataRowState.Added
                resDetCont.resdetcont_headcont_UniId = 0

                dsReservation.istReservationDetailCont.Rows.Add(resDetCont)

                ''''''''''''''''''''' Fuvarcsoport ''''''''''''''''''''''''''

                orows = dsReservation.istReservationTransportStageGroup.Select("restransstagegroup_transcont_UniId = " & tempDr("transcont_UniId").ToString & _
                                                                               " AND restransstagegroup_transstage_UniId = " & tempDr("transstage_UniId").ToString)

                ' A matching group row gets its head count increased; otherwise a new group row is
                ' started with this detail's persons.
                If Not orows Is Nothing AndAlso orows.Length = 1 Then
                    orows(0).BeginEdit()
                    orows(0).restransstagegroup_HeadCount += ReservationService.resdet_Person
                    orows(0).EndEdit()
                Else
                    resDetTransStageGroup = dsReservation.istReservationTransportStageGroup.NewistReservationTransportStageGroupRow
                    resDetTransStageGroup.restransstagegroup_res_TechId = ReservationService.resdet_res_TechId
                    resDetTransStageGroup.restransstagegroup_transcont_UniId = tempDr("transcont_UniId")
                    resDetTransStageGroup.restransstagegroup_transstage_UniId = tempDr("transstage_UniId")
                    resDetTransStageGroup.restransstagegroup_HeadCount = ReservationService.resdet_Person
                    resDetTransStageGroup.restransstagegroup_RowState = DataRowState.Added
                    dsReservation.istReservationTransportStageGroup.Rows.Add(resDetTransStageGroup)
                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Létrehozza az istReservationPassenger rekordjait az átkonvertált XmlSender.ReservationXML-ben
    ''' </summary>
    Private Sub CreateReservationPassenger()

        ' One passenger row is made per guest, in guest order. The first guest is marked main.
        ' With no guests dsCount is -1 and no passengers are added.
        Dim resPass As XmlSender.ReservationXML.istReservationPassengerRow
        Dim dsCount, i As Integer

        dsCount = dsB2CXML.istGuest.Rows.Count - 1
        For i = 0 To dsCount
            resPass = dsReservation.istReservationPassenger.NewistReservationPassengerRow
            resPass.respass_Name = dsB2CXML.istGuest.Rows(i)("istguest_Name")
            resPass.respass_Main = (i = 0)
            ' Birth date is set only when present; otherwise the column keeps its default.
            If Not IsDBNull(dsB2CXML.istGuest.Rows(i)("istguest_Birth")) Then resPass.respass_DateOfBirth = dsB2CXML.istGuest.Rows(i)("istguest_Birth")
            resPass.respass_Child = False
            resPass.respass_insdet_UniId = 0
            resPass.respass_accom_UniId = 0
            resPass.respass_mister_UniId = 0
            resPass.respass_pass_TechId = 0
            resPass.respass_res_TechId = dsReservation.istReservation.Rows(0).Item("res_UniId")
            resPass.respass_RowState = DataRowState.Added
            resPass.respass_SysActive = True
            dsReservation.istReservationPassenger.Rows.Add(resPass)
        Next

    End Sub

    ''' <summary>
    ''' Létrehozza az istReservationPassengerTurn rekordjait az átkonvertált XmlSender.ReservationXML-ben
    ''' </summary>
    Private Sub CreateReservationPassengerTurn()

        ' Creates one passenger-turn row for each passenger and turn pair; with the single turn
        ' that is one per passenger. Helper tables are then rebuilt before the refresh, because
        ' the refresh filters views over those tables.
        For Each ResPass As XmlSender.ReservationXML.istReservationPassengerRow In dsReservation.istReservationPassenger.Rows
            For Each res As XmlSender.ReservationXML.istReservationTurnRow In dsReservation.istReservationTurn.Rows
                Dim resPassTurn As XmlSender.ReservationXML.istReservationPassengerTurnRow
                resPassTurn = dsReservation.istReservationPassengerTurn.NewistReservationPassengerTurnRow
                resPassTurn.respassturn_accom_UniId = 0
                resPassTurn.respassturn_res_TechId = dsReservation.istReservation.Rows(0)("res_UniId")
                resPassTurn.respassturn_respass_UniId = ResPass.respass_UniId
                resPassTurn.respassturn_resturn_UniId = res.resturn_UniId
                resPassTurn.respassturn_roomtype_UniId = 0
                resPassTurn.respassturn_RowState = DataRowState.Added
                resPassTurn.respassturn_supply_UniId = 0
                resPassTurn.respassturn_SysActive = True
                resPassTurn.respassturn_transtype_UniId = 0
                dsReservation.istReservationPassengerTurn.Rows.Add(resPassTurn)
            Next
        Next

        FillAssistantTables()

        RefreshValuesInResPassTurnTable()

    End Sub

    ''' <summary>
    ''' Rebuilds, for each turn, the lists of accommodations, room types, supply types and transport
    ''' types that appear in the details, with no duplicates. Each list then gets a 0 "empty" entry.
    ''' Clearing first stops repeated calls from stacking duplicates.
    ''' </summary>
    Private Sub FillAssistantTables()

        dsB2CXML.istAccomodation.Rows.Clear()
        dsB2CXML.istAccomodationRoomType.Rows.Clear()
        dsB2CXML.istAccomodationSupplyType.Rows.Clear()
        dsB2CXML.istTransportType.Rows.Clear()
        Dim servprice As XmlSender.B2CXML.isvReservationService_B2CRow
        For Each turn As DataRow In dsReservation.istReservationTurn.Rows
            If turn.RowState <> DataRowState.Deleted Then

                For Each detail As DataRow In dsReservation.istReservationDetail.Rows
                    ' Price id 0 marks the insurance line, which has no service row, so it is
                    ' skipped.
                    If detail("resdet_servprice_UniId") <> 0 Then
                        servprice = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & detail("resdet_servprice_UniId").ToString)(0)
                        If servprice.servrule_UniId = 1 And _
                           detail("resdet_resturn_UniId") = turn("resturn_UniId") AndAlso _
                           detail("resdet_accom_UniId") <> 0 AndAlso _
                           dsB2CXML.istAccomodation.Select("accom_UniId = " & detail("resdet_accom_UniId").ToString & _
                                                           " AND accom_resturn_UniId = " & turn("resturn_UniId").ToString).Length = 0 Then

                            ' Values are passed by column position: accommodation id, name, turn
                            ' id.
                            dsB2CXML.istAccomodation.Rows.Add(detail("resdet_accom_UniId"), servprice.accom_Name, turn("resturn_UniId"))

                        End If
                    End If
                Next

                For Each detail As DataRow In dsReservation.istReservationDetail.Rows
                    If detail("resdet_servprice_UniId") <> 0 Then
                        servprice = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & detail("resdet_servprice_UniId").ToString)(0)
                        If servprice.servrule_UniId = 1 And _
                           detail("resdet_resturn_UniId") = turn("resturn_UniId") AndAlso _
                           detail("resdet_accomroomtype_UniId") <> 0 AndAlso _
                           dsB2CXML.istAccomodationRoomType.Select("accomroomtype_accom_UniId = " & detail("resdet_accom_UniId").ToString & _
                                                                    " AND accomroomtype_resturn_UniId = " & turn("resturn_UniId").ToString & _
                                                                    " AND accomroomtype_UniId = " & detail("resdet_accomroomtype_UniId").ToString).Length = 0 Then

                            ' Room types are kept per accommodation and turn. The same type id
                            ' under another accommodation is a separate entry.
                            dsB2CXML.istAccomodationRoomType.Rows.Add(detail("resdet_accomroomtype_UniId"), detail("resdet_accom_UniId"), servprice.roomtype_Name, turn("resturn_UniId"))

                        End If
                    End If
                Next

                For Each detail As DataRow In dsReservation.istReservationDetail.Rows
                    If detail("resdet_servprice_UniId") <> 0 Then
                        servprice = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & detail("resdet_servprice_UniId").ToString)(0)
                        If servprice.servrule_UniId = 1 And _
                           detail("resdet_resturn_UniId") = turn("resturn_UniId") AndAlso _
                           detail("resdet_supply_UniId") <> 0 AndAlso _
                           dsB2CXML.istAccomodationSupplyType.Select("accomsupplytype_accom_UniId = " & detail("resdet_accom_UniId").ToString & _
                                                                     " AND accomsupplytype_resturn_UniId = " & turn("resturn_UniId").ToString & _
                                                                     " AND accomsupplytype_UniId = " & detail("resdet_supply_UniId").ToString).Length = 0 Then

                            ' Supply types are kept per accommodation and turn, like room types.
                            dsB2CXML.istAccomodationSupplyType.Rows.Add(detail("resdet_supply_UniId"), detail("resdet_accom_UniId"), servprice.supply_Name, turn("resturn_UniId"))

                        End If
                    End If
                Next

                ' Collects the distinct transport contingent ids found on this turn's detail
                ' contingents. The array grows by one for each new id.
                Dim transconts As Integer() = Nothing
                Dim dv, dv2 As DataView
                dv = New DataView(dsReservation.istReservationDetail)
                dv2 = New DataView(dsReservation.istReservationDetailCont)
                dv.RowFilter = "resdet_resturn_UniId = " & turn("resturn_UniId").ToString
                For Each drv As DataRowView In dv
                    dv2.RowFilter = "resdetcont_transcont_UniId <> 0 AND resdetcont_resdet_UniId = " & drv("resdet_UniId").ToString
                    For Each drv2 As DataRowView In dv2
                        If transconts Is Nothing Then
                            ReDim Preserve transconts(0)
                            transconts(transconts.Length - 1) = drv2("resdetcont_transcont_UniId")
                        ElseIf Array.IndexOf(transconts, drv2("resdetcont_transcont_UniId")) = -1 Then
                            ReDim Preserve transconts(transconts.Length)
                            transconts(transconts.Length - 1) = drv2("resdetcont_transcont_UniId")
                        End If
                    Next
                Next

                Dim trantypestr As String = ""
                Dim temptrantype As Integer
                If transconts IsNot Nothing Then
                    For Each temptrantype In transconts
                        trantypestr &= temptrantype.ToString & ", "
                    Next

                    ' Removes the trailing ", ", so ids 4 and 9 give "4, 9".
                    trantypestr = trantypestr.Substring(0, trantypestr.Length - 2)

                    ' Resolves the contingents to distinct transport types through their lines,
                    ' and records each type against the current turn.
                    Dim dt As DataTable = ExecuteReader("SELECT DISTINCT transtype_UniId, transtype_Name FROM istTransportCont, istTransportLine, istTransportType WHERE transcont_transline_UniId = transline_UniId AND transline_transtype_UniId = transtype_UniId AND transcont_SysActive = 1 AND transline_SysActive = 1 AND transtype_SysActive = 1 AND transcont_UniId IN (" & trantypestr & ")", Nothing, Nothing, False, Nothing, -1)
                    Dim newdr As XmlSender.B2CXML.istTransportTypeRow
                    For Each dr2 As DataRow In dt.Rows
                        newdr = dsB2CXML.istTransportType.NewistTransportTypeRow
                        newdr.transtype_Name = dr2("transtype_Name")
                        newdr.transtype_UniId = dr2("transtype_UniId")
                        newdr.transtype_resturn_UniId = turn("resturn_UniId")
                        dsB2CXML.istTransportType.Rows.Add(newdr)
                    Next
                End If

            End If
        Next

        ' Adds the 0 "empty" entry after the loop, so it comes after the real entries.
        ' AcceptChanges marks the helper rows as unchanged.
        dsB2CXML.istAccomodation.Rows.Add(0, "--- Üres ---", 0)
        dsB2CXML.istAccomodation.AcceptChanges()
        dsB2CXML.istAccomodationRoomType.Rows.Add(0, 0, "--- Üres ---", 0)
        dsB2CXML.istAccomodationRoomType.AcceptChanges()
        dsB2CXML.istAccomodationSupplyType.Rows.Add(0, 0, "--- Üres ---", 0)
        dsB2CXML.istAccomodationSupplyType.AcceptChanges()
        dsB2CXML.istTransportType.Rows.Add(0, "--- Üres ---", 0)
        dsB2CXML.istTransportType.AcceptChanges()

    End Sub

    ''' <summary>
    ''' For each passenger-turn, checks the accommodation, room type, supply and transport values
    ''' against the helper lists. Each view count includes the 0 entry, so Count &gt; 1 means at
    ''' least one real option. A current value with no match is replaced by the only real option
    ''' when Count is 2, and reset to 0 otherwise.
    ''' </summary>
    Private Sub RefreshValuesInResPassTurnTable()

        Dim accomodations As New DataView(dsB2CXML.istAccomodation)
        Dim accomoroomtypes As New DataView(dsB2CXML.istAccomodationRoomType)
        Dim accomosupplytypes As New DataView(dsB2CXML.istAccomodationSupplyType)
        Dim transtypes As New DataView(dsB2CXML.istTransportType)
        Dim op As Boolean

        For Each row As XmlSender.ReservationXML.istReservationTurnRow In dsReservation.istReservationTurn.Rows

            ' Each view shows the 0 entry plus this turn's entries. The 0 entry was added last, so
            ' with no sort a single real entry is row 0.
            accomodations.RowFilter = "accom_UniId = 0 OR accom_resturn_UniId = " & row.resturn_UniId.ToString
            transtypes.RowFilter = "transtype_UniId = 0 OR transtype_resturn_UniId = " & row.resturn_UniId.ToString

            For Each row2 As XmlSender.ReservationXML.istReservationPassengerRow In dsReservation.istReservationPassenger.Rows
                Dim resPassTurnRow As XmlSender.ReservationXML.istReservationPassengerTurnRow

                ' Exactly one row exists per turn and passenger pair, created just before in
                ' CreateReservationPassengerTurn.
                resPassTurnRow = dsReservation.istReservationPassengerTurn.Select("respassturn_resturn_UniId = " & row.resturn_UniId.ToString & _
                                                                                  " AND respassturn_respass_UniId = " & row2.respass_UniId.ToString)(0)
                resPassTurnRow.BeginEdit()
                ' Szálláshely
                If accomodations.Count > 1 Then
                    op = dsB2CXML.istAccomodation.Select("accom_resturn_UniId = " & row.resturn_UniId.ToString & _
                                                                   " AND accom_UniId = " & resPassTurnRow.respassturn_accom_UniId.ToString).Length > 0
                    If Not op And accomodations.Count = 2 Then
                        resPassTurnRow.respassturn_accom_UniId = accomodations(0)("accom_UniId")
                    ElseIf Not op Then
                        resPassTurnRow.respassturn_accom_UniId = 0
                    End If
                Else
                    resPassTurnRow.respassturn_accom_UniId = 0
                End If

                ' Room types and supplies are narrowed by the accommodation at row 0 of the view,
                ' not by the passenger's own accommodation value.
                accomoroomtypes.RowFilter = "(accomroomtype_resturn_UniId = " & row.resturn_UniId.ToString & " OR accomroomtype_resturn_UniId = 0) AND " & _
                                            "(accomroomtype_accom_UniId = 0 OR accomroomtype_accom_UniId = " & accomodations(0)("accom_UniId").ToString & ")"
                accomosupplytypes.RowFilter = "(accomsupplytype_resturn_UniId = " & row.resturn_UniId.ToString & " OR accomsupplytype_resturn_UniId = 0) AND " & _
                                              "(accomsupplytype_accom_UniId = 0 OR accomsupplytype_accom_UniId = " & accomodations(0)("accom_UniId").ToString & ")"

                ' Szobatípus
                If accomoroomtypes.Count > 1 Then
                    op = dsB2CXML.istAccomodationRoomType.Select("accomroomtype_accom_UniId = " & resPassTurnRow.respassturn_accom_UniId.ToString & _
                                                                 " AND accomroomtype_UniId = " & resPassTurnRow.respassturn_roomtype_UniId.ToString).Length > 0
                    If Not op And accomoroomtypes.Count = 2 Then
                        resPassTurnRow.respassturn_roomtype_UniId = accomoroomtypes(0)("accomroomtype_UniId")
                    ElseIf Not op Then
                        resPassTurnRow.respassturn_roomtype_UniId = 0
                    End If
                Else
                    resPassTurnRow.respassturn_roomtype_UniId = 0
                End If

                ' Ellátás
                If accomosupplytypes.Count > 1 Then
                    op = dsB2CXML.istAccomodationSupplyType.Select("accomsupplytype_accom_UniId = " & resPassTurnRow.respassturn_accom_UniId.ToString & _
                                                                   " AND accomsupplytype_UniId = " & resPassTurnRow.respassturn_supply_UniId.ToString).Length > 0
                    If Not op And accomosupplytypes.Count = 2 Then
                        resPassTurnRow.respassturn_supply_UniId = accomosupplytypes(0)("accomsupplytype_UniId")
                    ElseIf Not op Then
                        resPassTurnRow.respassturn_supply_UniId = 0
                    End If
                Else
                    resPassTurnRow.respassturn_supply_UniId = 0
                End If

                ' Jármű típusa
                If transtypes.Count > 1 Then
                    op = dsB2CXML.istTransportType.Select("transtype_resturn_UniId = " & row.resturn_UniId.ToString & _
                                                          " AND transtype_UniId = " & resPassTurnRow.respassturn_transtype_UniId.ToString).Length > 0
                    If Not op And transtypes.Count = 2 Then
                        resPassTurnRow.respassturn_transtype_UniId = transtypes(0)("transtype_UniId")
                    ElseIf Not op Then
                        resPassTurnRow.respassturn_transtype_UniId = 0
                    End If
                Else
                    resPassTurnRow.respassturn_transtype_UniId = 0
                End If

                resPassTurnRow.EndEdit()

            Next

        Next

    End Sub

#End Region

#Region " Select master B2C service for options "

    ''' <summary>
    ''' Returns the service row of the single rule-1 detail with the same program service and turn.
    ''' It returns Nothing when there is no such detail or more than one, or when the price id does
    ''' not match exactly one service row.
    ''' </summary>
    Private Function GetBaseService(ByVal ResDetRow As XmlSender.ReservationXML.istReservationDetailRow) As XmlSender.B2CXML.isvReservationService_B2CRow
        Dim service As XmlSender.B2CXML.isvReservationService_B2CRow = Nothing
        Dim detail As XmlSender.ReservationXML.istReservationDetailRow = Nothing

        If dsReservation.istReservationDetail.Select("servrule_UniId = 1 AND resdet_progserv_UniId = " & ResDetRow.resdet_progserv_UniId.ToString & " AND resdet_resturn_UniId = " & ResDetRow.resdet_resturn_UniId.ToString).Length = 1 Then
            detail = dsReservation.istReservationDetail.Select("servrule_UniId = 1 AND resdet_progserv_UniId = " & ResDetRow.resdet_progserv_UniId.ToString & " AND resdet_resturn_UniId = " & ResDetRow.resdet_resturn_UniId.ToString)(0)

            If dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & detail.resdet_servprice_UniId.ToString).Length = 1 Then
                service = dsB2CXML.isvReservationService_B2C.Select("servprice_UniId = " & detail.resdet_servprice_UniId.ToString)(0)
            End If
        End If

        Return service
    End Function

#End Region

#Region " Load codes "

    ''' <summary>
    ''' Returns 0 for generated lines such as insurance. When a commission is found for the sales
    ''' client and brokerage zone, the result is gross times commission over 100, rounded. Otherwise
    ''' it uses the price's percent or its fixed brokerage. Gross 20000 at commission 8 gives 1600.
    ''' </summary>
    Friend Function CalculateBrokerage(ByVal resdet_dr As XmlSender.ReservationXML.istReservationDetailRow, Optional ByVal servprice_dr As DataRow = Nothing) As Decimal

        Dim rv As Object

        If resdet_dr("resdet_Generated") Then Return 0

        If servprice_dr Is Nothing Then
            ' When no price row is passed in, the brokerage settings are read from
            ' istServicePrice; Rows(0) throws if the price id is missing.
            servprice_dr = ExecuteReader("SELECT servprice_brokeragepercentbit, servprice_brokzonename_UniId, servprice_brokeragepercent, servprice_brokerage FROM istServicePrice WHERE servprice_UniId=" & resdet_dr.resdet_servprice_UniId.ToString, Nothing, Nothing, False, Nothing, -1).Rows(0)
        End If
        rv = ExecuteScalar("SELECT brokzone_Comission FROM istBrokerageZone WHERE brokzone_SysActive = 1 AND brokzone_client_TechId = " & dsReservation.istReservation.Rows(0)("res_client_TechId_Sales").ToString & " AND brokzone_brokzonename_UniId = " & servprice_dr("servprice_brokzonename_UniId").ToString, Nothing, False, -1)
        ' Nothing means no active zone commission exists for this sales client and zone, so the
        ' price's own settings are used.
        If rv Is Nothing Then
            If servprice_dr("servprice_brokeragepercentbit") Then
                ' Math.Round rounds halves to even by default, so gross 12345 at 10 percent,
                ' 1234.5, gives 1234.
                Return Math.Round(resdet_dr.resdet_PriceGross / 100 * servprice_dr("servprice_brokeragepercent"))
            Else
                Return servprice_dr("servprice_brokerage")
            End If
        Else
            Return Math.Round(resdet_dr.resdet_PriceGross / 100 * CDbl(rv))
        End If

    End Function

#End Region

End Class

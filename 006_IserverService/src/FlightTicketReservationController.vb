Public Class FlightTicketReservationController
    ''' <summary>
    ''' The connection, ticket, reservation data and model type are set once by the constructor and
    ''' reused by every later step.
    ''' </summary>
    Private sqlConn As Data.SqlClient.SqlConnection
    Private repjegy As FlightTicket.Globals.Ticket
    Private reservationdata As FlightTicket.FlightTicketReservationData
    ''' <summary>
    ''' resds and resmodel are rebuilt on each CreateReservation call, and the private Create and
    ''' Save methods read them, so those methods work only after CreateReservation has set them.
    ''' </summary>
    Private resds As ReservationInterface.ReservationDS
    Private resmodel As FlightTicket.FlightTicketReservationModel
    Private modeltype As FlightTicket.ReservationModelType

    Sub New(ByVal conn As Data.SqlClient.SqlConnection, ByVal rj As FlightTicket.Globals.Ticket, _
            ByVal rd As FlightTicket.FlightTicketReservationData, ByVal mt As FlightTicket.ReservationModelType)
        sqlConn = conn
        repjegy = rj
        reservationdata = rd
        modeltype = mt
    End Sub

    ''' <summary>
    ''' Builds one reservation in a fresh dataset, saves it, and returns the res_Number of the
    ''' model's first current row, or an empty string if the model has no current rows.
    ''' </summary>
    Public Function CreateReservation() As String

        resds = New ReservationInterface.ReservationDS()
        resmodel = New FlightTicket.FlightTicketReservationModel(sqlConn, resds, modeltype)
        resmodel.Init()

        ' The order matters. The model is initialised before any rows are added, the head, detail
        ' and passenger rows are added in turn, and the number is read only after the save has
        ' run.
        CreateReservationHead()
        CreateReservationDetail()
        CreateReservationPassenger()
        SaveReservation()
        If resmodel.TableCurrentRows.Length > 0 Then
            Return resmodel.TableCurrentRows(0).Item("res_Number")
        Else
            Return ""
        End If
    End Function

    Private Sub CreateReservationHead()
        Dim resrow As ReservationInterface.ReservationDS.istReservationRow = resds.istReservation.NewistReservationRow()

        resrow.res_ImportDate = CaltaVik.Globals.DateTime2SQL(CaltaVik.Globals.SqlGetdate)
        resrow.res_ImportFile = repjegy.filename
        resrow.res_DateFrom = reservationdata.datefrom
        resrow.res_DateTo = reservationdata.dateto
        ' This reuses the import date set above, keeping only its date part, so the deadline falls
        ' on the import day with no time.
        resrow.res_DeadlineDate = resrow.res_ImportDate.Date

        resrow.res_Break1 = repjegy.Break1
        resrow.res_Break2 = repjegy.Break2
        resrow.res_Break3 = repjegy.Break3

        resrow.res_UDID1 = repjegy.UDID1
        resrow.res_UDID2 = repjegy.UDID2
        resrow.res_UDID3 = repjegy.UDID3

        ' Every reservation built here counts exactly one adult, no children and no infants,
        ' whatever the ticket holds.
        resrow.res_Adult = 1
        resrow.res_Child = 0
        resrow.res_Infant = 0

        resrow.res_Discount = 0

        resrow._res_Currencyname = reservationdata.currency

        resrow.res_MISRC = "PR"
        resrow.res_PseudoCityCode = "RE0"

        resrow.res_Comment = reservationdata.citycode

        ' Model types other than Hotel and Car leave these fields unset.
        If modeltype = FlightTicket.ReservationModelType.Hotel Then
            resrow.res_LongComment = "STDSGL"
            resrow.res_HotelChainCode = reservationdata.hotelchaincode
            resrow.res_HotelPropId = reservationdata.hotelpropid
        ElseIf modeltype = FlightTicket.ReservationModelType.Car Then
            resrow.res_LongComment = reservationdata.carcode
        End If

        resrow._CountryCode = repjegy.A14CountryCode

        resds.istReservation.AddistReservationRow(resrow)

    End Sub

    Private Sub CreateReservationDetail()
        Dim resdetrow As ReservationInterface.ReservationDS.istReservationDetailRow = resds.istReservationDetail.NewistReservationDetailRow()

        resdetrow.resdet_Invoiceable = True
        resdetrow.resdet_Insured = True

        resdetrow.resdet_Margin = 0

        resdetrow.resdet_Name = reservationdata.servicename
        resdetrow.resdet_Person = 1
        resdetrow.resdet_Amount = reservationdata.unitamount

        ' Only one price is taken from the input, and the other is derived from it and the amount.
        ' For Hotel, a gross price of 12.5 with amount 3 gives a sum of 37.5. For Car, a sum of
        ' 100 with amount 3 gives a gross price of 33.33. Other model types leave the unit type
        ' and prices unset.
        If modeltype = FlightTicket.ReservationModelType.Hotel Then
            resdetrow.resdet_unittype_UniId = 6
            resdetrow.resdet_PriceGross = reservationdata.pricegross
            resdetrow.resdet_PriceSum = Math.Round(resdetrow.resdet_PriceGross * resdetrow.resdet_Amount, 2)
        ElseIf modeltype = FlightTicket.ReservationModelType.Car Then
            resdetrow.resdet_unittype_UniId = 7
            resdetrow.resdet_PriceSum = reservationdata.pricesum
            resdetrow.resdet_PriceGross = Math.Round(resdetrow.resdet_PriceSum / resdetrow.resdet_Amount, 2)
        End If

        resds.istReservationDetail.AddistReservationDetailRow(resdetrow)
    End Sub

    Private Sub CreateReservationPassenger()
        Dim row As ReservationInterface.ReservationDS.istReservationPassengerRow = resds.istReservationPassenger.NewistReservationPassengerRow()
        row.respass_Name = reservationdata.passengername
        resds.istReservationPassenger.AddistReservationPassengerRow(row)
    End Sub

    Private Sub SaveReservation()
        ' The model picks its action from the "command" key of this table, and it receives this
        ' controller as the caller.
        Dim ht As Hashtable = New Hashtable
        ht.Add("command", "saveres")
        resmodel.DoCommand(Me, ht)
    End Sub

End Class

' Adds a Hotel or Car choice to the reservation detail model. SetFields copies the matching
' realize-service id from the first center row onto each current detail row, and links each row to
' the first current turn row. The owning FlightTicketReservationModel sets the choice in its
' constructor.
Imports System.Data.SqlClient
Imports ReservationInterface

Public Enum ReservationModelType
    Hotel
    Car
End Enum

Public Class FlightTicketReservationDetailModel
    Inherits ResDetModel

    Public ReservationModelType As ReservationModelType

    Public Sub New(ByVal conn As SqlConnection, _
                    ByVal resds As ReservationDS, _
                    ByVal centerTable As DataTable, _
                    ByVal rtm As ResTurnModel, _
                   ByVal parent As ReservationInterfaceBaseModel)
        MyBase.New(conn, resds, centerTable, rtm, parent)
    End Sub
    Protected Overrides Sub SetFields()
        Dim dr As ReservationDS.istReservationDetailRow
        For Each dr In Me.TableCurrentRows
            ' An unset field defaults to Hotel, because Hotel is the enum's zero value.
            If ReservationModelType = FlightTicket.ReservationModelType.Hotel Then
                dr.resdet_realizeservice_TechId = centerTable.Rows(0)("center_realserv_TechId_Hotel")
            ElseIf ReservationModelType = FlightTicket.ReservationModelType.Car Then
                dr.resdet_realizeservice_TechId = centerTable.Rows(0)("center_realserv_TechId_Car")
            End If
            ' This needs at least one current turn row, or the Rows(0) index throws.
            dr.resdet_resturn_UniId = resTurnModel.TableCurrentRows(0)("resturn_UniId")
        Next

    End Sub
End Class

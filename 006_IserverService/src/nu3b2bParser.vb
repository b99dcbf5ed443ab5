' Reads a reservation XML string into a typed ReservationXML dataset when constructed. StartParse
' then rewrites that dataset's reservation row: the tour operator and sales client IDs are looked
' up in istClient by client_trag_UniId and replaced with client_TechId, and fixed user, office and
' type values are assigned. The same dataset is returned whether or not it was changed.
Imports System.IO
Imports CaltaVik
Imports CaltaVik.Enums
Public Class nu3b2bParser

#Region "Private fields"

    Private dsReservation As ReservationXML
#End Region

#Region "Public methods"

    Public Sub New(ByVal xmlstr As String)
        dsReservation = New ReservationXML
        Me.dsReservation.ReadXml(New StringReader(xmlstr))
    End Sub

    ''' <summary>
    ''' Maps the reservation's client IDs to internal ones and sets its fixed values.
    ''' </summary>
    ''' <returns>DataSet</returns>
    Public Function StartParse() As DataSet
        Dim row As ReservationXML.istReservationRow
        ' Only a dataset with exactly one reservation row is rewritten; zero or several rows come
        ' back untouched.
        If dsReservation.istReservation.Rows.Count = 1 Then
            Dim salesmanID As Integer
            Dim tourOperatorID As Integer = 0
            salesmanID = 0
            row = dsReservation.istReservation.Rows(0)
            tourOperatorID = Globals.ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId = " + row.res_client_TechId_TourOperator.ToString(), Nothing, False, -1)
            salesmanID = Globals.ExecuteScalar("SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND client_trag_UniId = " + row.res_client_TechId_Sales.ToString(), Nothing, False, -1)
            row.res_user_TechId = 25
            row.res_office_TechId = 1
            row.res_restype_UniId = 3
            ' The lookups above read the original IDs, so they must run before these lines
            ' overwrite them.
            row.res_client_TechId_TourOperator = tourOperatorID
            row.res_client_TechId_Sales = salesmanID
            row.res_NumberSales = row.res_Number
        End If
        Return dsReservation
    End Function

#End Region


End Class

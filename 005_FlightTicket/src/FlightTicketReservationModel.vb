' Builds a reservation of type 1 for either a hotel or a car service. The constructor relies on
' ResDetModel already existing after MyBase.New, so it can pass the hotel or car choice to the
' detail model that CreateModels creates. It then loads the active programs once. SetProgram later
' searches them by country code plus a HOT or CAR suffix, and falls back to the center's default
' program. Sales, user and office are filled with fixed values.
Imports System.Data.SqlClient
Imports ReservationInterface

Public Class FlightTicketReservationModel
    Inherits ResModel

    ''' <summary>
    ''' This id is used both to query the user's office and as the reservation's user.
    ''' </summary>
    Private USER_ROOT_TECHID As Integer = 1

    Private SQL_SELECT_USER_AND_OFFICE As String = _
         "SELECT user_TechId, user_office_TechId " & _
         "FROM istUser WHERE user_SysActive = 1 " & _
         "AND user_TechId = @user_TechId "

    ''' <summary>
    ''' The prog_catalog_UniId = 0 filter keeps only programs with no catalog link.
    ''' </summary>
    Private SQL_SELECT_PROGRAM As String = _
      "SELECT prog_UniId, prog_Code " & _
       "FROM istProgram " & _
       "WHERE prog_SysActive = 1 " & _
       "AND prog_Active = 1 " & _
       "AND prog_catalog_UniId = 0 "

    Private ReservationModelType As ReservationModelType
    Private programtable As New DataTable

    Protected Overrides ReadOnly Property ReservationType() As Integer
        Get
            Return 1 'utalásos szolgáltatás
        End Get
    End Property

    Public Sub New(ByVal conn As SqlConnection, ByVal resds As ReservationDS, ByVal resmodeltype As ReservationModelType)
        MyBase.New(conn, resds)

        Me.ReservationModelType = resmodeltype
        ' DirectCast throws unless ResDetModel is the FlightTicketReservationDetailModel built in
        ' CreateModels.
        DirectCast(ResDetModel, FlightTicketReservationDetailModel).ReservationModelType = resmodeltype
        FillAssistantTable(SQL_SELECT_PROGRAM, programtable)
    End Sub

    Protected Overrides Sub CreateModels(ByVal conn As SqlClient.SqlConnection, ByVal resds As ReservationDS)
        ResTurnModel = New ResTurnModel(conn, resds, Me)
        ResDetModel = New FlightTicketReservationDetailModel(conn, resds, centerTable, ResTurnModel, Me)
        ResPassModel = New ResPassModel(conn, resds, Me, True)
        'Add meghivja az isPassengerListFilled() fv-t, ami visszaadja a True-t
        ResPassTurnModel = New ResPassTurnModel(conn, resds, Me, Me.ResTurnModel, Me.ResPassModel)
    End Sub

    Protected Overrides Sub SetProgram(ByVal dr As System.Data.DataRow)

        ' A DBNull country code makes CStr throw. The code is upper-cased so that, for example,
        ' "de" with Hotel is looked up as DEHOT.
        Dim countryCode As String = CStr(dr("_CountryCode")).ToUpper()


        If Me.ReservationModelType = FlightTicket.ReservationModelType.Hotel Then
            dr("res_program_UniId") = GetProgramUniId(countryCode, "HOT", "center_program_UniId_Hotel")
        ElseIf Me.ReservationModelType = FlightTicket.ReservationModelType.Car Then
            dr("res_program_UniId") = GetProgramUniId(countryCode, "CAR", "center_program_UniId_Car")
        End If


    End Sub

    ''' <summary>
    ''' An empty country code goes straight to the center default. Otherwise the filter has no
    ''' wildcards, so LIKE works as an exact match: "HU" with "CAR" gives prog_Code LIKE 'HUCAR',
    ''' with the center default passed as the last argument.
    ''' </summary>
    Private Function GetProgramUniId(ByVal countryCode As String, ByVal postfix As String, ByVal centerdefault_Name As String) As Integer

        If countryCode = "" Then
            Return CInt(centerTable.Rows(0)(centerdefault_Name))
        Else
            ' Apostrophes are doubled so that a quote in the country code cannot end the filter's
            ' string literal.
            Return LookupInAssistantTable("prog_Code LIKE '" & countryCode.Replace("'", "''") & postfix & "'", programtable, "", "prog_UniId", centerTable.Rows(0)(centerdefault_Name))
        End If
    End Function


    Protected Overrides Sub SetSales(ByVal dr As System.Data.DataRow)
        dr("res_client_TechId_Sales") = defaultTragClientTechId
    End Sub

    Protected Overrides Sub SetReservationUserAndOffice(ByVal dr As System.Data.DataRow)

        Dim usertable As New DataTable
        ' The root id is substituted into the SQL as text. If that user is inactive or missing,
        ' the query returns no rows and Rows(0) below throws.
        FillAssistantTable(SQL_SELECT_USER_AND_OFFICE.Replace("@user_TechId", CStr(USER_ROOT_TECHID)), usertable)

        dr("res_user_TechId") = USER_ROOT_TECHID
        dr("res_office_TechId") = usertable.Rows(0)("user_office_TechId")

    End Sub
End Class

''' <summary>
''' One message of istMessage in the three languages of the program.
''' </summary>
Public Class Message

    Private _hungarian As String
    Private _german As String
    Private _english As String

    Public Sub New(ByVal Hungarian As String, ByVal German As String, ByVal English As String)
        _hungarian = Hungarian
        _german = German
        _english = English
    End Sub

    Public ReadOnly Property Hungarian() As String
        Get
            Return _hungarian
        End Get
    End Property

End Class

''' <summary>
''' Modules of the program that the licence code of the center enables (Globals.DecodeModulesCode).
''' </summary>
Public Structure ProgramModulesStruct
    Public Reservation As Boolean
    Public Finance As Boolean
    Public Travelmaking As Boolean
    Public Travelin As Boolean
    Public FlightTickets As Boolean
    Public BookKeeping As Boolean
    Public Insurance As Boolean
    Public LeadersInfo As Boolean
    Public B2B As Boolean
    Public B2C As Boolean
    Public Stock As Boolean
    Public HR As Boolean
    Public Complaint As Boolean
End Structure

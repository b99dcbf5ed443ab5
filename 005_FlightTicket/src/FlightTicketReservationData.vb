''' <summary>
''' Holds the input values for one hotel or car reservation as public fields; by default it is one
''' unit in HUF with zero prices and empty codes, while the two dates have no default.
''' </summary>
Public Class FlightTicketReservationData
    'Ezekkel az adatokkal indítják az utalásos szolgáltatásfoglalások létrehozását.

    Public datefrom As DateTime
    Public dateto As DateTime
    Public unitamount As Integer = 1
    Public servicename As String = ""
    Public passengername As String = ""
    Public currency As String = "HUF"
    Public pricegross As Decimal = 0
    Public pricesum As Decimal = 0
    Public hotelchaincode As String = ""
    Public hotelpropid As String = ""
    Public citycode As String = ""
    Public carcode As String = ""

End Class

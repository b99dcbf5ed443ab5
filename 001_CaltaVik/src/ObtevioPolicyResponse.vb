''' <summary>
''' Az Obtevio-válasz.
''' </summary>
''' <remarks></remarks>
Public Class ObtevioPolicyResponse
    ''' <summary>
    ''' Mit szoktunk küldeni.
    ''' </summary>
    ''' <remarks></remarks>
    Public SendingType As ObtevioSendingType

    ''' <summary>
    ''' Biztosítási díj (Elozetes-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public BiztDij As [Decimal]

    ''' <summary>
    ''' Kedvezmények (Elozetes-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public Kedvezmeny() As String

    ''' <summary>
    ''' Hibakód. (Elozetes-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public Hiba As String

    ''' <summary>
    ''' Szám. (Kotvenyesit-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public Kotvenyszam As String

    ''' <summary>
    ''' Pdf. (Kotvenyesit-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public KotvenyPdf() As Byte

    ''' <summary>
    ''' Pdf. (Kotvenyesit-re.)
    ''' </summary>
    ''' <remarks></remarks>
    Public FedezetPdf() As Byte
End Class

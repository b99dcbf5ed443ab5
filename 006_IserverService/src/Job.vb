' Holds one notification job: its id, message type and message text.
Imports Microsoft.VisualBasic.FileIO
Imports CaltaVik.Enums

Public Class Job
    Public id As Integer
    Public type As CaltaVik.Enums.NutraNotifyMessageType
    Public message As String
End Class

''' <summary>
''' Holds the directory, file name, extension and exported item count that describe one export
''' result.
''' </summary>
Public Class ExportFileInfo

    Public Property DirectoryName As String

    Public Property FileName As String

    Public Property Extension As String

    Public Property ExportedCount() As Integer


End Class

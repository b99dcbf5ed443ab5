''' <summary>
''' A setting that a job needs is empty; the message names the fields.
''' </summary>
Public Class EmptyDataException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

''' <summary>
''' A step gives up and the caller falls back: it logs the message and carries on.
''' </summary>
Public Class FallbackException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

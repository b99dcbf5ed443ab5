''' <summary>
''' The Base or Ugyfel service replied without "utf-8" in its Content-Type.
''' </summary>
Public Class WebserviceContenttypeException
    Inherits Exception

    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class

''' <summary>
''' The Kozos service returned no accounting period for the document's date.
''' </summary>
Public Class GetIdoszakokException
    Inherits Exception

    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class

''' <summary>
''' Ha az Obtevio-proxyszerver megy el hibára.
''' </summary>
''' <remarks></remarks>
Public Class ObtevioProxyException
    Inherits Exception

    ''' <summary>
    ''' Message is the text the proxy returned in its ObtevioProxyHiba field.
    ''' </summary>
    Public Sub New(ByVal mess As String)
        MyBase.New(mess)
    End Sub
End Class

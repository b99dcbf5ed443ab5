' Extends the SOAP client proxy and overrides its response hook, but returns each response exactly
' as the base class produced it, with no charset check.
Imports System.Net
Imports System.Web.Services.Protocols
Imports System.Web.Services

Public Class My_Kozos_WebService : Inherits Kozos_WebService.IL3sInterfaceSOAPServer_Kozosservice

    Protected Overrides Function GetWebResponse(request As System.Net.WebRequest) As System.Net.WebResponse
        Dim webResponse As HttpWebResponse = MyBase.GetWebResponse(request)

        Return webResponse
    End Function
End Class

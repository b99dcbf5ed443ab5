' Overrides the response hook of this SOAP client proxy without inspecting the Content-Type, so
' any charset passes, unlike the Base and Ugyfel wrappers.
Imports System.Net
Imports System.Web.Services.Protocols
Imports System.Web.Services

Public Class My_Szamla_WebService : Inherits Szamla_WebService.IL3sInterfaceSOAPServer_Szamlaservice

    Protected Overrides Function GetWebResponse(request As System.Net.WebRequest) As System.Net.WebResponse
        Dim webResponse As HttpWebResponse = MyBase.GetWebResponse(request)

        Return webResponse
    End Function
End Class

Imports System.Net
Imports System.Web.Services.Protocols
Imports System.Web.Services

Public Class My_Ugyfel_WebService : Inherits Ugyfel_WebService.IL3sInterfaceSOAPServer_Ugyfelservice

    ' Ennek az a lényege, hogy az utf-8 kódolással jön a válasz.
    Protected Overrides Function GetWebResponse(request As System.Net.WebRequest) As System.Net.WebResponse
        Dim webResponse As HttpWebResponse = MyBase.GetWebResponse(request)

        ' The match ignores case, and a Content-Type without "utf-8" in it
        ' makes the call fail with this exception.
        If (webResponse.ContentType.IndexOf("utf-8", System.StringComparison.OrdinalIgnoreCase) < 0) Then
            webResponse.Close()
            Throw New WebserviceContenttypeException("Ugyfel webservice charset error!")
        End If

        Return webResponse
    End Function
End Class

' Fetches current exchange rates from the MNB web service, optionally through a proxy, and returns
' the XML reply parsed into an XmlDocument.
Imports System.Xml

Public Class MNBCurrencyReader

    Public Shared Function Read() As XmlDocument
        Return Read(Nothing)
    End Function

    Public Shared Function Read(ByVal proxy As System.Net.IWebProxy) As XmlDocument
        System.Net.ServicePointManager.Expect100Continue = False
        Dim serviceInstance As New CaltaVik.MNBWebService.MNBArfolyamService()
        serviceInstance.Proxy = proxy

        Dim result As XmlDocument

        Dim exchangeRates As String
        exchangeRates = serviceInstance.GetCurrentExchangeRates()
        ' Every comma becomes a dot, so a rate written as 312,5 reads as 312.5.
        exchangeRates = exchangeRates.Replace(",", ".")
        result = New XmlDocument()
        result.LoadXml(exchangeRates)

        Return result
    End Function

End Class

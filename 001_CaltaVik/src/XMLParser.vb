' Turns the downloaded rate XML into rows of the caller's rate table, and defines the exception
' raised when no stored rate could be refreshed.
Imports System.IO
Imports System.Text
Imports System.Xml

Public Class MNBXmlParser

    Private currencyRateTable As MNBCurrExRates.MNBCurrExchangeRatesDataTable
    Private xd As New XmlDocument

    Public Sub New(ByVal _xd As XmlDocument, ByVal _currencyRateTable As MNBCurrExRates.MNBCurrExchangeRatesDataTable)
        xd = _xd
        currencyRateTable = _currencyRateTable
    End Sub

    Public Sub Parse()

        ' The document's markup is re-encoded as ASCII bytes and deserialized into
        ' MNBCurrentExchangeRates; ASCII encoding maps any non-ASCII character to '?'.
        Dim arr As Char() = xd.InnerXml.ToCharArray()
        Dim enc As System.Text.Encoding = New ASCIIEncoding
        Dim data As Byte() = enc.GetBytes(arr)
        Dim ms As New System.IO.MemoryStream(data)

        Dim xs As New System.Xml.Serialization.XmlSerializer(GetType(MNBCurrentExchangeRates))
        Dim e As MNBCurrentExchangeRates
        e = CType(xs.Deserialize(ms), MNBCurrentExchangeRates)

        ' Every Rate element becomes one row carrying the single Day date, so all rows from one
        ' parse share that date.
        For i As Integer = 0 To e.Day.Rate.Length - 1
            Dim currencyRateRow As MNBCurrExRates.MNBCurrExchangeRatesRow = currencyRateTable.NewMNBCurrExchangeRatesRow
            currencyRateRow._date = e.Day.DateAttr
            currencyRateRow.currencyName = e.Day.Rate(i).Curr
            currencyRateRow.currencyAmount = e.Day.Rate(i).Unit
            currencyRateRow.currencyRate = CType(e.Day.Rate(i).ExRate, Decimal)
            currencyRateTable.Rows.Add(currencyRateRow)
        Next

    End Sub

End Class

Public Class NoUpdatedCurrencyRateAvailableException
    Inherits Exception
    Public Sub New()
        MyBase.New("Nincs friss valutaárfolyam!")
    End Sub
End Class

' Downloads current exchange rates, parses them into the caller's rate table and stores newer
' rates in the database through a stored procedure. Import runs the steps in a fixed order: read
' the XML, parse it into currencyRateTable, fill currencyTable from the active currencies, then
' compare and save. The shared connection and the caller-supplied rate table carry state between
' these steps. Parsed rows are appended to that table, so rows left from an earlier Import on the
' same table also take part in the comparison.
Imports System.Data.SqlClient
Imports CaltaVik.MNBCurrExRates

Public Class MNBImporter

    Private Const SQL_CURRENCY_SELECT As String = "SELECT " & _
     "curr_UniId, " & _
     "curr_Name " & _
    "FROM istCurrency " & _
    "WHERE curr_SysActive=1"

    Private Const CURRENCYRATECHECKSP_INSERT As String = "istCurrencyRateCheckSP_Insert"

    Private Const SQL_CURRENCY_RATE_ACTIVE As String = "SELECT " & _
      "curr_UniID, " & _
       "curr_Name, " & _
       "currrate_Date " & _
    "FROM istCurrencyRate " & _
     " LEFT JOIN istCurrency " & _
    " ON istCurrencyRate.currrate_curr_UniId = istCurrency.curr_UniId " & _
    " WHERE currrate_SysActive = 1 "

    ''' <summary>
    ''' Used by both data adapters and by the stored procedure call; it may be either open or closed
    ''' when Import is called.
    ''' </summary>
    Private connection As SqlConnection
    Private currencyRateTable As MNBCurrExRates.MNBCurrExchangeRatesDataTable
    Private currencyTable As BaseDataSet.istCurrencyDataTable
    Private proxy As System.Net.IWebProxy

    ''' <summary>
    ''' Behaves like the three-argument constructor, with Nothing as the proxy handed to
    ''' MNBCurrencyReader.Read.
    ''' </summary>
    Public Sub New(ByVal connection As SqlConnection, ByVal currencyRateTable As MNBCurrExRates.MNBCurrExchangeRatesDataTable)
        Me.New(connection, currencyRateTable, Nothing)
    End Sub


    Public Sub New(ByVal connection As SqlConnection, ByVal currencyRateTable As MNBCurrExRates.MNBCurrExchangeRatesDataTable, ByVal proxy As System.Net.IWebProxy)
        Me.connection = connection
        Me.currencyRateTable = currencyRateTable
        Dim baseDs As BaseDataSet = New BaseDataSet
        Me.currencyTable = baseDs.istCurrency
        Me.proxy = proxy
    End Sub


    Public Sub [Import]()
        ' Olvas az MNB-től
        Dim xmlDocument As System.Xml.XmlDocument = MNBCurrencyReader.Read(proxy)
        ' a xml-t átteszi valutaárfolyam táblába, és feltölti az adatattal.
        Dim xmlParser As MNBXmlParser = New MNBXmlParser(xmlDocument, currencyRateTable)
        xmlParser.Parse()
        ' Valutanevek betöltése (BáziX valutatábla (CurrencyTable))
        LoadCurrencyTable()
        ' Valutaárfolyamok mentése HBS-be (aktualizálás/beszúrás).
        SaveCurrencyRates()
    End Sub

    Private Sub LoadCurrencyTable()
        Dim currencyDataAdapter As SqlDataAdapter = New SqlDataAdapter(SQL_CURRENCY_SELECT, connection)
        currencyDataAdapter.Fill(currencyTable)
    End Sub

    ''' <summary>
    ''' Only currencies that already have an active stored rate are considered, because the loop
    ''' walks istCurrencyRate rows. A currency that appears only in the downloaded data gets no
    ''' call.
    ''' </summary>
    Private Sub SaveCurrencyRates()

        Dim currencyRateActiveTable As DataTable = New DataTable()
        Dim currencyRateActiveAdapter As SqlDataAdapter = New SqlDataAdapter(SQL_CURRENCY_RATE_ACTIVE, connection)
        currencyRateActiveAdapter.Fill(currencyRateActiveTable)

        Dim currencyRateCheckSpCommand As SqlCommand = New SqlCommand(CURRENCYRATECHECKSP_INSERT, connection)
        With currencyRateCheckSpCommand
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@currrate_curr_UniId", SqlDbType.Int)
            .Parameters.Add("@currrate_Rate", SqlDbType.Decimal)
            .Parameters.Add("@currrate_Amount", SqlDbType.Decimal)
            .Parameters.Add("@currrate_Date_Str", SqlDbType.DateTime)
        End With

        Dim newOldView As DataView = New DataView(currencyTable)
        Dim newNewView As DataView = New DataView(currencyRateTable)

        Dim i As Integer = 0
        Dim existsUpdatedCurrencyRate As Boolean = False

        ' For each stored rate, the parsed rows with the same currency name and a strictly later
        ' date are looked up, and only the first match is sent. If the stored date equals the
        ' downloaded day, nothing matches, so running again on the same day updates no currency.
        For Each oldCurrencyRow As DataRow In currencyRateActiveTable.Rows

            newNewView.RowFilter = " currencyName = '" + CType(oldCurrencyRow.Item("curr_Name"), String) + _
                                    "' AND date>'" + CType(oldCurrencyRow.Item("currrate_Date"), String) + "'"

            If newNewView.Count > 0 Then

                currencyRateCheckSpCommand.Parameters("@currrate_curr_UniId").Value = oldCurrencyRow.Item("curr_UniId")
                currencyRateCheckSpCommand.Parameters("@currrate_Rate").Value = newNewView(0).Item("currencyRate")
                currencyRateCheckSpCommand.Parameters("@currrate_Amount").Value = newNewView(0).Item("currencyAmount")
                currencyRateCheckSpCommand.Parameters("@currrate_Date_Str").Value = newNewView(0).Item("date")

                ' Opens the connection only when it was closed and closes it again afterwards, so
                ' a connection the caller opened stays open.
                Dim currentState As ConnectionState = Me.connection.State
                If Me.connection.State = ConnectionState.Closed Then Me.connection.Open()
                Try
                    currencyRateCheckSpCommand.ExecuteNonQuery()
                Finally
                    If currentState = ConnectionState.Closed Then Me.connection.Close()
                End Try
                existsUpdatedCurrencyRate = True
            End If
            i = i + 1

        Next

        ' Raised when no stored currency had a newer downloaded rate, for example when every
        ' stored date already equals the downloaded day or the active rate table is empty.
        If Not existsUpdatedCurrencyRate Then

            Throw New NoUpdatedCurrencyRateAvailableException

        End If
    End Sub


End Class

Imports System.Data.SqlClient
Imports System.IO
Imports CaltaVik.Xml.Validator

''' <summary>
''' 001's record classes and utilities against the database that .ci/start-db starts (the SQL Server
''' stand-in over PostgreSQL, db/ loaded); each test makes its own rows.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Built once per test instance; Scalar, Insert and the class constructors below all open
    ''' connections with this string.
    ''' </summary>
    Private ReadOnly ConnectionString As String

    Public Sub New()
        Dim env = Function(name As String, fallback As String) If(Environment.GetEnvironmentVariable(name), fallback)
        ' Each part falls back to its default only when the environment variable is unset, so a CI
        ' run can point the tests at another port, database or login.
        ConnectionString = "Data Source=127.0.0.1," & env("SQLSERVER_STANDIN_PORT", "14330") & ";Initial Catalog=" & env("CALTAVIK_DB", "caltavik") &
            ";User ID=" & env("CALTAVIK_DB_USER", "caltavik") & ";Password=" & env("CALTAVIK_DB_PASSWORD", "caltavik") & ";Encrypt=False"
        ' Globals.ConnectionString is set as well, so Globals.ExecuteReader in the tests reads the
        ' same database that the helpers write to.
        Globals.ConnectionString = ConnectionString
    End Sub

    ''' <summary>
    ''' Opens and closes its own connection on each call and returns the first column of the first
    ''' row; for plain INSERT, UPDATE or DELETE statements there is no row, and callers ignore the
    ''' result.
    ''' </summary>
    Private Function Scalar(ByVal sql As String) As Object
        Using conn As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs an INSERT and gives the new row's key.</summary>
    Private Function Insert(ByVal sql As String, ByVal table As String, ByVal key As String) As Integer
        ' The key is read back as MAX over the whole table, so it is the new row's key only when
        ' the new row holds the largest key value.
        Scalar(sql)
        Return CInt(Scalar("SELECT MAX(" & key & ") FROM " & table))
    End Function

    ''' <summary>A foreign currency of the test's own, under a name no other test looks up.</summary>
    Private Function Currency() As Integer
        ' Random.Next excludes its upper bound, so names run from X100000 to X999998; the rate
        ' rows, invoices and cash registers of each test hang off this currency.
        Return Insert("INSERT INTO istCurrency (curr_Name) VALUES ('X" & New Random().Next(100000, 999999) & "')", "istCurrency", "curr_UniId")
    End Function

    <Fact>
    Public Sub CorrectionInvoiceHasTheNextNumberAndNegatedOriginalLines()
        Dim curr As Integer = Currency()
        ' One rate row with amount 1 and rate 300 makes each HUF value on the correction 300 times
        ' its currency value.
        Scalar("INSERT INTO istCurrencyRate (currrate_curr_UniId, currrate_Amount, currrate_Rate, currrate_Date) VALUES (" & curr & ", 1, 300, GETDATE())")
        Dim year As String = Date.Today.Year.ToString
        ' The original number has a fixed sequence suffix under the current year, so the
        ' correction's number can be expected as the next one in that sequence.
        Dim invId As Integer = Insert("INSERT INTO istInvoice (inv_invtype_UniId, inv_curr_UniId, inv_Number, inv_Name, inv_Price, inv_user_UniId, inv_office_UniId, inv_center_UniId) " &
                                      "VALUES (1, " & curr & ", '" & year & "/D000007', 'Kovács Anna', 1397, 1, 1, 1)", "istInvoice", "inv_UniId")
        ' Only this line goes into the corrections table; the second line inserted below never
        ' does, so the correction gets no lines for it.
        Dim lineId As Integer = Insert("INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_vat_UniId, invdet_Name, invdet_NetPrice, invdet_GrossPrice) " &
                                       "VALUES (" & invId & ", 1, 'Szállás', 1000, 1270)", "istInvoiceDetail", "invdet_UniId")
        Scalar("INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_vat_UniId, invdet_Name, invdet_NetPrice, invdet_GrossPrice) VALUES (" & invId & ", 1, 'Transzfer', 100, 127)")

        Dim invoice As New InvoiceClass(invId, New SqlConnection(ConnectionString))
        Dim corrections As DataTable = Globals.ExecuteReader("SELECT * FROM istInvoiceDetail WHERE invdet_UniId=" & lineId)
        ' Correction takes the new gross from this added column and the new net from
        ' invdet_NetPrice, which is overwritten in place on the same row.
        corrections.Columns.Add("invdet_GrossPrice_Corrected", GetType(Decimal))
        corrections.Rows(0)("invdet_NetPrice") = 800D
        corrections.Rows(0)("invdet_GrossPrice_Corrected") = 1016D
        Assert.True(invoice.Correction(corrections))

        ' The original invoice row stores the correction's key in inv_inv_UniId_Correction, and
        ' the correction row points back to the original through the same column.
        Dim newId As Integer = CInt(Scalar("SELECT inv_inv_UniId_Correction FROM istInvoice WHERE inv_UniId=" & invId))
        Dim correction As New InvoiceClass(newId, New SqlConnection(ConnectionString))
        Assert.Equal(year & "/D000008", correction.Number)
        ' -254 is the corrected gross 1016 minus the original gross 1270.
        Assert.Equal(-254D, correction.Price)
        Assert.Equal(invId, CInt(correction.MainTable.Rows(0)("inv_inv_UniId_Correction")))
        Assert.Equal("Helyesbített számla sorszáma: " & year & "/D000007", correction.MainTable.Rows(0)("inv_CommentFooter"))
        Dim lines As DataTable = Globals.ExecuteReader("SELECT invdet_Name, invdet_NetPrice, invdet_GrossPrice, invdet_GrossPriceHUF FROM istInvoiceDetail WHERE invdet_inv_UniId=" & newId & " ORDER BY invdet_UniId")
        ' Two lines for the one corrected row: first the original line negated, then the corrected
        ' line, each with a prefix and a Chr(13) before the item name.
        Assert.Equal(2, lines.Rows.Count)
        Assert.Equal("Eredeti tételek:" & Chr(13) & "Szállás", lines.Rows(0)("invdet_Name"))
        Assert.Equal(-1000D, CDec(lines.Rows(0)("invdet_NetPrice")))
        Assert.Equal(-1270D, CDec(lines.Rows(0)("invdet_GrossPrice")))
        Assert.Equal("Helyes tételek:" & Chr(13) & "Szállás", lines.Rows(1)("invdet_Name"))
        Assert.Equal(1016D, CDec(lines.Rows(1)("invdet_GrossPrice")))
        ' 304800 is 1016 × 300, using the currency's single rate row.
        Assert.Equal(304800D, CDec(lines.Rows(1)("invdet_GrossPriceHUF")))
        ' 216 is the corrected line's gross 1016 minus its net 800.
        Assert.Equal(216D, CDec(Scalar("SELECT invvat_VATPrice FROM istInvoiceVAT WHERE invvat_inv_UniId=" & newId)))
    End Sub

    <Fact>
    Public Sub ReservationPaidAndInvoiceableSums()
        Dim curr As Integer = Currency()
        ' Price 1000, brokerage 100 and discount 50; the invoiceable sums below come from these
        ' and the one invoice of 300.
        Dim resId As Integer = Insert("INSERT INTO istReservation (res_restype_UniId, res_curr_UniId, res_Price, res_Brokerage, res_Discount, res_ClientName) " &
                                      "VALUES (1, " & curr & ", 1000, 100, 50, 'Nagy Péter')", "istReservation", "res_UniId")
        ' Invoices and receipts link to the reservation through res_TechId, so it is set to the
        ' same value as the key they are given.
        Scalar("UPDATE istReservation SET res_TechId = res_UniId WHERE res_UniId=" & resId)
        Dim regIn As Integer = Insert("INSERT INTO istCashRegister (cashreg_curr_UniId, cashreg_InOut, cashreg_Name) VALUES (" & curr & ", 1, 'Be')", "istCashRegister", "cashreg_UniId")
        Dim regOut As Integer = Insert("INSERT INTO istCashRegister (cashreg_curr_UniId, cashreg_InOut, cashreg_Name) VALUES (" & curr & ", 0, 'Ki')", "istCashRegister", "cashreg_UniId")
        Dim invId As Integer = Insert("INSERT INTO istInvoice (inv_invtype_UniId, inv_res_TechId, inv_curr_UniId, inv_Number, inv_Price) VALUES (1, " & resId & ", " & curr & ", 'R-1', 300)", "istInvoice", "inv_UniId")
        ' This invoice of 999 points at the first one through inv_inv_UniId_Storno; InvoicedSum(1)
        ' still comes out as 300, so this row is not counted.
        Scalar("INSERT INTO istInvoice (inv_invtype_UniId, inv_res_TechId, inv_curr_UniId, inv_Number, inv_Price, inv_inv_UniId_Storno) VALUES (1, " & resId & ", " & curr & ", 'R-2', 999, " & invId & ")")
        ' 600 goes through the register with cashreg_InOut 1 and 100 through the one with 0, which
        ' gives the paid sum 600 − 100 = 500.
        Scalar("INSERT INTO istCashReceipt (cashrec_cashreg_UniId, cashrec_res_TechId, cashrec_inv_UniId, cashrec_curr_UniId, cashrec_PriceBase) VALUES " &
               "(" & regIn & ", " & resId & ", " & invId & ", " & curr & ", 600), (" & regOut & ", " & resId & ", " & invId & ", " & curr & ", 100)")
        ' This 5000 receipt has cashrec_Storno = 1 and leaves the paid sum at 500.
        Scalar("INSERT INTO istCashReceipt (cashrec_cashreg_UniId, cashrec_res_TechId, cashrec_curr_UniId, cashrec_PriceBase, cashrec_Storno) VALUES (" & regIn & ", " & resId & ", " & curr & ", 5000, 1)")

        Dim reservation As New ReservationClass(resId, New SqlConnection(ConnectionString))
        Assert.Equal(500D, reservation.PayedSum(True, True))
        Assert.Equal(300D, reservation.InvoicedSum(1))
        ' The two invoiceable sums differ by 300, the amount InvoicedSum(1) returns.
        Assert.Equal(650D, reservation.InvoiceableSum(1))
        Assert.Equal(950D, reservation.InvoiceableSum(4))
        Assert.False(reservation.IsOppressable)
        ' The invoice's paid sum is also 500, because both counted receipts carry invId in
        ' cashrec_inv_UniId.
        Assert.Equal(500D, New InvoiceClass(invId, New SqlConnection(ConnectionString)).PayedSum(True, True))
    End Sub

    <Fact>
    Public Sub VatIdAndMultiplierOnEitherSideOfTheChangeDate()
        ' Both VAT rows get this next free vat_UniId; they differ only in vat_TechId, which Insert
        ' returns.
        Dim key As Integer = CInt(Scalar("SELECT COALESCE(MAX(vat_UniId), 0) + 1 FROM istVAT"))
        Dim before As Integer = Insert("INSERT INTO istVAT (vat_UniId, vat_Multiply) VALUES (" & key & ", 0.25)", "istVAT", "vat_TechId")
        Dim after As Integer = Insert("INSERT INTO istVAT (vat_UniId, vat_Multiply, vat_DateFrom) VALUES (" & key & ", 0.27, '2012-01-01')", "istVAT", "vat_TechId")
        Dim vat As New VatModel(New SqlConnection(ConnectionString))

        ' Both calls pass the earlier row's TechId, yet the later row comes back from its
        ' vat_DateFrom onward, so the lookup goes through the shared vat_UniId and picks the row
        ' valid on the date.
        Assert.Equal(before, vat.GetVatTechId(before, New Date(2011, 12, 31)))
        Assert.Equal(after, vat.GetVatTechId(before, New Date(2012, 1, 1)))
        Assert.Equal(0.25D, vat.GetVatMultiply(before, New Date(2011, 12, 31)))
        Assert.Equal(0.27D, vat.GetVatMultiply(before, New Date(2012, 1, 2)))
        ' Given the shared key, GetVatUniId returns that same key.
        Assert.Equal(key, vat.GetVatUniId(key, New Date(2012, 1, 2)))
    End Sub

    <Fact>
    Public Sub PositionNumberFromItsOptions()
        ' Deleting first lets the fixed keys be inserted again on every run.
        Scalar("DELETE FROM istPositionNumberOption WHERE posnumop_UniId IN (1, 3, 6, 7, 8)")
        ' Option 8 is the only one with Value 0.
        Scalar("INSERT INTO istPositionNumberOption (posnumop_UniId, posnumop_Number, posnumop_Value) VALUES (1, 1, 1), (3, 2, 1), (6, 3, 1), (7, 4, 1), (8, 5, 0)")
        Dim pn As New PositionNumber(New SqlConnection(ConnectionString))

        ' With these options the result joins the first and fourth arguments and both dates as
        ' yyMMdd with hyphens; "KAT" and "IND" do not appear.
        Assert.Equal("T1-P7-160305-160312", pn.Generate("T1", "KAT", "IND", "P7", New Date(2016, 3, 5), New Date(2016, 3, 12), 0))
    End Sub

    ''' <summary>
    ''' A minimal builder: the overrides give the schema file, namespace and root name, and
    ''' AddChildNodes writes one DataRow under the root.
    ''' </summary>
    Private Class TravellerXml
        Inherits Xml.Builder.XmlBuilder
        Public Row As DataRow
        Protected Overrides ReadOnly Property SchemaName As String = "traveller.xsd"
        Protected Overrides ReadOnly Property SchemaNamespaceUri As String = "urn:test:traveller"
        Protected Overrides ReadOnly Property RootNodeName As String = "Traveller"
        Protected Overrides Sub AddChildNodes()
            ' The schema accepts only Name and Born children, so a passing validation shows that
            ' the "t_" column prefix is dropped from element names.
            AddRowData(Row, "t", rootNode)
        End Sub
    End Class

    <Fact>
    Public Sub BuiltXmlIsValidAndAWrongOneIsNot()
        ' Born is typed xs:date in this schema, so the built XML must write the Date column in
        ' that form to pass.
        Dim xsd As String = Path.Combine(Path.GetTempPath(), "traveller.xsd")
        File.WriteAllText(xsd, "<xs:schema xmlns:xs='http://www.w3.org/2001/XMLSchema' targetNamespace='urn:test:traveller' elementFormDefault='qualified'>" &
                               "<xs:element name='Traveller'><xs:complexType><xs:sequence><xs:element name='Name' type='xs:string'/>" &
                               "<xs:element name='Born' type='xs:date'/></xs:sequence></xs:complexType></xs:element></xs:schema>")
        Dim table As New DataTable()
        table.Columns.Add("t_Name", GetType(String))
        table.Columns.Add("t_Born", GetType(Date))
        Dim builder As New TravellerXml With {.Row = table.Rows.Add("Kiss Éva", New Date(1990, 5, 1))}
        ' A function rather than one queue, so each validation call gets a queue of its own.
        Dim schemas = Function() New Queue(Of XmlValidatorNameSpace)({New XmlValidatorNameSpace("urn:test:traveller", xsd)})

        ' An empty message list means the XML validated.
        Assert.Empty(New XmlValidator().ValidateXmlFromString(builder.Build().OuterXml, schemas()))
        ' Born holds text that is no date, which must give exactly one message with Error
        ' severity.
        Dim wrong As ArrayList = New XmlValidator().ValidateXmlFromString("<Traveller xmlns='urn:test:traveller'><Name>X</Name><Born>tegnap</Born></Traveller>", schemas())
        Assert.Single(wrong)
        Assert.Equal(Schema.XmlSeverityType.Error, CType(wrong(0), XmlValidationMessage).Severity)
    End Sub

    ''' <summary>
    ''' The table name becomes the sheet name the read-back tests open.
    ''' </summary>
    Private Shared Function Travellers() As DataTable
        Dim table As New DataTable("Utasok")
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Age", GetType(Integer))
        table.Rows.Add("Kiss Éva", 34)
        table.Rows.Add("Nagy Péter", 41)
        Return table
    End Function

    ''' <summary>
    ''' Row 0 is the header and rows 1 and 2 are the two travellers; the second age is read back as
    ''' the text "41".
    ''' </summary>
    Private Shared Sub AssertSheet(ByVal sheet As NPOI.SS.UserModel.ISheet, ByVal header0 As String)
        Assert.Equal(header0, sheet.GetRow(0).GetCell(0).ToString())
        Assert.Equal("Kiss Éva", sheet.GetRow(1).GetCell(0).ToString())
        Assert.Equal("41", sheet.GetRow(2).GetCell(1).ToString())
    End Sub

    <Fact>
    Public Sub ExcelExportThroughExcelReadsBack()
        Dim file As String = Path.Combine(Path.GetTempPath(), "records-com.xls")
        Dim ds As New DataSet()
        ds.Tables.Add(Travellers())
        ' Only the DataSet and file path matter to the check; the file is read back with NPOI.
        Call New DataSetToExcelWriterCOM().ExportToExcel(ds, file, "B", True, New Hashtable(), 0)
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(stream).GetSheet("Utasok")
            AssertSheet(sheet, "Name")
        End Using
    End Sub

    <Fact>
    Public Sub ExcelExportThroughNpoiReadsBack()
        Dim file As String = Path.Combine(Path.GetTempPath(), "records-npoi.xls")
        ' Age has no alias: its header is its own name
        Call New ExcelExporter().ExportToExcel(Travellers(), "Utasok", file, New Hashtable From {{"Name", "Név"}})
        Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(stream).GetSheet("Utasok")
            AssertSheet(sheet, "Név")
            Assert.Equal("Age", sheet.GetRow(0).GetCell(1).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ExcelExportAsXmlReadsBack()
        Dim file As String = Path.Combine(Path.GetTempPath(), "records-xml.xls")
        Dim writer As New DataTableToExcelWriter(Travellers(), file)
        ' The alias replaces only the Name header; Age keeps its column name.
        writer.ColumnAliases("Name") = "Név"
        writer.Write()
        Dim doc As New XmlDocument()
        doc.Load(file)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
        ' Every Data cell in document order, so the header row comes first and integers come back
        ' as text.
        Dim cells = doc.SelectNodes("//ss:Row/ss:Cell/ss:Data", ns).Cast(Of XmlNode)().Select(Function(n) n.InnerText).ToArray()
        Assert.Equal({"Név", "Age", "Kiss Éva", "34", "Nagy Péter", "41"}, cells)
    End Sub

    <Fact>
    Public Sub AgentJobLastRunAfterAnUpdate()
        Dim conn As New SqlConnection(ConnectionString)
        ' A random code guarantees no earlier row, so the first read gets the fixed default date.
        Dim code As String = "REC" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The time carries milliseconds, so the equality below needs the stored value to come back
        ' unchanged down to them.
        Dim lastRun As New Date(2026, 12, 14, 20, 3, 5, 120)
        Assert.Equal(New Date(1900, 1, 1), AgentJob.GetAgentJobLastRun(conn, code))

        AgentJob.UpdateAgentJobLastRun(conn, "Árfolyam import", code, lastRun)
        AgentJob.UpdateAgentJobValue(conn, "Árfolyam import", code, 42)

        Assert.Equal(lastRun, AgentJob.GetAgentJobLastRun(conn, code))
        Assert.Equal(42, AgentJob.GetAgentJobValue(conn, code))
        ' a later run keeps the value
        AgentJob.UpdateAgentJobLastRun(conn, "Árfolyam import", code, lastRun.AddDays(1))
        Assert.Equal(42, AgentJob.GetAgentJobValue(conn, code))
    End Sub

    <Fact>
    Public Sub AddressSplitsStreetNameAndType()
        ' The last word goes to AddressType, and the words before it stay together as Streetname.
        Dim address As New Address("Kossuth Lajos tér")
        Assert.Equal("Kossuth Lajos", address.Streetname)
        Assert.Equal("tér", address.AddressType)
    End Sub

End Class

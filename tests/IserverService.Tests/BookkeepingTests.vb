Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The agent's bookkeeping job: BookkeepingSender.SendBookkeeping sends the centre's invoices and
''' cash receipts to the Libra stand-in (stubs/LibraServer, started here with mono on a free port) and marks
''' what was sent in the database.
''' </summary>
Public Class BookkeepingTests
    Implements IDisposable

    ''' <summary>
    ''' Alias of the server database that the test settings select. Libra() picks the database
    ''' element with this alias from the server's state file, so the settings update and every
    ''' lookup must use the same value.
    ''' </summary>
    Private Const PLDDB As String = "PLDTEST"
    ''' <summary>
    ''' Scalar opens and closes this connection around each statement, so it is closed whenever
    ''' BookkeepingSender receives it.
    ''' </summary>
    Private ReadOnly conn As SqlConnection
    ''' <summary>
    ''' A folder for each test instance under the temp path, named by a fresh GUID. The server keeps
    ''' periods.txt and libra-state.xml here, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly data As String
    Private ReadOnly server As Process
    Private ReadOnly logger As AgentLogger

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own server process, data
    ''' folder and port, while the database is shared between tests.
    ''' </summary>
    Public Sub New()
        Dim logs As String = Path.Combine(Path.GetTempPath(), "caltavik-libra-tests", "eventlog")
        Directory.CreateDirectory(logs)
        ' With local event-log storage under the temp folder, the logger's EventLog writes go to
        ' files there rather than to a system log.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & logs)
        conn = TestDatabase.Connect()

        ' the stand-in with this year's months open and January 2020 closed
        data = Path.Combine(Path.GetTempPath(), "caltavik-libra-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(data)
        Dim year As Integer = Date.Today.Year
        ' Each month of the current year becomes one open period line: code, dotted code, first
        ' day, last day and flag 1. For month 2 of year Y it reads "Y02|Y.02|Y-02-01|Y-02-28|1",
        ' or 29 in a leap year.
        Dim periods = Enumerable.Range(1, 12).Select(Function(m) String.Format("{0}{1:00}|{0}.{1:00}|{2:yyyy-MM-dd}|{3:yyyy-MM-dd}|1",
                                                     year, m, New Date(year, m, 1), New Date(year, m, Date.DaysInMonth(year, m)))).ToList()
        ' A single closed period (flag 0). The closed-period test dates its invoice into it.
        periods.Add("202001|2020.01|2020-01-01|2020-01-31|0")
        File.WriteAllLines(Path.Combine(data, "periods.txt"), periods)
        ' Binding to port 0 lets the OS choose a free loopback port. The listener stops right away
        ' so the server can bind the same number.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim root As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binary folder to the first ancestor that holds stubs/LibraServer.
        ' If none does, root becomes Nothing and the loop throws.
        While Not Directory.Exists(Path.Combine(root.FullName, "stubs", "LibraServer"))
            root = root.Parent
        End While
        ' Takes the first LibraServer.exe found anywhere under the stub's bin folder, whatever the
        ' build configuration. First throws when none has been built.
        Dim exe As String = Directory.GetFiles(Path.Combine(root.FullName, "stubs", "LibraServer", "bin"), "LibraServer.exe", SearchOption.AllDirectories).First()
        ' The paths are quoted so that spaces survive. With UseShellExecute off, mono starts
        ' directly as a child process that Dispose can kill.
        server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ --port " & port & " --data """ & data & """") With {.UseShellExecute = False})
        ' Polls the port up to 100 times, 100 ms apart (about ten seconds), until a connection
        ' succeeds. If it never does, the loop just ends and the tests fail later at the first
        ' send.
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next

        ' the centre's Libra settings point at the stand-in; what earlier runs left unsent is out of the way
        Exec("UPDATE istCenterSettings SET center_LibraServerNameTest = @server, center_LibraServerNameLive = '', " &
             "center_LibraUsername = 'libra', center_LibraPassword = 'secret', center_LibraStartSessionDB = 'L3S', " &
             "center_LibraPldDBTest = @pld, center_LibraPldDBLive = 'PLDLIVE', center_LibraTest = 1, center_LibraClientCodeKP = '0'",
             "@server", "127.0.0.1:" & port, "@pld", PLDDB)
        ' Every invoice and receipt that is still undelivered is marked delivered. That leaves
        ' only the current test's documents for SendBookkeeping, so counts like "Invoice: 2,
        ' CashReceipt: 1" hold even when earlier runs left rows behind.
        Exec("UPDATE istInvoice SET inv_Delivered = 1 WHERE inv_Delivered = 0")
        Exec("UPDATE istCashReceipt SET cashrec_Delivered = 1 WHERE cashrec_Delivered = 0")
        logger = New AgentLogger(False, conn, New EventLog("Application", ".", "IserverService.Tests"), Nothing)
    End Sub

    ''' <summary>
    ''' The server is killed only if it is still running. Dispose waits for it to exit before
    ''' deleting the data folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
        conn.Dispose()
        Directory.Delete(data, True)
    End Sub

    <Fact>
    Public Sub InvoicesAndCashReceiptArriveWithLinesAndClientAndAreMarkedDelivered()
        ' the agent runs the job when the active centre's travel agency has Libra sending switched on
        Exec("UPDATE istCenter SET center_trag_UniId = @id WHERE center_SysActive = 1", "@id",
             Scalar("INSERT INTO istTravelAgency (trag_Name, trag_IsLibraSending) VALUES ('Libra test', 1) RETURNING trag_UniId"))
        ' Confirms that the global check now sees the agency's flag, so a failure here points at
        ' the setup rather than at the sender.
        Assert.True(CaltaVik.Globals.IsLibraBookkeepingEnabledByTravelAgency())
        Dim client As Integer = NewClient("Utazó Kft", "12345678-2-42")
        ' Two lines: 1000 net with 1270 gross (27% VAT), and 500 net with 500 gross. The invoice
        ' total is 1270 + 500 = 1770.
        Dim inv1 As Integer = NewInvoice(client, Date.Today, 0, {1000D, 1270D}, {500D, 500D})
        Dim inv2 As Integer = NewInvoice(client, Date.Today, 0, {2000D, 2540D})
        ' 4310 equals the two invoices' gross totals, 1770 + 2540, and is expected back as the
        ' receipt item's "Alap".
        Dim cash As Integer = NewCashReceipt(client, 4310D)
        ' The highest event id before the run; COALESCE gives 0 on an empty log. The final
        ' assertion counts only events written after it.
        Dim lastLog As Integer = CInt(Scalar("SELECT COALESCE(MAX(eventlog_UniId), 0) FROM istEventLog"))

        ' SendBookkeeping must report success. Its effects are then read back from the database
        ' and from the server's state file.
        Assert.True(New BookkeepingSender(conn).SendBookkeeping(logger))

        ' The code the sender stored on the client. Both invoices and the receipt must carry it as
        ' Ugyf_ID.
        Dim code As String = Scalar("SELECT client_LibraCode FROM istClient WHERE client_TechId = @id", "@id", client)
        Dim first As XElement = Sent(inv1)
        Assert.Equal(code, first.Attribute("Ugyf_ID").Value)
        Assert.Equal(2, first.Elements("item").Count())
        ' Item "Alap" values are the net amounts with two decimals, in line order.
        Assert.Equal({"1000.00", "500.00"}, first.Elements("item").Select(Function(i) i.Attribute("Alap").Value).ToArray())
        Assert.Equal(3, first.Elements("ledger").Count())   ' the 27% line has a VAT ledger line as well
        ' The first invoice's single debit (Gytip "D") ledger line must carry ESzla 467.
        Assert.Equal("467", first.Elements("ledger").Single(Function(l) l.Attribute("Gytip").Value = "D").Attribute("ESzla").Value)
        Assert.Equal(1, Sent(inv2).Elements("item").Count())
        Dim receipt As XElement = Sent(cash, "cashrec")
        Assert.Equal("PT", receipt.Attribute("Iktip_Kod").Value)
        Assert.Equal(code, receipt.Attribute("Ugyf_ID").Value)
        Assert.Equal("4310.00", receipt.Element("item").Attribute("Alap").Value)
        ' Exactly one event of type 141 follows the run, and its first parameter sums up what was
        ' sent: two invoices and one receipt.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_UniId > @last AND eventlog_eventtype_UniId = 141 AND eventlog_Param1 = 'Invoice: 2, CashReceipt: 1'", "@last", lastLog)))
    End Sub

    <Fact>
    Public Sub ClientNewToLibraIsCreatedOnceAndItsCodeKept()
        Dim client As Integer = NewClient("Első Ügyfél Bt", "22222222-1-11")
        NewInvoice(client, Date.Today, 0, {100D, 127D})
        ' The first send creates the client on the server and stores the returned code in
        ' client_LibraCode. A non-empty code shows that happened.
        Call New BookkeepingSender(conn).SendBookkeeping(logger)
        Dim code As String = Scalar("SELECT client_LibraCode FROM istClient WHERE client_TechId = @id", "@id", client)
        Assert.NotEqual("", code)

        ' the kept code is used again, and another row with the same tax number finds the Libra client by it
        Dim inv2 As Integer = NewInvoice(client, Date.Today, 0, {200D, 254D})
        ' A second client row with the same tax number and no stored code yet.
        Dim sameTaxNumber As Integer = NewClient("Első Ügyfél Bt (2)", "22222222-1-11")
        Dim inv3 As Integer = NewInvoice(sameTaxNumber, Date.Today, 0, {300D, 381D})
        ' The second run must send inv2 with the kept code and match sameTaxNumber to the existing
        ' server client by tax number instead of creating another.
        Call New BookkeepingSender(conn).SendBookkeeping(logger)

        ' Exactly one server client with that tax number remains after both runs.
        Assert.Single(Libra().Elements("client").Where(Function(c) CStr(c.Attribute("Adoszam")) = "22222222-1-11"))
        Assert.Equal(code, Sent(inv2).Attribute("Ugyf_ID").Value)
        Assert.Equal(code, Sent(inv3).Attribute("Ugyf_ID").Value)
        ' The matched code is also written back to the second client row.
        Assert.Equal(code, Scalar("SELECT client_LibraCode FROM istClient WHERE client_TechId = @id", "@id", sameTaxNumber))
    End Sub

    <Fact>
    Public Sub CancelledInvoiceIsSentAsCancellation()
        Dim client As Integer = NewClient("Sztornó Zrt", "")
        Dim original As Integer = NewInvoice(client, Date.Today, 0, {1000D, 1270D})
        Call New BookkeepingSender(conn).SendBookkeeping(logger)
        ' The cancelling invoice points at the original through inv_inv_UniId_Storno and repeats
        ' its line negated. The original is sent first, by the run in between.
        Dim storno As Integer = NewInvoice(client, Date.Today, original, {-1000D, -1270D})
        Call New BookkeepingSender(conn).SendBookkeeping(logger)

        Dim cancellation As XElement = Sent(storno)
        ' The two documents link both ways: the storno's StornoOf is the original's ID, and the
        ' original's Storno_ID is the storno's ID.
        Assert.Equal("storno", cancellation.Attribute("kind").Value)
        Assert.Equal(Sent(original).Attribute("ID").Value, cancellation.Attribute("StornoOf").Value)
        Assert.Equal(cancellation.Attribute("ID").Value, Sent(original).Attribute("Storno_ID").Value)
    End Sub

    <Fact>
    Public Sub DocumentInClosedPeriodIsNotMarkedDeliveredAndTheFailureLogged()
        Dim client As Integer = NewClient("Zárt Időszak Kft", "")
        ' Dated into the closed period written by the constructor. The second invoice falls in an
        ' open month of the current year.
        Dim closed As Integer = NewInvoice(client, New Date(2020, 1, 15), 0, {100D, 127D})
        Dim open As Integer = NewInvoice(client, Date.Today, 0, {100D, 127D})
        Dim number As String = Scalar("SELECT inv_Number FROM istInvoice WHERE inv_UniId = @id", "@id", closed)
        Dim lastLog As Integer = CInt(Scalar("SELECT COALESCE(MAX(eventlog_UniId), 0) FROM istEventLog"))

        ' The failing invoice does not stop the run: the open one is still sent, as Sent(open)
        ' asserts at the end.
        Call New BookkeepingSender(conn).SendBookkeeping(logger)

        ' The closed-period invoice stays undelivered, and no server document carries its number.
        Assert.False(CBool(Scalar("SELECT inv_Delivered FROM istInvoice WHERE inv_UniId = @id", "@id", closed)))
        Assert.Empty(Libra().Elements("document").Where(Function(d) CStr(d.Attribute("Bizszam")) = number))
        ' The failure is logged under event type 141, with the invoice number as second parameter
        ' and a message naming period 202001 as closed.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_UniId > @last AND eventlog_eventtype_UniId = 141 AND eventlog_Param2 = @number AND eventlog_Param1 LIKE '%period 202001%closed%'", "@last", lastLog, "@number", number)))
        Sent(open)
    End Sub

    ' the stand-in's database of the test settings
    Private Function Libra() As XElement
        ' Single throws unless exactly one database element has the alias, so a missing or
        ' duplicated database fails the test here.
        Return XDocument.Load(Path.Combine(data, "libra-state.xml")).Root.Elements("database").Single(Function(d) d.Attribute("alias").Value = PLDDB)
    End Function

    ' a document that is marked delivered, as the stand-in holds it under the ID kept in the database
    Private Function Sent(ByVal uniid As Integer, Optional ByVal prefix As String = "inv") As XElement
        ' Any prefix other than "inv" reads istCashReceipt, whose columns must then start with
        ' that prefix, as "cashrec" does.
        Dim table As String = If(prefix = "inv", "istInvoice", "istCashReceipt")
        ' The document must be marked delivered before its server copy is looked up.
        Assert.True(CBool(Scalar("SELECT " & prefix & "_Delivered FROM " & table & " WHERE " & prefix & "_UniId = @id", "@id", uniid)))
        Dim id As String = Scalar("SELECT " & prefix & "_DeliveredID FROM " & table & " WHERE " & prefix & "_UniId = @id", "@id", uniid)
        ' The stored DeliveredID must match the ID of exactly one server document.
        Return Libra().Elements("document").Single(Function(d) d.Attribute("ID").Value = id)
    End Function

    Private Function NewClient(ByVal name As String, ByVal taxnumber As String) As Integer
        ' The code is "C" plus eight hex digits of a new GUID, so repeated runs don't collide.
        ' SELECT @@IDENTITY in the same batch returns the new row's id.
        Return CInt(Scalar("INSERT INTO istClient (client_Name, client_Code, client_TaxNumber, client_PostCode, client_City, client_Address) " &
                           "VALUES (@name, @code, @tax, '1051', 'Budapest', 'Fő utca 1.'); SELECT @@IDENTITY",
                           "@name", name, "@code", "C" & Guid.NewGuid().ToString("N").Substring(0, 8), "@tax", taxnumber))
    End Function

    ' an invoice of the client; each line is {net, gross} in HUF
    Private Function NewInvoice(ByVal client As Integer, ByVal day As Date, ByVal stornoOf As Integer, ByVal ParamArray lines As Decimal()()) As Integer
        ' INSERT ... SELECT copies the client's name, tax number and address onto the invoice. The
        ' tests pass stornoOf 0 for an ordinary invoice. Both price fields get the gross sum:
        ' {1000,1270},{500,500} gives 1770.
        Dim inv As Integer = CInt(Scalar("INSERT INTO istInvoice (inv_client_UniId, inv_inv_UniId_Storno, inv_Number, inv_Name, inv_MakeOutDate, inv_FulFilmentDate, " &
                                         "inv_Price, inv_PriceHUF, inv_paymode_UniId, inv_ClientTaxNumber, inv_ClientPostCode, inv_ClientCity, inv_ClientAddress) " &
                                         "SELECT client_TechId, @storno, @number, client_Name, @day, @day, @sum, @sum, 2, client_TaxNumber, client_PostCode, client_City, client_Address " &
                                         "FROM istClient WHERE client_TechId = @client; SELECT @@IDENTITY",
                                         "@client", client, "@storno", stornoOf, "@number", "LT" & Guid.NewGuid().ToString("N").Substring(0, 10),
                                         "@day", day, "@sum", lines.Sum(Function(l) l(1))))
        ' One detail row per line, with net and gross each stored in both the plain and the HUF
        ' columns.
        For Each line As Decimal() In lines
            Exec("INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_Name, invdet_NetPrice, invdet_NetPriceHUF, invdet_GrossPrice, invdet_GrossPriceHUF) " &
                 "VALUES (@inv, 'Utazás', @net, @net, @gross, @gross)", "@inv", inv, "@net", line(0), "@gross", line(1))
        Next
        Return inv
    End Function

    Private Function NewCashReceipt(ByVal client As Integer, ByVal sum As Decimal) As Integer
        ' Dated today, so it falls in an open period.
        Return CInt(Scalar("INSERT INTO istCashReceipt (cashrec_client_UniId, cashrec_Number, cashrec_Name, cashrec_PriceSum, cashrec_Date) " &
                           "VALUES (@client, @number, 'Befizető', @sum, @day); SELECT @@IDENTITY",
                           "@client", client, "@number", "PT" & Guid.NewGuid().ToString("N").Substring(0, 10), "@sum", sum, "@day", Date.Today))
    End Function

    Private Function Scalar(ByVal sql As String, ByVal ParamArray args As Object()) As Object
        ' The connection is open only for this command and is closed in Finally even when the
        ' statement throws, so conn stays closed between calls.
        Using cmd As SqlCommand = Command(sql, args)
            conn.Open()
            Try
                Return cmd.ExecuteScalar()
            Finally
                conn.Close()
            End Try
        End Using
    End Function

    Private Sub Exec(ByVal sql As String, ByVal ParamArray args As Object())
        ' Runs the statement through Scalar and discards the value it returns.
        Scalar(sql, args)
    End Sub

    Private Function Command(ByVal sql As String, ByVal args As Object()) As SqlCommand
        Dim cmd As New SqlCommand(sql, conn)
        ' args alternate name and value: {"@id", 5} adds @id = 5. An odd count throws on the
        ' missing value.
        For i As Integer = 0 To args.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
        Next
        Return cmd
    End Function

End Class

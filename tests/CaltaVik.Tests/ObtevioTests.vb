Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports CaltaVik.Enums.Insurance
Imports InsuranceSending

''' <summary>
''' Insurance to Obtevio: 001's ObtevioPolicySender against the insurer's stand-in (stubs/Obtevio over https,
''' with the certificate of .ci/obtevio-certificate), which each test runs with its own data folder, and 002's
''' InsuranceSender against the SMTP and SFTP servers of .ci/start-mail-servers.
''' </summary>
Public Class ObtevioTests

    ''' <summary>
    ''' Unset and empty variables both fall back to the default.
    ''' </summary>
    Private Shared Function Env(ByVal name As String, ByVal fallback As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    ''' <summary>
    ''' Root of the local servers' files: the insurer's certificate, the SFTP root and host key, and
    ''' the SMTP maildir.
    ''' </summary>
    Private Shared ReadOnly ServersDir As String = Env("CALTAVIK_SERVERS_DIR", "/tmp/caltavik-servers")

    ''' <summary>
    ''' The centre's Obtevio settings (broker code 1234, partner P001, test mode) and the insurer's stand-in
    ''' with the same partner and product 801 (the delivery code of istInsuranceProduct 1): 150 a person and
    ''' day in Europe, 400 outside, and 2.5% of the insured sum; coupon NYAR10 gives 10% off. The proxy's
    ''' URL setting points at it; the returned folder is the stand-in's data.
    ''' </summary>
    Public Shared Function StartInsurer(ByVal conn As SqlConnection) As String
        ' No WHERE clause, so every centre row gets these settings.
        Execute(conn, "UPDATE istCenter SET center_ObtevioID = '1234', center_ObtevioWSUsername = 'iroda', " & _
                "center_ObtevioWSPassword = 'titok', center_ObtevioWSIsTest = 1, center_ObtevioWSClientCode = 'P001'")
        Dim data As String = Path.Combine(Path.GetTempPath(), "obtevio-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(data)
        ' Line formats: partner;user;password;broker code, then product;name;Europe rate;outside
        ' rate;percent of price, then coupon;percent off.
        File.WriteAllText(Path.Combine(data, "partners.txt"), "P001;iroda;titok;1234" & vbLf)
        File.WriteAllText(Path.Combine(data, "products.txt"), "801;Utlemondasi biztositas;150;400;2.5" & vbLf)
        File.WriteAllText(Path.Combine(data, "coupons.txt"), "NYAR10;10" & vbLf)

        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Obtevio.exe")
        Dim pfx As String = Path.Combine(ServersDir, "obtevio", "obtevio.pfx")
        ' ExecuteAssembly blocks until the server's Main returns, so it runs in its own AppDomain
        ' on a background thread. The thread does not keep the test process alive. The arguments
        ' are port, data folder, certificate file and the certificate's password.
        Dim server As New Thread(Sub() AppDomain.CreateDomain("Obtevio").ExecuteAssembly(exe, New String() {port.ToString(), data, pfx, "caltavik"}))
        server.IsBackground = True
        server.Start()
        ' The service URL setting is changed in memory on the application's settings object, found
        ' by reflection, so the web service proxy calls the local port.
        Dim settings As System.Configuration.ApplicationSettingsBase = CType(GetType(ObtevioPolicySender).Assembly.GetType("CaltaVik.My.MySettings") _
            .GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
        settings("CaltaVik_NuObtevioService_NuObtevioService") = "http://127.0.0.1:" & port & "/NuObtevioService.asmx"
        ' Waits up to 100 tries of 100 ms, about 10 s, for the server to accept connections. On
        ' timeout it still returns the folder, and the calls that follow fail instead.
        For i As Integer = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", port)
                    Return data
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Return data
    End Function

    ''' <summary>A policy holder in Budapest, 10 days from 2027-07-01, trip price 240 000, product 1.</summary>
    Private Shared Function Insurance(ByVal countryId As Integer) As DataRow
        Dim t As New DataTable()
        For Each c As String In New String() {"ins_ClientName", "ins_ClientMotherName", "ins_ClientTAXNumber", "ins_ClientCity", _
                                              "ins_ClientPostCode", "ins_ClientAddress", "ins_ClientEmail", "ins_CouponCode"}
            t.Columns.Add(c, GetType(String))
        Next
        t.Columns.Add("ins_ClientDateOfBirth", GetType(Date))
        t.Columns.Add("ins_DateFrom", GetType(Date))
        t.Columns.Add("ins_DateTo", GetType(Date))
        t.Columns.Add("ins_BookingDate", GetType(Date))
        t.Columns.Add("ins_clientcountry_UniId", GetType(Integer))
        t.Columns.Add("ins_insprod_UniId", GetType(Integer))
        t.Columns.Add("ins_subprod_UniId", GetType(Integer))
        t.Columns.Add("ins_PriceBase", GetType(Decimal))
        ' Rows.Add returns the new row. Values go in column order: the eight strings, four dates,
        ' country, product 1, subproduct 0, price.
        Return t.Rows.Add("Kovács Anna", "Nagy Éva", "", "Budapest", "1051", "Fő utca 1.", "anna@example.com", "", _
                          New Date(1980, 5, 6), New Date(2027, 7, 1), New Date(2027, 7, 10), New Date(2027, 3, 1), countryId, 1, 0, 240000D)
    End Function

    ''' <summary>The insured persons of a trip.</summary>
    Private Shared Function Insured(ByVal countryId As Integer, ParamArray names() As String) As DataTable
        Dim t As New DataTable()
        For Each c As String In New String() {"insdet_Name", "insdet_MotherName", "insdet_Nationality", "insdet_PassportType", _
                                              "insdet_PassportNumber", "insdet_City", "insdet_Address", "insdet_PostCode", _
                                              "insdet_CarPlate", "insdet_TrafficPutDate"}
            t.Columns.Add(c, GetType(String))
        Next
        t.Columns.Add("insdet_DateOfBirth", GetType(Date))
        t.Columns.Add("insdet_country_UniId", GetType(Integer))
        t.Columns.Add("insdet_Car", GetType(Boolean))
        ' One row per name with identical other data. No names gives an empty table.
        For Each name As String In names
            t.Rows.Add(name, "", "magyar", "1", "AB123456", "Budapest", "Fő utca 1.", "1051", "", "", New Date(1980, 5, 6), countryId, False)
        Next
        Return t
    End Function

    ''' <summary>The additions of the policy; the given ones are selected.</summary>
    Private Shared Function Additions(ParamArray selected() As ObtevioAddition) As DataTable
        Dim t As New DataTable()
        t.Columns.Add("insadd_UniId", GetType(Integer))
        t.Columns.Add("selected", GetType(Boolean))
        For Each a As ObtevioAddition In [Enum].GetValues(GetType(ObtevioAddition))
            ' One row per addition value, selected only when passed in. No arguments leaves every
            ' addition unselected.
            t.Rows.Add(CInt(a), Array.IndexOf(selected, a) >= 0)
        Next
        Return t
    End Function

    Private Shared Function Country(ByVal conn As SqlConnection) As Integer
        ' Adds a new country on every call and returns its identity, so each test has a country id
        ' of its own.
        Return CInt(Execute(conn, "INSERT INTO istCountry (country_Code, country_Name, country_NameHun) VALUES ('HU', 'Hungary', 'Magyarország'); SELECT @@IDENTITY"))
    End Function

    <Fact>
    Public Sub AQuoteReturnsThePremiumOfTheInsurersTableForTheTrip()
        Dim conn As SqlConnection = TestDatabase.Connect()
        StartInsurer(conn)
        Dim countryId As Integer = Country(conn)
        Dim row As DataRow = Insurance(countryId)
        row("ins_CouponCode") = "NYAR10"

        Dim sender As New ObtevioPolicySender(conn)
        ' The connection test runs first, so a wrong address or partner fails here instead of
        ' inside the quote.
        Assert.True(sender.TestWS())
        Dim quote As ObtevioPolicyResponse = sender.SendPolicy(ObtevioSendingType.Elozetes, row, Insured(countryId, "Kovács Anna", "Kovács Péter"), _
                                                               Additions(ObtevioAddition.Europankivul))

        ' outside Europe: 2 persons x 10 days x 400 + 2.5% of 240 000, less the coupon's 10%
        Assert.Equal("", quote.Hiba)
        ' 2 × 10 × 400 = 8000, plus 6000 (2.5% of 240 000) gives 14 000. The 10% coupon takes off
        ' 1400, leaving 12 600.
        Assert.Equal(12600D, quote.BiztDij)
        Assert.Equal(New String() {"Kupon NYAR10: -10%"}, quote.Kedvezmeny)
        ' A quote (Elozetes) carries no policy number.
        Assert.Null(quote.Kotvenyszam)
    End Sub

    <Fact>
    Public Sub IssuingAPolicyReturnsItsNumberAndThePdfs()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim data As String = StartInsurer(conn)
        Dim countryId As Integer = Country(conn)

        Dim policy As ObtevioPolicyResponse = New ObtevioPolicySender(conn).SendPolicy(ObtevioSendingType.Kotvenyesit, Insurance(countryId), _
                                                                                       Insured(countryId, "Kovács Anna"), Additions())

        ' The data folder is new, so this is the insurer's first policy, number 000001.
        Assert.Equal("TESZT-OBT2027-000001", policy.Kotvenyszam)
        Assert.StartsWith("%PDF-", Encoding.ASCII.GetString(policy.KotvenyPdf))
        ' the cover names the insured person split into surname and given name by the database's functions
        Dim cover As String = Encoding.ASCII.GetString(policy.FedezetPdf)
        Assert.StartsWith("%PDF-", cover)
        Assert.Contains("(Biztositott: Kovacs Anna 1980.05.06.)", cover)
        ' in Europe: 1 person x 10 days x 150 + 2.5% of 240 000
        Assert.Equal("TESZT-OBT2027-000001;P001;801;Kovács Anna;2027.07.01.;2027.07.10.;1;7500", File.ReadAllText(Path.Combine(data, "policies.txt")).Trim())
    End Sub

    <Fact>
    Public Sub ARequestTheInsurerRefusesIsAFailure()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim data As String = StartInsurer(conn)
        Dim countryId As Integer = Country(conn)
        Dim row As DataRow = Insurance(countryId)
        ' An end date before the start, which the insurer rejects.
        row("ins_DateTo") = New Date(2027, 6, 30)
        Dim sender As New ObtevioPolicySender(conn)

        Dim quote As ObtevioPolicyResponse = sender.SendPolicy(ObtevioSendingType.Elozetes, row, Insured(countryId, "Kovács Anna"), Additions())
        Assert.Equal("A kockázatviselés vége megelőzi a kezdetét", quote.Hiba)
        ' A refused quote reports its reason in Hiba and a premium of 0.
        Assert.Equal(0D, quote.BiztDij)

        ' a country not in istCountry leaves the address without its country
        Dim policy As ObtevioPolicyResponse = sender.SendPolicy(ObtevioSendingType.Kotvenyesit, Insurance(-1), Insured(countryId, "Kovács Anna"), Additions())
        ' On a refused policy the error text comes back in the policy-number field with a HIBA
        ' prefix, there is no PDF, and no policy was recorded.
        Assert.Equal("HIBA: Szerződő: CimOrszag hiányzik", policy.Kotvenyszam)
        Assert.Null(policy.KotvenyPdf)
        Assert.False(File.Exists(Path.Combine(data, "policies.txt")))
    End Sub

    <Fact>
    Public Sub TheConnectionTestFailsForAPartnerTheInsurerDoesNotKnowAndIsLogged()
        Dim conn As SqlConnection = TestDatabase.Connect()
        StartInsurer(conn)
        ' Counts this error's log rows before and after, so earlier runs' rows do not matter.
        Dim logged As String = "SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 142 AND eventlog_Form = 'ObtevioSender' " & _
                               "AND eventlog_Param1 LIKE '%Ismeretlen partnerkód: P999%'"
        Dim before As Integer = CInt(Execute(conn, logged))
        Execute(conn, "UPDATE istCenter SET center_ObtevioWSClientCode = 'P999'")
        Dim sender As ObtevioPolicySender
        ' The unknown code is set only while the sender is built. Finally restores P001 for later
        ' tests even if the constructor throws. TestWS still fails afterwards, so the test relies
        ' on the sender keeping the code it read when built.
        Try
            sender = New ObtevioPolicySender(conn)
        Finally
            Execute(conn, "UPDATE istCenter SET center_ObtevioWSClientCode = 'P001'")
        End Try

        Assert.False(sender.TestWS())
        ' Exactly one new log row for the failed test.
        Assert.Equal(before + 1, CInt(Execute(conn, logged)))
    End Sub

    ''' <summary>An insurer's sender that exports one file (as 006's file senders do) to the given folder.</summary>
    Private Class FileSender
        Inherits InsuranceSender

        Public Sub New(ByVal conn As SqlConnection)
            ' The inherited fields set here (company, sender, recipient, subject) are what
            ' SendMail uses.
            Initialize(conn, Company.OBTEVIO)
            emailFrom = "iroda@example.com"
            emailTo = "biztosito@example.com"
            emailSubject = "Biztositasok"
        End Sub

        Public Overrides Function ExportFile(ByVal dir As String) As String
            ' fileName is the inherited field SendFtp and SendMail send. The unique name keeps
            ' runs apart on the shared servers.
            fileName = Path.Combine(dir, "biztositas-" & Guid.NewGuid().ToString("N") & ".csv")
            File.WriteAllText(fileName, "kotveny;utas" & vbLf & "OBT2027-000123;Kovács Anna" & vbLf)
            Return fileName
        End Function
    End Class

    <Fact>
    Public Sub SendFtpPutsTheExportedFileOnTheSftpServer()
        Dim conn As SqlConnection = TestDatabase.Connect()
        ' the insurer's SFTP settings: user and password as UTF-16 bytes, the host key as WinSCP names it
        Dim hostkey() As String = File.ReadAllText(Path.Combine(ServersDir, "sftp", "hostkey.pub")).Split(" "c)
        ' The fingerprint is the SHA-256 of the decoded key, base64 without its padding.
        Dim sha As String = Convert.ToBase64String(SHA256.Create().ComputeHash(Convert.FromBase64String(hostkey(1)))).TrimEnd("="c)
        ' Only insurance company 46 is changed. Its port comes from the environment or 2222, and
        ' user and password are stored as UTF-16 bytes.
        Execute(conn, "UPDATE istInsuranceCompany SET insco_FtpHost = '127.0.0.1', insco_FtpPort = @p0, insco_FtpUser = @p1, " & _
                "insco_FtpPassword = @p2, insco_FtpServerKey = @p3 WHERE insco_TechId = 46", CInt(Env("CALTAVIK_SFTP_PORT", "2222")), _
                Encoding.Unicode.GetBytes("caltavik-sftp"), Encoding.Unicode.GetBytes(Env("CALTAVIK_SFTP_PASSWORD", "caltavik-sftp")), _
                hostkey(0) & " 255 " & sha)
        Dim sender As New FileSender(conn)
        Dim local As String = sender.ExportFile(Path.GetTempPath())
        Dim content() As Byte = File.ReadAllBytes(local)

        Assert.Equal("127.0.0.1", sender.SendFtp())

        ' The uploaded file must match byte for byte, and the local copy is deleted once sent.
        Assert.Equal(content, File.ReadAllBytes(Path.Combine(ServersDir, "sftp", "root", Path.GetFileName(local))))
        Assert.False(File.Exists(local))
    End Sub

    <Fact>
    Public Sub SendMailSendsTheExportedFileAndNeedsOne()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Execute(conn, "UPDATE istBlankMail SET blankmail_SMTPServer = '127.0.0.1', blankmail_SMTPPort = @p0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
        Dim sender As New FileSender(conn)
        ' SendMail throws SenderInvocationException while no file has been exported.
        Assert.Throws(Of SenderInvocationException)(Function() sender.SendMail())
        Dim local As String = sender.ExportFile(Path.GetTempPath())

        Assert.Equal("biztosito@example.com", sender.SendMail())

        Assert.False(File.Exists(local))
        ' Exactly one kept mail names this file's unique name as an attachment, so other tests'
        ' mails do not interfere.
        Assert.Single(Directory.GetFiles(Path.Combine(ServersDir, "maildir", "new")).Where(Function(f) File.ReadAllText(f).Contains("filename=" & Path.GetFileName(local))))
    End Sub

    ''' <summary>A reservation with a cancellation insurance and its passengers; its number and TechId are new.</summary>
    Private Shared Function Reservation(ByVal conn As SqlConnection, ByVal countryId As Integer, ByVal price As Decimal, ParamArray passengers() As String) As String
        ' A unique number: "S" plus 9 upper-case hex digits.
        Dim number As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 9).ToUpperInvariant()
        ' The client is the first passenger, or a default name when there are none.
        Dim id As Integer = CInt(Execute(conn, "INSERT INTO istReservation (res_Number, res_StornoInsurance, res_ClientName, res_ClientPostCode, " & _
            "res_ClientCity, res_ClientAddress, res_ClientCountry_UniId, res_ClientMail, res_DateFrom, res_DateTo, res_BookingDate, res_Price) " & _
            "VALUES (@p0, 1, @p1, '1051', 'Budapest', 'Fő utca 1.', @p2, 'anna@example.com', @p3, @p4, @p5, @p6); SELECT @@IDENTITY", _
            number, If(passengers.Length > 0, passengers(0), "Kovács Anna"), countryId, New Date(2027, 7, 1), New Date(2027, 7, 10), New Date(2027, 3, 1), price))
        ' TechId is set to the row's own id because the passengers link to the reservation by
        ' TechId.
        Execute(conn, "UPDATE istReservation SET res_TechId = res_UniId WHERE res_UniId = @p0", id)
        For i As Integer = 0 To passengers.Length - 1
            ' Only the first passenger is marked main.
            Execute(conn, "INSERT INTO istReservationPassenger (respass_res_TechId, respass_Name, respass_DateOfBirth, respass_Main) VALUES (@p0, @p1, @p2, @p3)", _
                    id, passengers(i), New Date(1980, 5, 6), If(i = 0, 1, 0))
        Next
        Return number
    End Function

    ''' <summary>The text of a mail the SMTP server keeps, its body decoded (the mails' text is base64).</summary>
    Private Shared Function MailText(ByVal file As String) As String
        ' Line endings are normalised so the first blank line splits header from body.
        Dim raw As String = IO.File.ReadAllText(file).Replace(vbCrLf, vbLf)
        Dim split As Integer = raw.IndexOf(vbLf & vbLf)
        Dim head As String = raw.Substring(0, split)
        Dim body As String = raw.Substring(split).Trim()
        ' The body is decoded only when the header declares base64, matched case-insensitively.
        If head.IndexOf("Content-Transfer-Encoding: base64", StringComparison.OrdinalIgnoreCase) >= 0 Then
            body = Encoding.UTF8.GetString(Convert.FromBase64String(body.Replace(vbLf, "")))
        End If
        Return head & vbLf & vbLf & body
    End Function

    <Fact>
    Public Sub TheAgentSendsTheCancellationInsurancesWritesTheirNumbersAndMailsASummary()
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim data As String = StartInsurer(conn)
        Dim countryId As Integer = Country(conn)
        ' The token goes into the subject, so the test finds its own summary among every mail in
        ' the shared maildir.
        Dim token As String = Guid.NewGuid().ToString("N")
        Execute(conn, "UPDATE istBlankMail SET blankmail_SMTPServer = '127.0.0.1', blankmail_SMTPPort = @p0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
        Execute(conn, "UPDATE istCenter SET center_ObtevioFrom = 'iroda@example.com', center_ObtevioTo = 'foglalo@example.com', " & _
                "center_ObtevioSubject = @p0, center_ObtevioInsuranceSending = 1", "Obtevio " & token)
        ' Two passengers on 240 000, one on 100 000, and one with none, which the insurer refuses.
        Dim first As String = Reservation(conn, countryId, 240000D, "Kovács Anna", "Kovács Péter")
        Dim second As String = Reservation(conn, countryId, 100000D, "Szabó Éva")
        ' no passenger: the insurer refuses a policy without insured persons
        Dim refused As String = Reservation(conn, countryId, 50000D)

        ' the job as the agent service runs it, with the centre's row
        Dim centerDS As New CenterDS()
        ' Only the active centre's row is loaded, and the job runs for row 0.
        Globals.ExecuteReader("SELECT * FROM istCenter WHERE center_SysActive = 1", conn, centerDS.Tables("istCenter"), True)
        Dim logger As New IserverService.AgentLogger(False, conn, New EventLog("IserverLog", ".", "IserverSource"), Nothing)
        Try
            Call New IserverService.ObtevioSender(centerDS.Tables("istCenter").Rows(0), conn, logger, Globals.EVENTTYPE_UNIID_OBTEVIO, "ObtevioSender").Send()
        Finally
            ' The refused reservation is deactivated in Finally, so later runs of the job in other
            ' tests do not send it again.
            Execute(conn, "UPDATE istReservation SET res_SysActive = 0 WHERE res_Number = @p0", refused)
        End Try

        Dim numbers As New Dictionary(Of String, String)
        For Each res As String In New String() {first, second, refused}
            numbers(res) = CStr(Execute(conn, "SELECT res_InsuranceNumber FROM istReservation WHERE res_Number = @p0", res))
        Next
        ' The first field of each line in the insurer's policy file is the policy number. Both
        ' sides are sorted because the sending order is not fixed.
        Dim issued() As String = File.ReadAllLines(Path.Combine(data, "policies.txt")).Select(Function(l) l.Split(";"c)(0)).ToArray()
        Assert.Equal(New String() {numbers(first), numbers(second)}.OrderBy(Function(n) n), issued.OrderBy(Function(n) n))
        Assert.Equal("", numbers(refused))

        ' Exactly one mail carries this run's token. MailText decodes the base64 body so the text
        ' can be searched.
        Dim mail As String = Directory.GetFiles(Path.Combine(ServersDir, "maildir", "new")).Select(Function(f) MailText(f)).Single(Function(t) t.Contains(token))
        Assert.Contains("foglalo@example.com", mail)
        Assert.Contains("Foglalásszám: " & first & " - Obtevio kötvényszám: " & numbers(first), mail)
        Assert.Contains("Foglalásszám: " & second & " - Obtevio kötvényszám: " & numbers(second), mail)
        ' Everything from the failures heading onward. The refused reservation must appear there,
        ' and a sent one must not.
        Dim failures As String = mail.Substring(mail.IndexOf("Feladás sikertelen:"))
        Assert.Contains("Foglalásszám: " & refused & " - Hiba: Hiba a kötvényesítés során: HIBA: A biztosítottak száma (0) nem egyezik a listával (0)", failures)
        Assert.DoesNotContain(first, failures)
    End Sub

End Class

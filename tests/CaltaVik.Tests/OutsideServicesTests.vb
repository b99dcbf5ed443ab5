Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

''' <summary>
''' The 001 library's jobs that talk to outside servers: EmailSender against the SMTP server and
''' FTPClient against the SFTP server that .ci/start-mail-servers starts, MNBImporter against the
''' MNB stand-in (stubs/MNB), which each test runs with its own rates file.
''' </summary>
Public Class OutsideServicesTests

    ''' <summary>
    ''' An environment variable that is missing or empty both count as unset and give the fallback.
    ''' Every port, directory and credential in these tests is read through this, so a run can point
    ''' them at other servers without code changes.
    ''' </summary>
    Private Shared Function Env(ByVal name As String, ByVal fallback As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    ''' <summary>
    ''' Root folder shared with the servers. Received mails land in maildir/new under it, and the
    ''' SFTP server keeps hostkey.pub and its root folder there. It is read once, when the class is
    ''' first used.
    ''' </summary>
    Private Shared ReadOnly ServersDir As String = Env("CALTAVIK_SERVERS_DIR", "/tmp/caltavik-servers")

    ''' <summary>
    ''' Builds a SQL Server connection to the loopback address, using the host,port form of Data
    ''' Source. It also stores the string in Globals.ConnectionString, so library code that reads
    ''' that global uses the same database. The connection is returned unopened.
    ''' </summary>
    Private Shared Function Connect() As SqlConnection
        Dim cs As String = "Data Source=127.0.0.1," & Env("SQLSERVER_STANDIN_PORT", "14330") & _
            ";Initial Catalog=" & Env("CALTAVIK_DB", "caltavik") & ";User ID=" & Env("CALTAVIK_DB_USER", "caltavik") & _
            ";Password=" & Env("CALTAVIK_DB_PASSWORD", "caltavik") & ";Encrypt=False"
        Globals.ConnectionString = cs
        Return New SqlConnection(cs)
    End Function

    <Fact>
    Public Sub AMailWithCcAndAnAttachmentArrivesAtTheSmtpServer()
        Dim conn As SqlConnection = Connect()
        ' the default server of istBlankMail, with its user and password stored as UTF-16 bytes
        Execute(conn, "UPDATE istBlankMail SET blankmail_SMTPServer = '127.0.0.1', blankmail_SMTPPort = @p0, " & _
                "blankmail_SMTPUser = @p1, blankmail_SMTPPassword = @p2, blankmail_SMTPUseSSL = 0", _
                CInt(Env("CALTAVIK_SMTP_PORT", "2525")), Encoding.Unicode.GetBytes("iroda"), Encoding.Unicode.GetBytes("jelszó"))
        ' The GUID in "N" form is 32 hex digits with no hyphens. It tags the subject and the
        ' attachment name, so this test's mail can be picked out from the other mails in the
        ' shared maildir.
        Dim token As String = Guid.NewGuid().ToString("N")
        Dim attachment As String = Path.Combine(Path.GetTempPath(), "kotveny-" & token & ".txt")
        ' The attachment must be a real file on disk, because Email carries only its path.
        File.WriteAllText(attachment, "Kötvényszám: 2027-000123")

        Dim mail As New Email()
        mail.EmailFrom = "iroda@example.com"
        mail.EmailTo = "biztosito@example.com"
        ' The CC list ends with a separator. The Cc assertion below expects exactly the two
        ' addresses, so an empty entry after the last semicolon must not become a recipient.
        mail.EmailCC = "utas@example.com;ugyintezo@example.com;"
        mail.EmailSubject = "Kotveny " & token
        mail.EmailBody = "A kötvény mellékelve."
        mail.AttachmentPath = attachment
        EmailSender.Send(mail, conn)

        Dim received As String = Nothing
        ' Every file in maildir/new is read. If more than one holds the token, the last one read
        ' is kept, and GetFiles returns files in no set order.
        For Each f As String In Directory.GetFiles(Path.Combine(ServersDir, "maildir", "new"))
            Dim text As String = File.ReadAllText(f)
            If text.Contains(token) Then received = text
        Next
        Assert.NotNull(received)
        Assert.Contains("Cc: utas@example.com, ugyintezo@example.com", received)
        ' X-RcptTo lists the envelope recipients the server accepted: the To address, then each CC
        ' address. This checks that the CC addresses were delivered to, not only written into the
        ' Cc header.
        Assert.Contains("X-RcptTo: biztosito@example.com, utas@example.com, ugyintezo@example.com", received)
        Assert.Contains("filename=kotveny-" & token & ".txt", received)
    End Sub

    <Fact>
    Public Sub TheCentresOwnSmtpServerGoesBeforeTheDefault()
        Dim conn As SqlConnection = Connect()
        ' the default points nowhere; the centre's own server (istCenterInsuranceSending) is the one used
        ' (in this order, so that one of the two always reaches the server for tests running beside this one)
        Execute(conn, "UPDATE istCenter SET center_SMTPHost = '127.0.0.1', center_SMTPPort = @p0, center_SMTPUser = 'iroda', " & _
                "center_SMTPPassword = 'jelszo', center_SMTPSSL = 0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
        ' With the default pointing at port 1, a mail that reaches the server can only have gone
        ' through the centre's own settings.
        Execute(conn, "UPDATE istBlankMail SET blankmail_SMTPPort = 1")
        Dim token As String = Guid.NewGuid().ToString("N")
        Try
            Dim mail As New Email()
            mail.EmailFrom = "iroda@example.com"
            mail.EmailTo = "biztosito@example.com"
            mail.EmailSubject = "Sajat szerver " & token
            EmailSender.Send(mail, conn)
        Finally
            ' The default port is restored first and the centre's host cleared second. Both run
            ' even if Send throws, so the shared rows are back in place for the other tests.
            Execute(conn, "UPDATE istBlankMail SET blankmail_SMTPPort = @p0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
            Execute(conn, "UPDATE istCenter SET center_SMTPHost = NULL")
        End Try
        ' Exactly one mail must carry the token, so the mail went out once and was not repeated on
        ' the other server.
        Assert.Single(Directory.GetFiles(Path.Combine(ServersDir, "maildir", "new")).Where(Function(f) File.ReadAllText(f).Contains(token)))
    End Sub

    <Fact>
    Public Sub AFileUploadedBySftpIsOnTheServer()
        Dim sftp As String = Path.Combine(ServersDir, "sftp")
        ' the server's host key as WinSCP names it: algorithm, bits, SHA-256 of the key in base64
        Dim hostkey() As String = File.ReadAllText(Path.Combine(sftp, "hostkey.pub")).Split(" "c)
        ' Hashes the decoded key blob with SHA-256 and writes it in base64 without padding. A
        ' 32-byte hash gives 44 base64 characters ending in one "=", so 43 remain after the trim.
        Dim sha As String = Convert.ToBase64String(SHA256.Create().ComputeHash(Convert.FromBase64String(hostkey(1)))).TrimEnd("="c)
        Dim name As String = "biztositas-" & Guid.NewGuid().ToString("N") & ".csv"
        Dim local As String = Path.Combine(Path.GetTempPath(), name)
        File.WriteAllText(local, "kotveny;utas" & vbLf & "2027-000123;Kovács Anna" & vbLf)

        Dim config As New FtpConfig()
        config.FtpHost = "127.0.0.1"
        config.FtpPort = CInt(Env("CALTAVIK_SFTP_PORT", "2222"))
        config.FtpUser = "caltavik-sftp"
        config.FtpPassword = Env("CALTAVIK_SFTP_PASSWORD", "caltavik-sftp")
        ' The expected key is the algorithm, the fixed middle field 255 and the hash, joined by
        ' single spaces.
        config.FtpServerKey = hostkey(0) & " 255 " & sha
        Call New FTPClient().UploadFile(config, local)

        ' The uploaded file must match the local one byte for byte, under the same name in the
        ' server's root folder.
        Assert.Equal(File.ReadAllBytes(local), File.ReadAllBytes(Path.Combine(sftp, "root", name)))
        ' The upload leaves the local file in place.
        Assert.True(File.Exists(local))
    End Sub

    ''' <summary>Runs stubs/MNB on a free port with the given rates file; the proxy's URL setting points at it.</summary>
    Private Shared Sub StartMnb(ByVal ratesfile As String)
        ' Listening on port 0 makes the OS choose a free port. The listener is stopped at once so
        ' the MNB server can bind that port, although another process could take it in the gap.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MNB.exe")
        ' ExecuteAssembly runs MNB.exe's entry point in a new AppDomain and blocks for as long as
        ' the server runs, so it gets a thread of its own. Because that thread is a background
        ' thread, it does not keep the test process alive.
        Dim server As New Thread(Sub() AppDomain.CreateDomain("MNB").ExecuteAssembly(exe, New String() {port.ToString(), ratesfile}))
        server.IsBackground = True
        server.Start()
        ' The settings object is reached by reflection through the assembly that holds
        ' EmailSender. Setting its indexer changes the in-memory URL that the web service proxy
        ' reads.
        Dim settings As System.Configuration.ApplicationSettingsBase = CType(GetType(EmailSender).Assembly.GetType("CaltaVik.My.MySettings") _
            .GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
        settings("CaltaVik_MNBWebService_MNBArfolyamService") = "http://127.0.0.1:" & port & "/arfolyamok.asmx"
        ' Polls up to 100 times, 100 ms apart (about 10 seconds), until a TCP connection succeeds.
        ' If none does, the sub returns without error, and the import below is where the test
        ' fails.
        For i As Integer = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    <Fact>
    Public Sub TwoMnbImportsStoreTheNewerRatesOnceAndThenThrow()
        Dim conn As SqlConnection = Connect()
        ' a currency of its own, with an old active rate
        Dim curr As String = "X" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        ' The insert and SELECT @@IDENTITY go in one batch, so the identity read back is the id of
        ' this insert.
        Dim currId As Integer = CInt(Execute(conn, "INSERT INTO istCurrency (curr_Name, curr_SysActive) VALUES (@p0, 1); SELECT @@IDENTITY", curr))
        Execute(conn, "INSERT INTO istCurrencyRate (currrate_curr_UniId, currrate_Rate, currrate_Amount, currrate_Date, currrate_SysActive) " & _
                "VALUES (@p0, 380, 1, @p1, 1)", currId, New Date(2026, 1, 2))
        Dim ratesfile As String = Path.Combine(Path.GetTempPath(), "mnb-" & curr & ".txt")
        ' Each line is date;currency;amount;rate, with a decimal comma. The test's currency has
        ' two newer rates, and the later one is 391,25 per 100. The USD line is a rate for another
        ' currency.
        File.WriteAllLines(ratesfile, New String() {"2026-12-10;" & curr & ";100;385,5", "2026-12-11;" & curr & ";100;391,25", "2026-12-11;USD;1;330,1"})
        StartMnb(ratesfile)

        Dim rates As New MNBCurrExRates.MNBCurrExchangeRatesDataTable()
        ' The first import stores the newer rate. The second, with a fresh table, finds nothing
        ' newer than what is stored and must throw.
        Call New MNBImporter(conn, rates).Import()
        Assert.Throws(Of NoUpdatedCurrencyRateAvailableException)(Sub() Call New MNBImporter(conn, New MNBCurrExRates.MNBCurrExchangeRatesDataTable()).Import())

        ' Two rows in total means the old 380 row plus exactly one new row. The 2026-12-10 rate is
        ' not stored as well.
        Assert.Equal(2, CInt(Execute(conn, "SELECT COUNT(*) FROM istCurrencyRate WHERE currrate_curr_UniId = @p0", currId)))
        Using cmd As New SqlCommand("SELECT currrate_Rate, currrate_Amount, currrate_Date FROM istCurrencyRate WHERE currrate_curr_UniId = @p0 AND currrate_SysActive = 1", conn)
            cmd.Parameters.AddWithValue("@p0", currId)
            ' The reader needs an open connection, and it is closed again after reading so the
            ' connection ends as it began.
            conn.Open()
            Using rd As SqlDataReader = cmd.ExecuteReader()
                Assert.True(rd.Read())
                Assert.Equal(391.25D, Convert.ToDecimal(rd(0)))
                Assert.Equal(100D, Convert.ToDecimal(rd(1)))
                Assert.Equal(New Date(2026, 12, 11), CDate(rd(2)))
                ' Only one row is active, so the old 380 rate is no longer active.
                Assert.False(rd.Read())
            End Using
            conn.Close()
        End Using
    End Sub

End Class

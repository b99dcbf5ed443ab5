Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The agent's own jobs against the database and the Nutra stand-in (stubs/Nutra), which each test
''' runs on a free port with a store of its own; the active centre's center_NUraIP points at it. The event log is
''' Mono's local store (MONO_EVENTLOG_TYPE), its source made as the installer makes it.
''' </summary>
Public Class AgentTests

    Private Const Login As String = "agent-iroda"
    Private Const Password As String = "agent-jelszó"

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test. It points Mono's
    ''' event log at a local folder store unless the environment already names one. It creates
    ''' IserverSource in IserverLog only when missing, so the repeat does not fail. LoggedIn and
    ''' LogMessages both depend on that source existing.
    ''' </summary>
    Public Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE")) Then
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & Path.Combine(Path.GetTempPath(), "agent-eventlog"))
        End If
        If Not EventLog.SourceExists("IserverSource") Then EventLog.CreateEventSource("IserverSource", "IserverLog")
    End Sub

    Private Shared Sub Execute(ByVal sql As String, ParamArray values() As Object)
        Using conn As SqlConnection = TestDatabase.Connect(), cmd As New SqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function NewFolder(ByVal name As String) As String
        ' The GUID in "N" format (32 hex digits, no dashes) makes the folder unique, so each test
        ' and each rerun starts from an empty directory.
        Dim folder As String = Path.Combine(Path.GetTempPath(), name & "-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A store with the centre's login and the sync set: CenterConfig synced and allowed for upload.</summary>
    Private Shared Function NewStore() As String
        Dim folder As String = NewFolder("nutra-agent")
        ' One line per centre as id;login;password, here centre 1 with the test's credentials.
        File.WriteAllLines(Path.Combine(folder, "centers.txt"), New String() {"1;" & Login & ";" & Password})
        ' The first test expects the agent to log "Timer updated: 10 min." from this, so 600 is
        ' read as seconds (600 / 60 = 10).
        File.WriteAllText(Path.Combine(folder, "settings.txt"), "UpdateTimer=600")
        Dim syncds As New DataSet("SyncDS")
        Dim sync As DataTable = syncds.Tables.Add("SyncTable")
        sync.Columns.Add("synctable_Name", GetType(String))
        sync.Columns.Add("synctable_Prefix", GetType(String))
        sync.Columns.Add("synctable_Delete", GetType(Byte))
        ' The columns are the table name, its column prefix and a delete flag; the flag is 0 here.
        sync.Rows.Add("CenterConfig", "centerconfig", 0)
        Dim upload As DataTable = syncds.Tables.Add("AllowedUploadTable")
        upload.Columns.Add("utable_Name", GetType(String))
        upload.Columns.Add("utable_Prefix", GetType(String))
        upload.Columns.Add("utable_Select", GetType(String))
        upload.Columns.Add("utable_B2B2C", GetType(Boolean))
        ' utable_Select "*" and B2B2C False; the upload test expects every CenterConfig row to be
        ' sent under this entry.
        upload.Rows.Add("CenterConfig", "centerconfig", "*", False)
        ' WriteSchema keeps the column types (Byte, Boolean) in the file, so a reader using
        ' ReadSchema gets typed columns back instead of strings.
        syncds.WriteXml(Path.Combine(folder, "syncds.xml"), XmlWriteMode.WriteSchema)
        ' The tests drop nut*.xml table files into tables and the files to be served for download
        ' into updates.
        Directory.CreateDirectory(Path.Combine(folder, "tables"))
        Directory.CreateDirectory(Path.Combine(folder, "updates"))
        Return folder
    End Function

    ''' <summary>Starts the stand-in on a free port; the active centre logs in there and keeps its updates in updateDir.</summary>
    Private Shared Function StartNutra(ByVal store As String, ByVal updateDir As String) As Nutra.NutraServer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As New Nutra.NutraServer(port, store)
        server.Start()
        ' Only rows with center_SysActive = 1 are changed. The login and password go in as UTF-16
        ' byte arrays (Encoding.Unicode), not as text. center_UpdateDir is where the update test
        ' expects program files to land.
        Execute("UPDATE istCenter SET center_NUraIP = @p0, center_NALogin = @p1, center_NAPassword = @p2, center_UpdateDir = @p3 WHERE center_SysActive = 1",
                server.Url, Encoding.Unicode.GetBytes(Login), Encoding.Unicode.GetBytes(Password), updateDir)
        Return server
    End Function

    ''' <summary>The centre's row, logger and NutraController as AgentService.OnStart makes them, logged in.</summary>
    Private Shared Function LoggedIn(ByVal execPath As String, ByRef logger As AgentLogger) As NutraController
        ' The connection is handed to the logger and read into the CenterDS; it is deliberately
        ' not wrapped in a Using.
        Dim conn As SqlConnection = TestDatabase.Connect()
        Dim centerDS As New CenterDS()
        ' Rows(0) below assumes at least one active centre; with none, the indexer throws before
        ' the controller is made.
        CaltaVik.Globals.ExecuteReader("SELECT * FROM istCenter WHERE center_SysActive = 1", conn, centerDS.Tables("istCenter"), True)
        logger = New AgentLogger(False, conn, New EventLog("IserverLog", ".", "IserverSource"), Nothing)
        Dim nutra As New NutraController(CStr(centerDS.Tables("istCenter").Rows(0)("center_NUraIP")), centerDS, New Timers.Timer(), logger, execPath)
        ' The logger and the controller refer to each other. The controller is built with the
        ' logger first, and the back-reference is set afterwards.
        logger.NutraControl = nutra
        ' A refused login fails the test here, before any sync or upload is tried.
        Assert.True(nutra.InitiateLogin())
        Return nutra
    End Function

    ''' <summary>The agent's config (iAgent.cfg) for the test database.</summary>
    Public Shared Function AgentConfig() As CaltaVik.iAgentConfig
        ' The test connection string is parsed by SqlConnectionStringBuilder, and its server,
        ' database, user and password are copied field by field. Encryption is switched off.
        Dim config As New CaltaVik.iAgentConfig(New iAgentConfigDS())
        Dim csb As New SqlConnectionStringBuilder(TestDatabase.ConnectionString)
        config.SQLHostname = csb.DataSource
        config.SQLDatabase = csb.InitialCatalog
        config.SQLLogin = csb.UserID
        config.SQLPassword = csb.Password
        config.SQLEncryption = False
        Return config
    End Function

    Private Shared Function Events(ByVal store As String) As String()
        ' Missing events.txt yields an empty array, so the Contains/Count assertions fail with a
        ' message rather than a FileNotFoundException.
        Dim file As String = Path.Combine(store, "received", "events.txt")
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    Private Shared Function LogMessages() As List(Of String)
        ' This reads every entry in IserverLog, including those written by earlier tests. Callers
        ' therefore skip a count taken beforehand.
        Return New EventLog("IserverLog", ".").Entries.Cast(Of EventLogEntry)().Select(Function(e) e.Message).ToList()
    End Function

    <Fact>
    Public Sub TheServiceStartsLogsInToNutraWritesItsEventLogAndStops()
        Dim store As String = NewStore()
        ' The agent's config is written into the test assembly's base directory before OnStart
        ' runs, so the service connects to the test database.
        File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AgentService.AGENT_CONFIG_FILE), AgentConfig().ToString())
        ' The log is shared across tests and runs, so only the entries after this count belong to
        ' this test.
        Dim before As Integer = LogMessages().Count

        Using StartNutra(store, NewFolder("agent-updates"))
            ' as mono-service runs it: OnStart with the arguments, OnStop at the end
            Dim service As New AgentService()
            ' OnStart and OnStop are non-public, so they are invoked by reflection. The empty
            ' String() is wrapped in an Object() because Invoke would otherwise take the String()
            ' itself as the argument list (zero arguments) and fail on the count.
            GetType(AgentService).GetMethod("OnStart", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(service, New Object() {New String() {}})
            ' The event line must carry centre id 1 and the "agent login" text between pipes.
            Assert.Contains(Events(store), Function(l) l.Contains("|1|agent login|"))
            ' Nothing is passed as the argument list because OnStop takes none.
            GetType(AgentService).GetMethod("OnStop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(service, Nothing)
        End Using

        Dim written As List(Of String) = LogMessages().Skip(before).ToList()
        Assert.Contains("(OnStart) IserverService started.", written)
        Assert.Contains("(InitiateLogin) Connection to Nutra established.", written)
        ' 600 from settings.txt, shown in minutes.
        Assert.Contains("(DownloadTimer) Timer updated: 10 min.", written)
        Assert.Contains("(OnStop) IserverService stopped.", written)
    End Sub

    <Fact>
    Public Sub TheConfigAndAvailabilitySyncsDownloadTheTablesNutraHoldsIntoTheDatabase()
        Dim store As String = NewStore()
        ' Row 502 is seeded with an older value, so the sync must overwrite it ("9-17") as well as
        ' add the new row 501.
        Execute("DELETE FROM istCenterConfig")
        Execute("INSERT INTO istCenterConfig (centerconfig_UniId, centerconfig_Name, centerconfig_Value, centerconfig_SysActive) VALUES (502, 'Nyitva', '8-16', 1)")
        Dim nut As New DataSet("SyncDS")
        Dim t As DataTable = nut.Tables.Add("nutCenterConfig")
        t.Columns.Add("centerconfig_UniId", GetType(Integer))
        t.Columns.Add("centerconfig_Name", GetType(String))
        t.Columns.Add("centerconfig_Value", GetType(String))
        t.Columns.Add("centerconfig_SysActive", GetType(Boolean))
        t.Columns.Add("centerconfig_ts", GetType(Date))
        t.Rows.Add(501, "Pénznem", "HUF", True, New Date(2027, 1, 10))
        t.Rows.Add(502, "Nyitva", "9-17", True, New Date(2027, 1, 11))
        nut.WriteXml(Path.Combine(store, "tables", "nutCenterConfig.xml"), XmlWriteMode.WriteSchema)
        ' an availability of Nutra's partner 42, as BaseDataSet's objAvail holds it
        Execute("DELETE FROM objAvail")
        Dim avails As New DataSet("SyncDS")
        Dim a As DataTable = avails.Tables.Add("objAvail")
        Dim flags As String() = {"Spam", "Home", "Work", "Invoice", "Post", "Mobile", "Fax", "WebPage", "Mail", "EInvoiceMail"}
        ' These are 23 columns, all prefixed avail_. Flag names become Boolean; UniId, ForeignId
        ' and Country become Integer; AvailType becomes Byte; ts becomes Date; the rest are
        ' String. The values in the Rows.Add below must follow this order.
        For Each c As String In "UniId,AvailType,ForeignTable,ForeignId,PostCode,City,Address,Country,Prefix,Number,Internet,Spam,Home,Work,Invoice,Post,Mobile,Fax,WebPage,Mail,Contact,EInvoiceMail,ts".Split(","c)
            Dim type As Type = If(flags.Contains(c), GetType(Boolean), GetType(String))
            If c = "UniId" OrElse c = "ForeignId" OrElse c = "Country" Then type = GetType(Integer)
            If c = "AvailType" Then type = GetType(Byte)
            If c = "ts" Then type = GetType(Date)
            a.Columns.Add("avail_" & c, type)
        Next
        a.Rows.Add(9001, 1, "nutPartner", 42, "1051", "Budapest", "Fő utca 1.", 36, "+36", "1 555 0199", "", False, False, True, True, True, False, False, False, False, "Kiss Éva", True, New Date(2027, 1, 12))
        avails.WriteXml(Path.Combine(store, "tables", "objAvail.xml"), XmlWriteMode.WriteSchema)

        Using StartNutra(store, NewFolder("agent-updates"))
            Dim logger As AgentLogger = Nothing
            Dim nutra As NutraController = LoggedIn(NewFolder("agent-exe"), logger)
            Assert.True(nutra.SyncCenterConfig())
            Assert.True(nutra.GetObjAvail())
        End Using

        Dim avail As DataRow = CaltaVik.Globals.ExecuteReader("SELECT avail_ForeignTable, avail_City, avail_Work, avail_Contact FROM objAvail WHERE avail_ForeignId = 42", TestDatabase.Connect(), Nothing, True).Rows(0)
        Assert.Equal("istPartner", avail("avail_ForeignTable"))
        Assert.Equal("Budapest", avail("avail_City"))
        Assert.True(CBool(avail("avail_Work")))
        Assert.Equal("Kiss Éva", avail("avail_Contact"))

        Dim rows As DataTable = CaltaVik.Globals.ExecuteReader("SELECT centerconfig_UniId, centerconfig_Value FROM istCenterConfig ORDER BY centerconfig_UniId", TestDatabase.Connect(), Nothing, True)
        ' 501 is newly added and 502 is overwritten from "8-16". Ordered by UniId, exactly two
        ' pairs are expected, so a duplicated row would also fail.
        Assert.Equal(New String() {"501=HUF", "502=9-17"}, rows.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "=" & r(1).ToString()).ToArray())
        ' In the syncend.txt entry, the table name, success flag True and row count 2 are expected
        ' together with Ok.
        Assert.Contains(File.ReadAllLines(Path.Combine(store, "received", "syncend.txt")), Function(l) l.Contains("|nutCenterConfig|True|2|Ok"))
    End Sub

    <Fact>
    Public Sub AnUpdateFileWithAWrongSha1IsRefusedAndOneWithTheRightIsStored()
        Dim store As String = NewStore()
        Dim updateDir As String = NewFolder("agent-updates")
        Dim execPath As String = NewFolder("agent-exe")
        Execute("DELETE FROM istUpdate")
        ' Each file's content is its own text, so its SHA1 can be computed here from the same
        ' string.
        File.WriteAllText(Path.Combine(store, "updates", "agent-601.zip"), "agent 2.0")
        File.WriteAllText(Path.Combine(store, "updates", "prog-601.rar"), "program 2.0")
        File.WriteAllText(Path.Combine(store, "updates", "prog-602.rar"), "program 2.1")
        Dim nut As New DataSet("SyncDS")
        Dim t As DataTable = nut.Tables.Add("nutUpdate")
        t.Columns.Add("update_UniId", GetType(Integer))
        t.Columns.Add("update_Desc", GetType(String))
        t.Columns.Add("update_ReleaseDate", GetType(Date))
        t.Columns.Add("update_Date", GetType(Date))
        t.Columns.Add("update_AgentVersion", GetType(String))
        t.Columns.Add("update_AgentURL", GetType(String))
        t.Columns.Add("update_AgentHash", GetType(Byte()))
        t.Columns.Add("update_ProgramVersion", GetType(String))
        t.Columns.Add("update_ProgramURL", GetType(String))
        t.Columns.Add("update_ProgramHash", GetType(Byte()))
        t.Columns.Add("update_SysActive", GetType(Boolean))
        ' an empty hash is served as the file's SHA1; 602's is another file's
        t.Rows.Add(601, "2.0", New Date(2027, 1, 1), New Date(2027, 1, 1), "2.0.0.0", "agent-601.zip", DBNull.Value, "2.0", "prog-601.rar", DBNull.Value, True)
        ' SHA1 of prog-601's content is given to 602, whose file holds "program 2.1", so 602's
        ' check must fail. File.WriteAllText writes UTF-8 without a BOM, so these bytes equal the
        ' file's bytes.
        Dim wrong As Byte() = SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes("program 2.0"))
        ' 602 has an empty agent version and URL, so only its program file is fetched.
        t.Rows.Add(602, "2.1", New Date(2027, 2, 1), New Date(2027, 2, 1), "", "", DBNull.Value, "2.1", "prog-602.rar", wrong, True)
        nut.WriteXml(Path.Combine(store, "tables", "nutUpdate.xml"), XmlWriteMode.WriteSchema)

        Using StartNutra(store, updateDir)
            Dim logger As AgentLogger = Nothing
            ' GetUpdates is expected to return False because one of the files is refused, even
            ' though 601 succeeds.
            Assert.False(LoggedIn(execPath, logger).GetUpdates())
        End Using

        ' The agent file goes to the executable path and the program file to center_UpdateDir.
        Assert.Equal("agent 2.0", File.ReadAllText(Path.Combine(execPath, "agent-601.zip")))
        Assert.Equal("program 2.0", File.ReadAllText(Path.Combine(updateDir, "prog-601.rar")))
        ' The refused file must not be left in the update folder.
        Assert.False(File.Exists(Path.Combine(updateDir, "prog-602.rar")))
        Dim ids As DataTable = CaltaVik.Globals.ExecuteReader("SELECT update_UniId, update_ProgramHash FROM istUpdate", TestDatabase.Connect(), Nothing, True)
        ' Only 601 reaches istUpdate; the refused 602 is not stored.
        Assert.Equal(1, ids.Rows.Count)
        Assert.Equal(601, CInt(ids.Rows(0)("update_UniId")))
        ' The stored program hash is the SHA1 of the served content, since 601 was sent with an
        ' empty hash.
        Assert.Equal(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes("program 2.0")), CType(ids.Rows(0)("update_ProgramHash"), Byte()))
        ' Log2Nutra: 45 for a checked file, 44 for a refused one
        Assert.Contains(Events(store), Function(l) l.EndsWith("|1|45|prog-601.rar"))
        Assert.Contains(Events(store), Function(l) l.EndsWith("|1|44|prog-602.rar"))
    End Sub

    <Fact>
    Public Sub AnUploadSendsTheNewRowsAndNotTheOldOnes()
        Dim store As String = NewStore()
        Execute("DELETE FROM istCenterConfig")
        Execute("DELETE FROM istNutraSynchronize")
        Execute("INSERT INTO istCenterConfig (centerconfig_UniId, centerconfig_Name, centerconfig_Value, centerconfig_SysActive) VALUES (701, 'A', '1', 1), (702, 'B', '2', 1)")

        Using StartNutra(store, NewFolder("agent-updates"))
            Dim logger As AgentLogger = Nothing
            Dim nutra As NutraController = LoggedIn(NewFolder("agent-exe"), logger)
            Assert.True(nutra.UploadAllAllowedTable())
            ' A short pause so the row inserted next comes after the first upload in time.
            Threading.Thread.Sleep(50)
            Execute("INSERT INTO istCenterConfig (centerconfig_UniId, centerconfig_Name, centerconfig_Value, centerconfig_SysActive) VALUES (703, 'C', '3', 1)")
            Assert.True(nutra.UploadAllAllowedTable())
        End Using

        Dim uploads As String() = Events(store).Where(Function(l) l.Contains("|upload|")).ToArray()
        Assert.Equal(2, uploads.Length)
        Assert.EndsWith("|upload|CenterConfig|2", uploads(0))
        ' The counts are 2 for the first upload (701, 702) and 1 for the second (703).
        Assert.EndsWith("|upload|CenterConfig|1", uploads(1))
        Dim kept As New DataSet()
        kept.ReadXml(Path.Combine(store, "received", "uploads", "1", "CenterConfig.xml"), XmlReadMode.ReadSchema)
        Assert.Equal(New Integer() {701, 702, 703}, kept.Tables("CenterConfig").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("centerconfig_UniId"))).OrderBy(Function(i) i).ToArray())
        ' The generated.txt entry for CenterConfig ends with success True and 703, the last
        ' uploaded id.
        Assert.Contains(File.ReadAllLines(Path.Combine(store, "received", "generated.txt")), Function(l) l.EndsWith("|CenterConfig|True|703"))
    End Sub

    <Fact>
    Public Sub TheUpgradeGivesUpAfterThreeFailedTries()
        Dim store As String = NewStore()
        Dim execPath As String = NewFolder("agent-exe")
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the base directory until a folder holding stubs/AgentUpgrade is found.
        ' TrimEnd("/") makes GetDirectoryName drop a level instead of only the trailing slash.
        ' Only '/' is trimmed, so this expects Unix paths.
        While Not Directory.Exists(Path.Combine(root, "stubs", "AgentUpgrade"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        File.Copy(Path.Combine(root, "stubs", "AgentUpgrade", "AgentUpgrade.bat"), Path.Combine(execPath, "AgentUpgrade.bat"))
        ' The .bat stub is made executable so it can run as a script under Unix.
        Process.Start("chmod", "+x " & Path.Combine(execPath, "AgentUpgrade.bat")).WaitForExit()
        Execute("DELETE FROM istUpdate")
        Execute("INSERT INTO istUpdate (update_UniId, update_Desc, update_ReleaseDate, update_AgentVersion, update_AgentURL, update_AgentTried, update_SysActive) VALUES (801, 'Agent 9.1', '2020-01-01', '9.1.0.0', 'agent-801.zip', 0, 1)")

        Using StartNutra(store, NewFolder("agent-updates"))
            Dim logger As AgentLogger = Nothing
            LoggedIn(execPath, logger)
            Dim updater As New AgentUpdater(TestDatabase.Connect(), "9.0.0.0", logger, execPath)
            ' Five checks, each expected to return True even after the tries run out.
            For i As Integer = 1 To 5
                Assert.True(updater.CheckForUpdates())
            Next
        End Using

        ' Three runs of the stub (one log line each). update_AgentTried ends at 4. There are three
        ' events with code 105 and exactly one with code 103 for this update's description.
        Assert.Equal(3, File.ReadAllLines(Path.Combine(execPath, "AgentUpgrade.log")).Length)
        Assert.Equal(4, CInt(CaltaVik.Globals.ExecuteScalar("SELECT update_AgentTried FROM istUpdate WHERE update_UniId = 801", TestDatabase.Connect(), True)))
        Assert.Equal(3, Events(store).Count(Function(l) l.EndsWith("|1|105|Agent 9.1")))
        Assert.Single(Events(store).Where(Function(l) l.EndsWith("|1|103|Agent 9.1")))
    End Sub

End Class

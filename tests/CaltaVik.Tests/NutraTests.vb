Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' NutraComm against the Nutra central server's stand-in (stubs/Nutra), which each test runs on a free
''' port with a store of its own; the active centre's center_NUraIP points at it.
''' </summary>
Public Class NutraTests

    ''' <summary>
    ''' Centre 1's login, written into the store's centre list. StartNutra writes the same login
    ''' into the database, with the password it is given.
    ''' </summary>
    Private Const Login As String = "nutra-iroda"
    Private Const Password As String = "titkos-jelszó"

    ''' <summary>A store with centre 1's login and a catalogue of two programmes, one of them withdrawn.</summary>
    Private Shared Function NewStore() As String
        ' A fresh folder per test, so no test sees another's store or received reservations.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "nutra-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The centre list is semicolon-separated, id;login;password, after a comment line.
        File.WriteAllLines(Path.Combine(folder, "centers.txt"), New String() {"# centerId;login;password", "1;" & Login & ";" & Password})
        Dim catalog As New DataSet("NutraCatalog")
        Dim programs As DataTable = catalog.Tables.Add("nutProgram")
        programs.Columns.Add("program_UniId", GetType(Integer))
        programs.Columns.Add("program_Name", GetType(String))
        programs.Columns.Add("program_SysActive", GetType(Boolean))
        programs.Rows.Add(11, "Balatoni hétvége", True)
        ' Programme 12 is inactive, so a catalogue read is expected to return only 11.
        programs.Rows.Add(12, "Téli Tátra", False)
        ' WriteSchema keeps the column types, so the server reads them back as integer and
        ' boolean.
        catalog.WriteXml(Path.Combine(folder, "catalog.xml"), XmlWriteMode.WriteSchema)
        Return folder
    End Function

    ''' <summary>Starts the stand-in on a free port and points the active centre (its proxy columns as db/ leaves them) at it with the given password.</summary>
    Private Shared Function StartNutra(ByVal store As String, ByVal centrePassword As String) As Nutra.NutraServer
        ' Port 0 has the system pick a free port. The probe is stopped to release it before the
        ' server binds it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As New Nutra.NutraServer(port, store)
        server.Start()
        Dim conn As SqlConnection = TestDatabase.Connect()
        ' Every active centre is pointed at the server's URL. Login and password are stored as
        ' UTF-16 bytes (Encoding.Unicode).
        Execute(conn, "UPDATE istCenter SET center_NUraIP = @p0, center_NALogin = @p1, center_NAPassword = @p2 WHERE center_SysActive = 1",
                server.Url, Encoding.Unicode.GetBytes(Login), Encoding.Unicode.GetBytes(centrePassword))
        ' Returned for the caller's Using block, which disposes the server when the test ends.
        Return server
    End Function

    <Fact>
    Public Sub NutraCommLogsInReadsTheCatalogueAndSendsAReservationThatTheServerKeeps()
        Dim store As String = NewStore()
        Using StartNutra(store, Password)
            Dim nutra As New NutraComm()
            ' The progress window is a private field, read by reflection so its message label can
            ' be checked after each call.
            Dim window As Form = CType(GetType(NutraComm).GetField("NutraCommForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(nutra), Form)
            Assert.True(nutra.Login())
            Assert.Equal("Bejelentkezés a Nutrára...", window.Controls.Find("MessageLabel", True)(0).Text)

            Dim programs As DataTable = nutra.GetCatalogProgram().Tables("nutProgram")
            ' One row: the inactive programme 12 is left out of the catalogue.
            Assert.Equal(1, programs.Rows.Count)
            Assert.Equal(11, CInt(programs.Rows(0)("program_UniId")))
            Assert.Equal("Balatoni hétvége", programs.Rows(0)("program_Name"))

            ' The reservation goes as the XML text of a DataSet, under the ReservationXML key of
            ' the argument table, next to trag_UniId.
            Dim reservation As New DataSet("ReservationXML")
            Dim res As DataTable = reservation.Tables.Add("istReservation")
            res.Columns.Add("res_program_UniId", GetType(Integer))
            res.Columns.Add("res_ClientName", GetType(String))
            res.Rows.Add(11, "Kovács Anna")
            Dim args As New Hashtable()
            args("trag_UniId") = 1
            args("ReservationXML") = reservation.GetXml()
            ' The answer reports success and the id under which the server filed the reservation.
            Dim answer As DataRow = nutra.ReservationSending(args).Tables("nutReservation").Rows(0)
            Assert.True(CBool(answer("res_Success")))

            Dim kept As New DataSet()
            ' The server keeps each reservation as received/reservations/<res_UniId>.xml in the
            ' store. Reading it back shows the sent data arrived intact.
            kept.ReadXml(Path.Combine(store, "received", "reservations", answer("res_UniId").ToString() & ".xml"))
            Assert.Equal("Kovács Anna", kept.Tables("istReservation").Rows(0)("res_ClientName"))

            ' Answering answers the message box with OK and returns the texts shown. Logout shows
            ' exactly one message.
            Assert.Equal(New String() {"Kijelentkezés a Nutráról megtörtént."}, TestDatabase.Answering({DialogResult.OK}, Sub() nutra.Logout()).ToArray())
            Assert.Equal("Kijelentkezés a Nutráról...", window.Controls.Find("MessageLabel", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheServiceStageAndContingentQueriesPassTheirArgumentsFromTheHashtable()
        Dim store As String = NewStore()
        Dim catalog As New DataSet()
        catalog.ReadXml(Path.Combine(store, "catalog.xml"), XmlReadMode.ReadSchema)
        Dim services As DataTable = catalog.Tables.Add("nutService")
        services.Columns.Add("service_UniId", GetType(Integer))
        services.Columns.Add("service_program_UniId", GetType(Integer))
        services.Columns.Add("service_Type", GetType(Short))
        services.Columns.Add("service_DateFrom", GetType(Date))
        services.Columns.Add("service_DateTo", GetType(Date))
        ' Service 21 is programme 11 starting inside the queried range. 22 belongs to programme
        ' 12, and 23 to programme 11 but starts before DateFrom, so only 21 should come back.
        services.Rows.Add(21, 11, 1, New Date(2027, 6, 5), New Date(2027, 6, 12))
        services.Rows.Add(22, 12, 1, New Date(2027, 6, 5), New Date(2027, 6, 12))
        services.Rows.Add(23, 11, 1, New Date(2027, 5, 29), New Date(2027, 6, 5))
        Dim stages As DataTable = catalog.Tables.Add("nutTransportStage")
        stages.Columns.Add("stage_UniId", GetType(Integer))
        stages.Columns.Add("stage_TurnTransGroupId", GetType(String))
        stages.Columns.Add("stage_Transport", GetType(Boolean))
        ' Stage 31 is group BUS-1 with transport. 32 is the same group without transport, which
        ' OnlyTransport drops. 33 is another group.
        stages.Rows.Add(31, "BUS-1", True)
        stages.Rows.Add(32, "BUS-1", False)
        stages.Rows.Add(33, "BUS-2", True)
        Dim contingents As DataTable = catalog.Tables.Add("nutAccomCont")
        contingents.Columns.Add("accomcont_UniId", GetType(Integer))
        contingents.Columns.Add("accomcont_accomroomtype_UniId", GetType(Integer))
        contingents.Columns.Add("accomcont_Date", GetType(Date))
        ' Contingents differ only in room type, so asking for type 4 must return 41 alone.
        contingents.Rows.Add(41, 4, New Date(2027, 6, 6))
        contingents.Rows.Add(42, 5, New Date(2027, 6, 6))
        ' The extended catalogue is written back before the server starts, so the server reads
        ' these tables.
        catalog.WriteXml(Path.Combine(store, "catalog.xml"), XmlWriteMode.WriteSchema)

        Using StartNutra(store, Password)
            Dim nutra As New NutraComm()
            Assert.True(nutra.Login())
            Dim args As New Hashtable()
            args("trag_UniId") = 1
            args("DateFrom") = New Date(2027, 6, 1)
            args("DateTo") = New Date(2027, 6, 7)
            args("program_UniId") = 11
            ' no ServiceFilterType or DateFilterType: they go as 0, all types starting between the dates
            Assert.Equal(New Integer() {21}, nutra.GetServices(args).Tables("nutService").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("service_UniId"))).ToArray())
            ' The same Hashtable carries the earlier keys on. Each query must pick out only the
            ' keys it uses.
            args("TurnTransGroupId") = New String() {"BUS-1"}
            args("OnlyTransport") = True
            args("ReservationDS") = New DataSet()
            Assert.Equal(New Integer() {31}, nutra.GetTransportStages(args).Tables("nutTransportStage").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("stage_UniId"))).ToArray())
            args("accomroomtype_UniId") = 4
            Assert.Equal(New Integer() {41}, nutra.GetAccomCont(args).Tables("nutAccomCont").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("accomcont_UniId"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefusedAndNothingIsRead()
        ' The database gets a wrong password while the store keeps the right one, so the server
        ' refuses the login.
        Using StartNutra(NewStore(), "rossz-jelszó")
            Dim nutra As New NutraComm()
            Assert.False(nutra.Login())
            ' Without a session the catalogue read returns Nothing.
            Assert.Null(nutra.GetCatalogProgram())
        End Using
    End Sub

End Class

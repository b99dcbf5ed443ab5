' Sends bookkeeping invoices built from local DataRowView and DataTable data to four SOAP
' services: Base for sessions, Kozos for accounting periods, Ugyfel for partners, addresses and
' bank accounts, and Szamla for inserting or reversing documents. The constructor fixes whether
' the test or live server and database are used. InitSession must run before SendDocument, because
' it sets the session id and connection records that every later remote call passes, and
' CloseSession ends the session. For a normal invoice the partner's remote ID is resolved through
' the local istClient table, and a newly found or created ID is written back there.
Imports CaltaVik
Imports System.IO.Compression
Imports System.Text.Encoding

Public Class LibraSender
    Inherits AbstractModel

    Private Const SQL_SELECT_CLIENT_LIBRACODE As String = "SELECT client_TechId, client_LibraCode FROM istClient WHERE client_UniId = @client_UniId "
    ''' <summary>
    ''' Both placeholders are substituted as text in UpdateClientLibraCode; the code placeholder
    ''' sits inside quotes, so the value is quote-escaped there before substitution.
    ''' </summary>
    Private Const SQL_UPDATE_CLIENT_LIBRACODE As String = "UPDATE istClient SET client_LibraCode = '@client_LibraCode' WHERE client_TechId = @client_TechId "

    ''' <summary>
    ''' Four service wrappers, created once in InitServices; their URLs differ only in path, while
    ''' the host comes from testservername or liveservername.
    ''' </summary>
    Private service_base As My_Base_WebService
    Private service_kozos As My_Kozos_WebService
    Private service_ugyfel As My_Ugyfel_WebService
    Private service_szamla As My_Szamla_WebService

    Private istest As Boolean = False
    Private serveralias As String = "%server%"
    Private url_base As String = "http://" & serveralias & "/L3sInterfaceSOAPServer/soap/IL3sInterfaceSOAPServer"
    Private url_kozos As String = "http://" & serveralias & "/L3sInterfaceSOAPServer_Kozos/soap/IL3sInterfaceSOAPServer_Kozos"
    Private url_ugyfel As String = "http://" & serveralias & "/L3sInterfaceSOAPServer_Ugyfel/soap/IL3sInterfaceSOAPServer_Ugyfel"
    Private url_szamla As String = "http://" & serveralias & "/L3sInterfaceSOAPServer_Szamla/soap/IL3sInterfaceSOAPServer_Szamla"

    Private testservername As String = ""
    Private liveservername As String = ""
    Private user As String = ""
    Private password As String = ""
    Private startsessiondb As String = ""
    Private testplddb As String = ""
    Private liveplddb As String = ""

    ''' <summary>
    ''' ConnL3S is used only to start the session against startsessiondb; the four ConnPld records
    ''' carry the same credentials but point at the test or live pld database, and they are the ones
    ''' passed with every data call.
    ''' </summary>
    Private ConnL3S As Base_WebService.TConn
    Private ConnPld_Base As Base_WebService.TConn
    Private ConnPld_Kozos As Kozos_WebService.TConn
    Private ConnPld_Ugyfel As Ugyfel_WebService.TConn
    Private ConnPld_Szamla As Szamla_WebService.TConn
    ''' <summary>
    ''' Stays empty until InitSession gets a response; CloseSession relies on the empty value to
    ''' skip closing a session that was never started.
    ''' </summary>
    Private sessionid As String = ""

    Sub New(ByVal conn As SqlClient.SqlConnection, ByVal _istest As Boolean, ByVal _testservername As String, ByVal _liveservername As String, ByVal _user As String, ByVal _password As String, _
            ByVal _startsessiondb As String, ByVal _testplddb As String, ByVal _liveplddb As String)
        MyBase.New(conn)

        istest = _istest
        testservername = _testservername
        liveservername = _liveservername
        user = _user
        password = _password
        startsessiondb = _startsessiondb
        testplddb = _testplddb
        liveplddb = _liveplddb

        ' Services get their URLs here, but no remote call is made until InitSession.
        InitServices()
    End Sub
    Private Sub InitServices()
        service_base = New My_Base_WebService
        service_kozos = New My_Kozos_WebService
        service_ugyfel = New My_Ugyfel_WebService
        service_szamla = New My_Szamla_WebService
        ' istest is fixed at construction, so all four services always point at the same host.
        If istest Then
            service_base.Url = url_base.Replace(serveralias, testservername)
            service_kozos.Url = url_kozos.Replace(serveralias, testservername)
            service_ugyfel.Url = url_ugyfel.Replace(serveralias, testservername)
            service_szamla.Url = url_szamla.Replace(serveralias, testservername)
        Else
            service_base.Url = url_base.Replace(serveralias, liveservername)
            service_kozos.Url = url_kozos.Replace(serveralias, liveservername)
            service_ugyfel.Url = url_ugyfel.Replace(serveralias, liveservername)
            service_szamla.Url = url_szamla.Replace(serveralias, liveservername)
        End If
    End Sub
    ''' <summary>
    ''' Must be called before SendDocument. StartSession yields the session id, and InitPldDb needs
    ''' that id, so the two steps cannot be swapped.
    ''' </summary>
    Public Sub InitSession()
        ConnL3S = New Base_WebService.TConn
        ConnL3S.DBUser = user
        ConnL3S.DBPassword = password
        ConnL3S.DBAlias = startsessiondb
        Dim startsessionresponse As Base_WebService.TSessionResponse = service_base.StartSession(ConnL3S)
        sessionid = startsessionresponse.Data.SessionID
        InitPldDb()
    End Sub
    Public Sub CloseSession()
        ' Safe to call more than once only in the sense that it does nothing when no session id
        ' was ever obtained.
        If Not service_base Is Nothing AndAlso Not sessionid = "" Then
            service_base.CloseSession(sessionid)
        End If
    End Sub
    ''' <summary>
    ''' One connection record per service is needed because each proxy defines its own TConn class;
    ''' only the Base record is sent to InitPldDB, the other three are reused by later calls on
    ''' their own services.
    ''' </summary>
    Private Sub InitPldDb()
        ConnPld_Base = New Base_WebService.TConn
        ConnPld_Kozos = New Kozos_WebService.TConn
        ConnPld_Ugyfel = New Ugyfel_WebService.TConn
        ConnPld_Szamla = New Szamla_WebService.TConn

        ConnPld_Base.DBUser = user
        ConnPld_Kozos.DBUser = user
        ConnPld_Ugyfel.DBUser = user
        ConnPld_Szamla.DBUser = user

        ConnPld_Base.DBPassword = password
        ConnPld_Kozos.DBPassword = password
        ConnPld_Ugyfel.DBPassword = password
        ConnPld_Szamla.DBPassword = password

        If istest Then
            ConnPld_Base.DBAlias = testplddb
            ConnPld_Kozos.DBAlias = testplddb
            ConnPld_Ugyfel.DBAlias = testplddb
            ConnPld_Szamla.DBAlias = testplddb
        Else
            ConnPld_Base.DBAlias = liveplddb
            ConnPld_Kozos.DBAlias = liveplddb
            ConnPld_Ugyfel.DBAlias = liveplddb
            ConnPld_Szamla.DBAlias = liveplddb
        End If

        Dim conntestplddbresponse As Base_WebService.TTestConnectResponse = service_base.InitPldDB(sessionid, ConnPld_Base)
    End Sub

    ''' <summary>
    ''' Routes on IsStorno: a reversal sends only head fields and ignores the details, a normal
    ''' invoice sends head plus lines. Either way a single document is wrapped in a one-element
    ''' array, and the ID of the first response entry is returned.
    ''' </summary>
    Public Function SendDocument(ByVal documenthead As DataRowView, ByVal documentdetails As DataTable) As String
        If CType(documenthead("IsStorno"), Boolean) Then
            Dim StornoDocument(0) As Szamla_WebService.TSztornoBizonylatRemotable
            StornoDocument(0) = BuildStornoDocument(documenthead)
            Dim StornoResponse As Szamla_WebService.TBizonylatSztornoResponse = service_szamla.BizonylatSztorno(sessionid, ConnPld_Szamla, StornoDocument)
            Return StornoResponse.Data(0).ID
        Else
            Dim Document(0) As Szamla_WebService.TBizonylatRemotable
            Document(0) = BuildDocument(documenthead, documentdetails)
            Dim InsertResponse As Szamla_WebService.TInsertBizonylatResponse = service_szamla.InsertBizonylat(sessionid, ConnPld_Szamla, Document)
            Return InsertResponse.Data(0).ID
        End If
    End Function

#Region "storno"
    Private Function BuildStornoDocument(ByVal documenthead As DataRowView) As Szamla_WebService.TSztornoBizonylatRemotable
        Dim StornoDocument As New Szamla_WebService.TSztornoBizonylatRemotable

        ' The reversal points at an earlier document through StornozottSzamlaID and carries its
        ' own dates, number and Egyeb1 text; no partner or line data is sent.
        StornoDocument.ID = CType(documenthead("StornozottSzamlaID"), String)
        StornoDocument.Telj = CType(documenthead("TeljDate"), String)
        StornoDocument.KDat = CType(documenthead("KDatDate"), String)
        StornoDocument.Kelt = CType(documenthead("KeltDate"), String)
        StornoDocument.Esed = CType(documenthead("EsedDate"), String)
        StornoDocument.AfabKDat = CType(documenthead("AfabKDat"), String)
        StornoDocument.Bizszam = CType(documenthead("Bizszam"), String)
        StornoDocument.Egyeb1 = CType(documenthead("Egyeb1"), String)

        Return StornoDocument
    End Function
#End Region

#Region "document and detail"
    Private Function BuildDocument(ByVal documenthead As DataRowView, ByVal documentdetails As DataTable) As Szamla_WebService.TBizonylatRemotable
        Dim Document As New Szamla_WebService.TBizonylatRemotable

        ' The partner table is fetched before the head is built, even when PartnerUniId is 0, in
        ' which case HandleClientLibra does not read it.
        BuildDocumentHead(Document, documenthead, GetClientLibraCodeTable(CType(documenthead("PartnerUniId"), Integer)))
        BuildDocumentDetail(Document, documenthead, documentdetails)

        Return Document
    End Function
    Private Sub BuildDocumentHead(ByVal document As Szamla_WebService.TBizonylatRemotable, ByVal documenthead As DataRowView, ByVal clientlibracodetable As DataTable)
        ' The accounting period is looked up by the fulfilment date, so a date with no matching
        ' period aborts the send through GetIdoszakokException.
        document.FKISZ_ID = GetIdoszak(CType(documenthead("TeljDate"), String))
        ' Ugyf_ID must be set before the client address and bank lines below, which pass it as the
        ' owning client.
        document.Ugyf_ID = HandleClientLibra(documenthead, clientlibracodetable)
        ' The seller side always uses client ID "0" with the Center columns; its bank account is
        ' attached only when CenterAccountNumber is non-empty.
        document.SCim_Gysor = HandleAddress("0", documenthead)
        If documenthead("CenterAccountNumber") <> "" Then
            document.SBank_Gysor = HandleBankAccount("0", documenthead)
        End If
        ' Client address and bank account are optional; each is resolved against the partner ID
        ' just obtained, reusing a matching remote record or creating one.
        If documenthead("ClientAddress") <> "" Then document.UCim_Gysor = HandleAddress(document.Ugyf_ID, documenthead)
        If documenthead("ClientAccountNumber") <> "" Then document.UBank_Gysor = HandleBankAccount(document.Ugyf_ID, documenthead)

        document.Iktip_Kod = CType(documenthead("Iktip_Kod"), String)
        document.Ikt_T_Kod = CType(documenthead("Ikt_T_Kod"), String)
        document.Jell_Kod = CType(documenthead("Jell_Kod"), String)
        document.SV = CType(documenthead("SV"), String)
        document.Afabev = CType(documenthead("Afabev"), String)
        document.Csomag = CType(documenthead("Csomag"), String)
        document.Hivszam = CType(documenthead("Hivszam"), String)
        document.Bizszam = CType(documenthead("Bizszam"), String)

        document.Telj = CType(documenthead("TeljDate"), String)
        document.KDat = CType(documenthead("KDatDate"), String)
        document.Kelt = CType(documenthead("KeltDate"), String)
        document.Esed = CType(documenthead("EsedDate"), String)
        document.AfabKDat = CType(documenthead("AfabKDat"), String)
        ' Payment mode IDs not handled by GetFizetesiModKod leave FMod_Kod as Nothing.
        document.FMod_Kod = GetFizetesiModKod(CType(documenthead("paymode_UniId"), Integer))

        document.Brutto = CType(documenthead("Brutto"), String)
        document.Biztip = CType(documenthead("Biztip"), String)
        document.Erv = CType(documenthead("Erv"), String)
        document.Igaz = CType(documenthead("Igaz"), String)
    End Sub
    ''' <summary>
    ''' Each detail row yields one item line and one or two ledger lines, all appended to the arrays
    ''' already on the document.
    ''' </summary>
    Private Sub BuildDocumentDetail(ByVal document As Szamla_WebService.TBizonylatRemotable, ByVal documenthead As DataRowView, ByVal documentdetails As DataTable)
        ' TetelSzam numbers rows from 1 and ties each ledger line to its item through AlrSor; the
        ' two index counters run separately because Fokonyv can grow faster than Tetelek.
        Dim TetelSzam As Integer = 0
        Dim LastTetelIndex As Integer = -1
        Dim LastFokIndex As Integer = -1
        For Each documentdetail As DataRow In documentdetails.Rows
            TetelSzam += 1

            #Region "BZTETEL"
            Dim Bzt As New Szamla_WebService.TBizonylatTetelRemotable

            Bzt.Tipus = CType(documentdetail("Tipus"), String)
            Bzt.Afa_Kulcs = CType(documentdetail("Afa_Kulcs"), String)
            Bzt.Alap = CType(documentdetail("Alap"), String)
            Bzt.Ado = CType(documentdetail("Ado"), String)
            Bzt.Szoveg = CType(documentdetail("Szoveg"), String)
            Bzt.Kod1 = CType(documentdetail("Kod1"), String)
            Bzt.PU_Afatipus_ID = CType(documentdetail("AfaTipus"), String)

            LastTetelIndex += 1
            ' ReDim Preserve grows the array by one while keeping earlier entries; with no detail
            ' rows neither array is assigned here.
            ReDim Preserve document.Tetelek(LastTetelIndex)
            document.Tetelek(LastTetelIndex) = Bzt
            #End Region

            #Region "FOKONYV"
            Dim Fok As New Szamla_WebService.TFokonyviTetelRemotable

            ' Net ledger line: the head's ClientBookingCode paired with the row's FokonyviSzam,
            ' Alap as Tartozik and the string "0" as Kovetel.
            Fok.AlrSor = TetelSzam.ToString
            Fok.Szla = CType(documenthead("ClientBookingCode"), String)
            Fok.ESzla = CType(documentdetail("FokonyviSzam"), String)
            Fok.Tartozik = CType(documentdetail("Alap"), String)
            Fok.Kovetel = CType(0, String)
            Fok.Gytip = "A"
            Fok.Gysor = "1"
            Fok.Minosit1 = CType(documentdetail("Minosit1"), String)
            Fok.EMinosit1 = CType(documentdetail("EMinosit1"), String)

            LastFokIndex += 1
            ReDim Preserve document.Fokonyv(LastFokIndex)
            document.Fokonyv(LastFokIndex) = Fok

            ' A second ledger line is added only when Ado is non-zero. Example: rows with Ado 270
            ' and Ado 0 give 2 Tetelek and 3 Fokonyv entries with AlrSor "1", "1", "2".
            If documentdetail("Ado") <> 0 Then
                Dim FokAfa As New Szamla_WebService.TFokonyviTetelRemotable

                FokAfa.AlrSor = TetelSzam.ToString
                FokAfa.Szla = CType(documenthead("ClientBookingCode"), String)
                FokAfa.ESzla = CType(documentdetail("AfaFokonyviSzam"), String)
                FokAfa.Tartozik = CType(documentdetail("Ado"), String)
                FokAfa.Kovetel = CType(0, String)
                FokAfa.Gytip = "D"
                FokAfa.Gysor = "1"

                ' EMEgyseg joins "AF" with the row's Afa_Kulcs value, e.g. 27 gives "AF27";
                ' EMertek repeats the row's Alap.
                FokAfa.EMEgyseg = CType("AF" & documentdetail("Afa_Kulcs"), String)
                FokAfa.EMertek = CType(documentdetail("Alap"), String)

                FokAfa.Minosit1 = CType(documentdetail("Minosit1"), String)
                FokAfa.EMinosit1 = CType(documentdetail("EMinosit1"), String)

                LastFokIndex += 1
                ReDim Preserve document.Fokonyv(LastFokIndex)
                document.Fokonyv(LastFokIndex) = FokAfa
            End If
            #End Region
        Next
    End Sub
    Private Function GetIdoszak(ByVal datum As String) As String
        ' Periods are queried by the "datum" field; when several come back, only the first one's
        ' ID is used.
        Dim GetIdoszakokResponse As Kozos_WebService.TGetIdoszakokResponse = service_kozos.GetIdoszakok(sessionid, ConnPld_Kozos, "datum", datum)
        If GetIdoszakokResponse.Data.Length = 0 Then Throw New GetIdoszakokException("Nem található időszak!")
        Return GetIdoszakokResponse.Data(0).ID
    End Function
    ''' <summary>
    ''' Several IDs share a code (2 and 8 both give "4"), 5 to 7, 9, 10 and 12 to 19 give an empty
    ''' code, and any ID not listed, such as 11 or 20, returns Nothing.
    ''' </summary>
    Private Function GetFizetesiModKod(ByVal paymode_UniId As Integer) As String
        Select Case paymode_UniId
            Case 1
                Return "3"
            Case 2
                Return "4"
            Case 3
                Return "6"
            Case 4
                Return "X"
            Case 5, 6, 7
                Return ""
            Case 8
                Return "4"
            Case 9, 10, 12 To 19
                Return ""
        End Select
        Return Nothing
    End Function
#End Region

#Region "handle client"
    Private Function GetClientLibraCodeTable(ByVal PartnerUniId As Integer) As DataTable
        ' Reuses the inherited DataAdapter and Connection; the command timeout is copied from the
        ' connection's timeout value.
        DataAdapter.SelectCommand = New SqlClient.SqlCommand(SQL_SELECT_CLIENT_LIBRACODE.Replace("@client_UniId", PartnerUniId.ToString), Connection)
        DataAdapter.SelectCommand.CommandTimeout = Connection.ConnectionTimeout

        Dim ClientLibraCodeTable As New DataTable
        DataAdapter.Fill(ClientLibraCodeTable)
        Return ClientLibraCodeTable
    End Function
    ''' <summary>
    ''' Order of resolution: PartnerUniId 0 uses ClientCodeKP directly; otherwise a stored code from
    ''' istClient wins, then a remote match by tax number, then a newly inserted remote client.
    ''' </summary>
    Private Function HandleClientLibra(ByVal documentdatarowview As DataRowView, ByVal clientlibracodetable As DataTable) As String
        If CType(documentdatarowview("PartnerUniId"), Integer) = 0 Then
            Return CType(documentdatarowview("ClientCodeKP"), String)
        Else
            ' For a non-zero PartnerUniId the table must have at least one row, since Rows(0) is
            ' read here and again for client_TechId below.
            If CType(clientlibracodetable.Rows(0)("client_LibraCode"), String).Length > 0 Then Return CType(clientlibracodetable.Rows(0)("client_LibraCode"), String)

            Dim ClientLibraID As String = ""
            ' Without a tax number, or when the lookup finds no client, ClientLibraID stays empty
            ' and a new remote client is inserted.
            If CType(documentdatarowview("ClientTaxNumber"), String).Length > 0 Then ClientLibraID = GetClientIDFromLibraByTaxnumber(CType(documentdatarowview("ClientTaxNumber"), String))
            If ClientLibraID = "" Then ClientLibraID = InsertClientToLibra(documentdatarowview)
            ' Storing the ID in istClient lets the next document for this partner return at the
            ' stored-code check above without remote lookups.
            UpdateClientLibraCode(CType(clientlibracodetable.Rows(0)("client_TechId"), Integer), ClientLibraID)
            Return ClientLibraID
        End If
    End Function
    Private Function GetClientIDFromLibraByTaxnumber(ByVal taxnumber As String) As String
        Dim GetUgyfelekResponse As Ugyfel_WebService.TGetUgyfelekResponse = service_ugyfel.GetUgyfelek(sessionid, ConnPld_Ugyfel, "Adoszam", taxnumber)
        ' With several clients sharing the tax number, the first returned one is taken.
        If GetUgyfelekResponse.Data.Length > 0 Then Return GetUgyfelekResponse.Data(0).ID
        Return ""
    End Function
    Private Function GetClientFromLibraByID(ByVal ID As String) As Ugyfel_WebService.TGetUgyfelResponse
        Return service_ugyfel.GetUgyfel(sessionid, ConnPld_Ugyfel, ID)
    End Function
    Private Function InsertClientToLibra(ByVal documentdatarowview As DataRowView) As String
        Dim Ugyfel As New Ugyfel_WebService.TUgyfelRemotable

        Ugyfel.Kod = CType(documentdatarowview("ClientCode"), String)
        Ugyfel.Megn = CType(documentdatarowview("ClientName"), String)
        Ugyfel.Nemz = CType(documentdatarowview("ClientCountryCode"), String)
        ' Jelleg is "G" when a tax number is present, otherwise "S"; Kod and Kulso_Kod both
        ' receive ClientCode.
        Ugyfel.Jelleg = CType(IIf(CType(documentdatarowview("ClientTaxNumber"), String).Length > 0, "G", "S"), String)
        Ugyfel.Kulso_Kod = CType(documentdatarowview("ClientCode"), String)
        Ugyfel.Adoszam = CType(documentdatarowview("ClientTaxNumber"), String)

        Dim ugyfelek(0) As Ugyfel_WebService.TUgyfelRemotable
        ugyfelek(0) = Ugyfel

        Dim InsertUgyfelResponse As Ugyfel_WebService.TIDkResponse = service_ugyfel.InsertUgyfel(sessionid, ConnPld_Ugyfel, ugyfelek)
        Return InsertUgyfelResponse.Data(0).ID
    End Function
    Private Sub UpdateClientLibraCode(ByVal client_TechId As Integer, ByVal clientlibracode As String)
        Dim SQL As String = SQL_UPDATE_CLIENT_LIBRACODE

        SQL = SQL.Replace("@client_TechId", client_TechId.ToString)
        ' Single quotes are doubled because the template places the value inside quotes, e.g. AB'C
        ' is written as 'AB''C'.
        SQL = SQL.Replace("@client_LibraCode", Replace(clientlibracode, "'", "''"))

        Globals.ExecuteNonQurey(SQL, Connection, False)
    End Sub
    ''' <summary>
    ''' ugyf_id "0" selects the Center columns, any other ID the Client columns. Returns the Gysor
    ''' of a remote address matching on country, postcode, city and street, or inserts a new address
    ''' and returns the Gysor the service assigns.
    ''' </summary>
    Private Function HandleAddress(ByVal ugyf_id As String, ByVal documentdatarowview As DataRowView) As String
        Dim Orszagkod As String = CType(IIf(ugyf_id = "0", documentdatarowview("CenterCountryCode"), documentdatarowview("ClientCountryCode")), String)
        Dim Irsz As String = CType(IIf(ugyf_id = "0", documentdatarowview("CenterPostCode"), documentdatarowview("ClientPostCode")), String)
        Dim Varos As String = CType(IIf(ugyf_id = "0", documentdatarowview("CenterCity"), documentdatarowview("ClientCity")), String)
        Dim Utca As String = CType(IIf(ugyf_id = "0", documentdatarowview("CenterAddress"), documentdatarowview("ClientAddress")), String)

        Dim GetUgyfelResponse As Ugyfel_WebService.TGetUgyfelResponse = GetClientFromLibraByID(ugyf_id)
        For Each ugyfelCim As Ugyfel_WebService.TUgyfelCimRemotable In GetUgyfelResponse.Data.Cimek
            ' Matching compares Utca_Interface, not Utca, against the street value.
            If ugyfelCim.Orszagkod = Orszagkod AndAlso ugyfelCim.Irsz = Irsz AndAlso ugyfelCim.Varos = Varos AndAlso ugyfelCim.Utca_Interface = Utca Then Return ugyfelCim.Gysor
        Next

        Dim ugyfelCimek(0) As Ugyfel_WebService.TUgyfelCimRemotable

        Dim Ugyfcim As New Ugyfel_WebService.TUgyfelCimRemotable
        Ugyfcim.Ugyf_ID = ugyf_id
        ' Gysor is left empty on insert; the service assigns it and returns it in the response.
        Ugyfcim.Gysor = ""
        Ugyfcim.Cimtip_Kod = "S"
        Ugyfcim.Orszagkod = Orszagkod
        Ugyfcim.Irsz = Irsz
        Ugyfcim.Varos = Varos
        Ugyfcim.Utca = Utca
        ' Because this is the field compared above, a later send with the same street finds this
        ' address instead of inserting another.
        Ugyfcim.Utca_Interface = Utca        '<-- ez mértékadó
        ugyfelCimek(0) = Ugyfcim

        Dim InsertUgyfelCimResponse As Ugyfel_WebService.TUgyf_IDGySorIDkResponse = service_ugyfel.InsertUgyfelCim2(sessionid, ConnPld_Ugyfel, ugyfelCimek)
        Return InsertUgyfelCimResponse.Data(0).GySor
    End Function
    ''' <summary>
    ''' Same find-or-insert pattern as HandleAddress, but accounts are matched only on PFJSZ, taken
    ''' from the Center or Client account number by the same "0" rule.
    ''' </summary>
    Private Function HandleBankAccount(ByVal ugyf_id As String, ByVal documentdatarowview As DataRowView) As String
        Dim PFJSZ As String = CType(IIf(ugyf_id = "0", documentdatarowview("CenterAccountNumber"), documentdatarowview("ClientAccountNumber")), String)

        Dim GetUgyfelResponse As Ugyfel_WebService.TGetUgyfelResponse = GetClientFromLibraByID(ugyf_id)
        For Each Ubank As Ugyfel_WebService.TUgyfelBankRemotable In GetUgyfelResponse.Data.Bankok
            If Ubank.PFJSZ = PFJSZ Then Return Ubank.Gysor
        Next

        Dim ugyfelBankok(0) As Ugyfel_WebService.TUgyfelBankRemotable

        Dim UgyfelBank As New Ugyfel_WebService.TUgyfelBankRemotable
        UgyfelBank.Ugyf_ID = ugyf_id
        UgyfelBank.Gysor = ""
        UgyfelBank.PFJSZ = PFJSZ
        ugyfelBankok(0) = UgyfelBank

        Dim InsertUgyfelBankResponse As Ugyfel_WebService.TUgyf_IDGySorIDkResponse = service_ugyfel.InsertUgyfelBank2(sessionid, ConnPld_Ugyfel, ugyfelBankok)
        Return InsertUgyfelBankResponse.Data(0).GySor
    End Function
#End Region

End Class

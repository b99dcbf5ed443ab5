''' <summary>
''' Lets the user pick one client linked to a reservation and exposes the choice to the caller. On
''' load, the reservation's res_Several flag decides the source: if set, clients come straight from
''' its detail rows; otherwise three queries collect clients reached through program services,
''' accommodations and transport lines into one table. A query for client -10 starts a second table,
''' the collected rows are copied in without repeating a client, and the list is bound to it sorted
''' by name. After OK, the caller reads Client_TechId and Resdet_UniId from the current list
''' selection.
''' </summary>
Public Class ClientDialog

    Private Reservation_TechId As Integer
    Private unireptype_UniId As Integer

    Public Sub New(ByVal Reservation_TechId As Integer, ByVal unireptype_UniId As Integer)
        ' Chains to the one-argument constructor so the reservation id is set and
        ' InitializeComponent runs exactly once, then stores the extra id.
        Me.New(Reservation_TechId)
        Me.unireptype_UniId = unireptype_UniId
    End Sub
    Public Sub New(ByVal Reservation_TechId As Integer)
        MyBase.New()

        Me.Reservation_TechId = Reservation_TechId
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public ReadOnly Property Client_TechId() As Integer
        Get
            ' The value comes from the client_TechId column set as ValueMember in Load; with no
            ' selection, CInt(Nothing) yields 0.
            Return CInt(ClientLB.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property Resdet_UniId() As Integer
        Get
            ' The list is bound to a DataView, so each item is a DataRowView; this needs a
            ' selected item, otherwise indexing the Nothing result throws.
            Return CInt(CType(ClientLB.SelectedItem, DataRowView)("resdet_UniId"))
        End Get
    End Property
    Private Sub ClientDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DT As New DataTable
        If CBool(ExecuteScalar("SELECT res_Several FROM istReservation WHERE res_sysactive=1 AND res_TechId=" & Reservation_TechId.ToString, Nothing, False, -1)) Then
            ' Nested REPLACE removes CR and LF characters so each client name shows on a single
            ' list line.
            ExecuteReader("SELECT DISTINCT client_TechId, REPLACE(REPLACE(client_Name, CHAR(13), ''), CHAR(10),'') AS client_Name, /*0 AS*/ resdet_UniId FROM istReservationDetail, istClient WHERE client_TechId=resdet_client_TechId AND client_SysActive=1 AND resdet_SysActive=1 AND resdet_res_TechId=" & Reservation_TechId.ToString, Nothing, DT, False, Nothing, -1)
        Else
            'Reservation types with services (flight, transfer, program, etc.)
            ExecuteReader("SELECT DISTINCT client_TechId, REPLACE(REPLACE(client_Name, CHAR(13), ''), CHAR(10),'') AS client_Name, resdet_UniId FROM istReservationDetail,istProgramService, istClient WHERE resdet_progserv_UniId=progserv_UniId AND client_TechId=progserv_client_TechId AND client_SysActive=1 AND resdet_SysActive=1 AND resdet_res_TechId=" & Reservation_TechId.ToString, Nothing, DT, False, Nothing, -1)
            'Reservation types with accommodations
            ExecuteReader("SELECT DISTINCT client_TechId, REPLACE(REPLACE(client_Name, CHAR(13), ''), CHAR(10),'') AS client_Name, resdet_UniId FROM istReservationDetail,istProgramService, istAccomodation, istClient WHERE resdet_progserv_UniId=progserv_UniId AND progserv_accom_UniId=accom_UniId AND client_TechId=accom_client_TechId AND client_SysActive=1 AND resdet_SysActive=1 AND resdet_res_TechId=" & Reservation_TechId.ToString, Nothing, DT, False, Nothing, -1)
            'Reservation types with transport
            ExecuteReader("SELECT DISTINCT client_TechId, REPLACE(REPLACE(client_Name, CHAR(13), ''), CHAR(10),'') AS client_Name, resdet_UniId FROM istReservationDetail, istReservationDetailCont, istTransportLine, istTransportCont, istClient WHERE resdet_UniId = resdetcont_resdet_UniId AND transcont_transline_UniId = transline_UniId AND resdetcont_transcont_UniId = transcont_UniId AND client_TechId = transline_client_TechId AND client_SysActive = 1 AND resdet_SysActive=1 AND resdet_res_TechId=" & Reservation_TechId.ToString, Nothing, DT, False, Nothing, -1)
        End If
        Dim DT2 As New DataTable
        'résztavevők
        ExecuteReader("SELECT client_TechId, client_Name, 0 AS resdet_UniId FROM istClient WHERE client_TechId=-10", Nothing, DT2, False, Nothing, -1)

        For Each R As DataRow In DT.Rows
            ' Keeps one row per client. If client 7 appears with resdet 3 and then resdet 5, only
            ' the row with 3 is kept, so Resdet_UniId returns 3.
            If DT2.Select("client_TechId=" & R.Item("client_TechId").ToString).Length = 0 Then
                DT2.ImportRow(R)
            End If
        Next

        Dim DV As DataView = DT2.DefaultView
        DV.Sort = "client_Name"
        ClientLB.DataSource = DV

        ClientLB.DisplayMember = "client_Name"
        ClientLB.ValueMember = "client_TechId"


        ' OK stays disabled when neither the -10 client nor any reservation client was found.
        OKBTN.Enabled = DT2.Rows.Count > 0
    End Sub
    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        ' Setting DialogResult is what ShowDialog returns to the caller.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class

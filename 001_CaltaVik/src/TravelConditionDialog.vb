''' <summary>
''' Lists the active travel conditions from the database in a list box sorted by name, and exposes
''' the chosen condition's id to the caller. The caller passes a connection to the constructor. The
''' list is only filled in the Load handler, so reading Travcond_UniId before the form loads returns
''' -1.
''' </summary>
Public Class TravelConditionDialog

#Region "Constants"

    Private Const SqlTravelCondition As String = "SELECT travcond_UniId, travcond_SysActive, travcond_Name FROM istTravelCondition WHERE travcond_SysActive=1"

#End Region

#Region "Private/Protected Members"

    Private Connection As SqlClient.SqlConnection

#End Region

#Region "Constructor(s)"

    Public Sub New(ByVal connection As SqlClient.SqlConnection)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.Connection = connection
    End Sub

#End Region 'Constructor(s)

#Region "Properties"

    Public ReadOnly Property Travcond_UniId() As Integer
        Get
            ' An empty list, either because no active rows exist or because Load has not run,
            ' gives -1 instead of casting a missing selection.
            If lbTravelConditions.Items.Count = 0 Then
                Return -1
            Else
                ' SelectedValue holds travcond_UniId because of the ValueMember set in Init.
                Return CType(lbTravelConditions.SelectedValue, Integer)
            End If
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

    Private Sub TravelConditionDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
    End Sub

    Private Sub Init()
        Dim sdaTravelCondition As New SqlClient.SqlDataAdapter(SqlTravelCondition, Connection)
        Dim tblTravelCondition As New DataTable("istTravelCondition")
        ' Fill opens the connection if it is closed and closes it again afterwards, so the caller
        ' need not open it.
        sdaTravelCondition.Fill(tblTravelCondition)

        Dim dvTravelCondition As New DataView
        dvTravelCondition.Table = tblTravelCondition
        ' The list order comes from this view, not from the query, which has no ORDER BY.
        dvTravelCondition.Sort = "travcond_Name ASC"

        lbTravelConditions.DataSource = dvTravelCondition
        lbTravelConditions.DisplayMember = "travcond_Name"
        lbTravelConditions.ValueMember = "travcond_UniId"
    End Sub

#End Region 'Methods

End Class

''' <summary>
''' Shows a message in a form that opens collapsed to MIN_SIZE (135) after InitializeComponent. The
''' detail button toggles the height between 135 and MAX_SIZE (280), setting its image index to 1
''' when expanded and 0 when collapsed. Any height other than exactly 280, including one left by
''' resizing, counts as collapsed, so the next click expands. Callers set the message, the detail
''' text and the visibility of both buttons through properties. CloseButtonVisible is untyped and
''' converts its value to Boolean on set.
''' </summary>
Public Class MessageForm
    Private Const MAX_SIZE As Integer = 280
    Private Const MIN_SIZE As Integer = 135
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.Height = MIN_SIZE

    End Sub

    Public Property Message() As String
        Get
            Return Me.lblMessage.Text
        End Get
        Set(ByVal Value As String)
            Me.lblMessage.Text = Value
        End Set
    End Property

    Public Property CloseButtonVisible()
        Get
            Return Me.btnClose.Visible
        End Get
        Set(ByVal Value)
            Me.btnClose.Visible = CType(Value, Boolean)
        End Set
    End Property

    Public Property DetailButtonVisible() As Boolean
        Get
            Return Me.btnDetail.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.btnDetail.Visible = Value
        End Set
    End Property

    Public Property DetailText() As String
        Get
            Return Me.txtDetail.Text
        End Get
        Set(ByVal Value As String)
            Me.txtDetail.Text = Value
        End Set
    End Property

    Private Sub DetailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        If Not (Me.Height.Equals(MAX_SIZE)) Then
            Me.Height = MAX_SIZE
            Me.btnDetail.ImageIndex = 1
        Else
            Me.Height = MIN_SIZE
            Me.btnDetail.ImageIndex = 0
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

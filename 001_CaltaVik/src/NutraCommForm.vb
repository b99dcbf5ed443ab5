Public Class NutraCommForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.PictureBox1.Image = Me.ImageList1.Images(0)
        ' Swaps the designer connection for one using ConnectionString, which LoadMessages needs
        ' to load this form's texts.
        Me.connection = New System.Data.SqlClient.SqlConnection(ConnectionString)
        LoadMessages(Me.GetType.Name, Me.connection)
    End Sub

End Class

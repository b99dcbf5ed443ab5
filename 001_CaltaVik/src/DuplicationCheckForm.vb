' Shows possible duplicates next to the record being entered, using two filtered views over one
' shared table. Rows with a nonzero ID are existing matches, and the row with ID 0 is the current
' record. The caller reads the dialog result: Ignore or Cancel, or OK after the chosen match's ID
' is written back to the calling form.
Imports CaltaVik.Enums

Public Class DuplicationCheckForm
    Inherits System.Windows.Forms.Form

    Private DsFrm As New DataSet
    Private SqlCmd As New SqlClient.SqlCommand
    Private SqlDat As New SqlClient.SqlDataAdapter
    Private Table As DataTable
    Private Callform As DataForm

    Public Sub New(ByVal Callform As DataForm, ByVal Table As DataTable)
        MyBase.New()
        Me.Table = Table
        Me.Callform = Callform
        InitializeComponent()
    End Sub

    Private Sub DuplicationCheckForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MatchesView.Table = Table
        ' Splitting by ID lets both grids show the same table, so no rows are copied between them.
        MatchesView.RowFilter = "ID <> 0"
        Me.MatshesStyle.RowHeaderWidth = 15

        CurrentView.Table = Table
        CurrentView.RowFilter = "ID = 0"
        Me.CurrentStyle.RowHeaderWidth = 15

        ' Captions depend on the caller's runtime class name; any other caller type keeps the
        ' designer's captions.
        Select Case Callform.GetType.Name
            Case "isfClient"
                Text = "Vevőtörzs - Duplikáció ellenőrzés"
                MatchesGrid.CaptionText = "Talált vevők:"
                ' The form state only changes the wording of the current record's caption.
                If Callform.FormState = FormStates.Modify Then
                    CurrentGrid.CaptionText = "Módosítandó vevő:"
                Else
                    CurrentGrid.CaptionText = "Rögzítendő vevő:"
                End If
            Case "isfPassenger"
                Text = "Utastörzs - Duplikáció ellenőrzés"
                MatchesGrid.CaptionText = "Talált utasok:"
                If Callform.FormState = FormStates.Modify Then
                    CurrentGrid.CaptionText = "Módosítandó utas:"
                Else
                    CurrentGrid.CaptionText = "Rögzítendő utas:"
                End If
        End Select
    End Sub

    Private Sub SaveBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBTN.Click
        DialogResult = Windows.Forms.DialogResult.Ignore
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ChooseBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseBTN.Click
        Callform.FormState = FormStates.Browse
        ' The position comes from the binding context of the filtered MatchesView, so it indexes
        ' the view's rows, not the table's.
        Callform.ID = CInt(MatchesView.Item(BindingContext.Item(MatchesView).Position).Item("ID"))
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class

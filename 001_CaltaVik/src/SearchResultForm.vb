' Shows a parent DataForm's search result in a grid styled from the parent's column names,
' captions and widths. The parent's form type is switched to ShowForm while this form is open and
' restored on closing. Each move to another row writes that row's unique id into the parent's ID,
' and a double-click closes the form.
Imports System.ComponentModel
Partial Public NotInheritable Class SearchResultForm
    Inherits DataForm
    Private ParentDataForm As DataForm
    Private ParentTable As DataTable
    Private DataGridTableStyle As DataGridTableStyle
    ''' <summary>
    ''' Starts at -1 so the first current-cell change always differs and sets the parent's ID.
    ''' </summary>
    Private CurrentRow As Integer = -1

    Private ParentDataFormType As Enums.FormTypes

    Public Sub New(ByVal ParentDataForm As DataForm)
        MyBase.New()

        'Ez a hívás szükséges a Windows Form webtervezõhöz.
        Me.ParentDataForm = ParentDataForm
        InitializeComponent()

        'Az InitializeComponent() hívása után történjen minden egyéb inicializálás
    End Sub

    Private Sub SearchResult__InitializeDataForm() Handles MyBase._InitializeDataForm
        SetNaviButtons(True, False, False, False, False, False, True)
        ' The grid is bound again after the table is set: Mono's DataGrid, bound while the table
        ' changes, is left refusing every later change of its current row.
        SearchResultGrid.DataSource = Nothing
        Me.ParentView.Table = Me.ParentDataForm.SearchResult
        Me.ParentView.Sort = Me.ParentDataForm.ParentTableSort
        SearchResultGrid.DataSource = Me.ParentView

    End Sub

    Private Sub SearchResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ColumnStyle As Object
        Dim lC As Short
        ' Saved here so Closing can put the parent's own type back.
        ParentDataFormType = ParentDataForm.FormType
        ParentDataForm.FormType = Enums.FormTypes.ShowForm
        ' With a parent titled Partners and 12 rows, the panel reads Partners (12).
        StatusBar.Panels(0).Text = ParentDataForm.Text & " (" & ParentDataForm.SearchResult.Rows.Count.ToString & ")"
        SearchResultGrid.TableStyles.Clear()
            Dim TableStyle As New DataGridTableStyle
            ' A DataGrid applies this style only when the bound table is named Matches.
            TableStyle.MappingName = "Matches"
            TableStyle.AllowSorting = False
            TableStyle.RowHeadersVisible = True
            TableStyle.RowHeaderWidth = 15
            TableStyle.AlternatingBackColor = Color.FromArgb(255, 255, 255)
            TableStyle.BackColor = Color.FromArgb(255, 255, 225)
            TableStyle.ForeColor = Color.Black
            TableStyle.GridLineColor = SystemColors.Control
            TableStyle.HeaderBackColor = SystemColors.Control
            TableStyle.HeaderForeColor = SystemColors.ControlText
            TableStyle.LinkColor = Color.FromArgb(51, 94, 168)
            TableStyle.SelectionBackColor = Color.FromArgb(51, 94, 168)
            TableStyle.SelectionForeColor = Color.FromArgb(255, 255, 225)
            ' ColumnName, ColumnCaption and ColumnLength are read as parallel arrays sharing one
            ' index.
            For lC = 0 To ParentDataForm.ColumnName.Length - 1
                ' The first row's value picks the column kind: Boolean gets a check box, anything
                ' else, including DBNull, a text box; an empty result has no row 0 to read.
                If ParentDataForm.SearchResult.Rows(0)(ParentDataForm.ColumnName(lC)).GetType.Name = "Boolean" Then
                    ColumnStyle = New DataGridBoolColumn
                Else
                    ColumnStyle = New DataGridTextBoxColumn
                End If
                ColumnStyle.HeaderText = ParentDataForm.ColumnCaption(lC)
                ColumnStyle.NullText = ""
                ColumnStyle.Width = ParentDataForm.ColumnLength(lC)
                ColumnStyle.MappingName = ParentDataForm.ColumnName(lC)
                TableStyle.GridColumnStyles.Add(ColumnStyle)
            Next
            SearchResultGrid.TableStyles.Add(TableStyle)

    End Sub

    Private Sub SearchResult_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ParentDataForm.SearchResultFrm = Nothing
        ParentDataForm.FormType = Me.ParentDataFormType
    End Sub

    Private Sub SearchResultGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchResultGrid.CurrentCellChanged
        ' Selecting the row and pinning the cell to column 0 highlights a whole record on any
        ' click.
        If ParentDataForm.SearchResult.Rows.Count > 0 Then
            SearchResultGrid.Select(SearchResultGrid.CurrentRowIndex)
            SearchResultGrid.CurrentCell = New DataGridCell(SearchResultGrid.CurrentRowIndex, 0)
        End If
        ' Only a change of row, not of column, updates the parent's ID.
        If CurrentRow <> SearchResultGrid.CurrentRowIndex Then
            ' The id is read from the sorted view, so row indexes match the grid; a prefix of Part
            ' reads column Part_UniId.
            ParentDataForm.ID = Me.ParentView(SearchResultGrid.CurrentRowIndex).Item(ParentDataForm.ColumnPrefix & "_UniId")
            CurrentRow = SearchResultGrid.CurrentRowIndex
        End If
    End Sub
    Private Sub SearchResultGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchResultGrid.DoubleClick
        Me.Close()
    End Sub
End Class

Imports System.Drawing

''' <summary>
''' 001's own controls on a form: the grid columns of BindGrid.vb in a DataGrid over a table, called as the
''' grid calls them (Edit when a cell is entered, Commit when it is left, Paint), and the credits panel.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' Edit, Commit and Paint are protected members of DataGridColumnStyle, so this subclass
    ''' exposes them for the tests to call in the grid's order. Enter opens the editor on a row,
    ''' Leave commits it and reports whether the value was stored, and Draw paints a 100x20 cell
    ''' into a throwaway bitmap.
    ''' </summary>
    Private Class ComboColumn
        Inherits DataGridComboBoxColumn
        Public Sub Enter(ByVal cm As CurrencyManager, ByVal row As Integer)
            Edit(cm, row, New Rectangle(0, 0, 100, 20), False, Nothing, True)
        End Sub
        Public Function Leave(ByVal cm As CurrencyManager, ByVal row As Integer) As Boolean
            Return Commit(cm, row)
        End Function
        Public Sub Draw(ByVal cm As CurrencyManager, ByVal row As Integer)
            Using bmp As New Bitmap(100, 20), g As Graphics = Graphics.FromImage(bmp)
                Paint(g, New Rectangle(0, 0, 100, 20), cm, row, Brushes.White, Brushes.Black, False)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Gives the time-picker column the same Enter and Leave calls as ComboColumn; these tests do
    ''' not paint it.
    ''' </summary>
    Private Class DateColumn
        Inherits DataGridTimePickerColumn
        Public Sub Enter(ByVal cm As CurrencyManager, ByVal row As Integer)
            Edit(cm, row, New Rectangle(0, 0, 100, 20), False, Nothing, True)
        End Sub
        Public Function Leave(ByVal cm As CurrencyManager, ByVal row As Integer) As Boolean
            Return Commit(cm, row)
        End Function
    End Class

    ''' <summary>A grid on the form showing the table's second column through the given column style.</summary>
    Private Shared Function Grid(ByVal form As Form, ByVal table As DataTable, ByVal column As DataGridColumnStyle) As CurrencyManager
        ' The grid applies this style only because its MappingName equals the table's name.
        Dim style As New DataGridTableStyle() With {.MappingName = table.TableName}
        ' Only the table's second column (index 1) is shown, so each test puts an id first and the
        ' column under test second.
        column.MappingName = table.Columns(1).ColumnName
        style.GridColumnStyles.Add(column)
        Dim view As New DataGrid()
        view.TableStyles.Add(style)
        form.Controls.Add(view)
        view.DataSource = table
        ' Edit and Commit address rows through this CurrencyManager, which comes from the grid's
        ' own binding context, so row numbers match the table's rows.
        Return CType(view.BindingContext(table), CurrencyManager)
    End Function

    <Fact>
    Public Sub TheComboColumnDrawsTheLookupNameOrTheStoredCodeAndReportsTextItCannotStore()
        Dim kinds As New DataTable("kinds")
        kinds.Columns.Add("kind_Code", GetType(String))
        kinds.Columns.Add("kind_Name", GetType(String))
        kinds.Rows.Add("B", "belföldi")
        Dim table As New DataTable("utas")
        table.Columns.Add("utas_UniId", GetType(Integer))
        table.Columns.Add("utas_Kind", GetType(String))
        table.Rows.Add(1, "B")
        table.Rows.Add(2, "Z")
        table.Rows.Add(3, DBNull.Value)
        Using form As New Form()
            Dim column As New ComboColumn() With {.DataSource = kinds, .ValueMember = "kind_Code", .DisplayMember = "kind_Name"}
            Dim cm As CurrencyManager = Grid(form, table, column)
            ' Row 0 holds "B", which has a name in kinds; row 1 holds "Z", which does not, so Draw
            ' must fall back to the stored code. Both calls pass simply by not throwing.
            column.Draw(cm, 0)
            column.Draw(cm, 1)
            ' an empty cell is given a value from the list
            column.Enter(cm, 2)
            ' The combo box that Enter placed on the grid; Single fails if Enter added none or
            ' more than one.
            Dim combo As ComboBox = form.Controls(0).Controls.OfType(Of ComboBox)().Single()
            combo.SelectedValue = "B"
            ' Leave returns True and writes the selected code into the cell that held DBNull.
            Assert.True(column.Leave(cm, 2))
            Assert.Equal("B", table.Rows(2)("utas_Kind"))
        End Using

        ' text typed into a number column
        Dim rooms As New DataTable("szoba")
        rooms.Columns.Add("szoba_UniId", GetType(Integer))
        rooms.Columns.Add("szoba_Beds", GetType(Integer))
        rooms.Rows.Add(1, 2)
        Using form As New Form()
            ' The value member is an Integer column, and the DropDown style allows free text to be
            ' typed.
            Dim column As New ComboColumn() With {.DataSource = New DataView(rooms), .DisplayMember = "szoba_Beds", .ValueMember = "szoba_Beds", .DropDownStyle = ComboBoxStyle.DropDown}
            Dim cm As CurrencyManager = Grid(form, rooms, column)
            column.Enter(cm, 0)
            Dim combo As ComboBox = form.Controls(0).Controls.OfType(Of ComboBox)().Single()
            ' OnKeyPress is protected on Control, so it is invoked through reflection to make a
            ' key arrive as it would from the user before Text is set.
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(combo, {New KeyPressEventArgs("k"c)})
            combo.Text = "kettő"
            ' "kettő" cannot become an Integer, so Commit reports False and the cell keeps 2.
            Assert.False(column.Leave(cm, 0))
            Assert.Equal(2, rooms.Rows(0)("szoba_Beds"))
        End Using
    End Sub

    <Fact>
    Public Sub VisitingADateCellAfterAnotherLeavesItUnchanged()
        Dim table As New DataTable("utazas")
        table.Columns.Add("utazas_UniId", GetType(Integer))
        table.Columns.Add("utazas_Date", GetType(Date))
        table.Rows.Add(1, New Date(2027, 3, 15))
        table.Rows.Add(2, New Date(2027, 4, 20))
        ' Both rows are marked Unchanged, so any value the column writes later would show in
        ' RowState.
        table.AcceptChanges()
        Using form As New Form()
            Dim column As New DateColumn()
            Dim cm As CurrencyManager = Grid(form, table, column)
            ' One picker serves both rows; entering row 1 right after row 0 is the case where row
            ' 0's date could be carried over.
            column.Enter(cm, 0)
            column.Leave(cm, 0)
            column.Enter(cm, 1)
            column.Leave(cm, 1)
            ' the grid ends the row's edit when it moves on
            table.Rows(1).EndEdit()
            Assert.Equal(DataRowState.Unchanged, table.Rows(1).RowState)
        End Using
    End Sub

    <Fact>
    Public Sub TheCreditsPanelScrollsTheTextItWasGiven()
        Using form As New Form()
            Dim credits As New ScrollText() With {.SetText = "Utazás" & Chr(13) & "Iroda"}
            form.Controls.Add(credits)
            form.Show()
            Application.DoEvents()
            ' Showing the form and pumping messages lets the panel build itself; SetText still
            ' returns the text exactly as given.
            Assert.Equal("Utazás" & Chr(13) & "Iroda", credits.SetText)
            ' a new text scrolled again takes the place of the old labels
            credits.SetText = "Utazás" & Chr(13) & "Iroda" & Chr(13) & "Budapest"
            credits.scroll()
            ' Three lines give three controls in the panel's first child. A count of five would
            ' mean the two labels from the earlier text were kept.
            Assert.Equal(3, credits.Controls(0).Controls.Count)
        End Using
    End Sub

End Class

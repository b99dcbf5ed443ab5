Imports System.Data.SqlClient

Public Class RuleTests

    ''' <summary>
    ''' The key column is auto-increment and unique, test_ts is binary, and "_display" is a column
    ''' the generated SQL leaves out.
    ''' </summary>
    Private Shared Function TestTable() As DataTable
        Dim table As New DataTable("istTest")
        Dim id As DataColumn = table.Columns.Add("test_UniId", GetType(Integer))
        id.AutoIncrement = True
        id.Unique = True
        table.Columns.Add("test_Name", GetType(String)).MaxLength = 50
        table.Columns.Add("test_SysActive", GetType(Boolean))
        table.Columns.Add("test_ts", GetType(Byte()))
        table.Columns.Add("_display", GetType(String))
        Return table
    End Function

    <Fact>
    Public Sub InitializerWritesSelectInsertUpdateAndLogicalDelete()
        Dim init As New SqlCommandInitializer(TestTable(), "test_Name LIKE 'A%'")
        init.Init()

        ' The plain select applies only the given filter, without a test_SysActive condition, and
        ' lists every column except "_display".
        Assert.Equal("SELECT test_UniId, test_Name, test_SysActive, test_ts FROM istTest WHERE test_Name LIKE 'A%' ", init.SelectCommand.CommandText)
        ' Insert leaves out the key, sets test_SysActive to 1 and test_ts to GETDATE(), then reads
        ' the new row back by @@IDENTITY.
        Assert.Equal("INSERT INTO istTest (test_Name, test_SysActive, test_ts) VALUES (@test_Name, 1, GETDATE()) " & vbCrLf &
                     "SELECT test_UniId, test_Name, test_SysActive, test_ts FROM istTest WHERE test_UniId=@@IDENTITY", init.InsertCommand.CommandText)
        Assert.Equal("UPDATE istTest SET test_Name=@test_Name, test_SysActive=1, test_ts=GETDATE() WHERE test_UniId=@test_UniId " & vbCrLf &
                     "SELECT test_UniId, test_Name, test_SysActive, test_ts FROM istTest WHERE test_UniId=@test_UniId", init.UpdateCommand.CommandText)
        ' With a test_SysActive column, delete is an UPDATE that sets it to 0 and returns the row.
        Assert.Equal("UPDATE istTest SET test_SysActive=0, test_ts=GETDATE() WHERE test_UniId=@test_UniId" & vbCrLf &
                     "SELECT test_UniId, test_Name, test_SysActive, test_ts FROM istTest WHERE test_UniId=@test_UniId", init.DeleteCommand.CommandText)
        ' The key parameter reads the row's Original version, so update and delete still find the
        ' stored row after the key is edited in the DataTable.
        Dim key As SqlParameter = CType(init.UpdateCommand, SqlCommand).Parameters("@test_UniId")
        Assert.Equal(DataRowVersion.Original, key.SourceVersion)
    End Sub

    <Fact>
    Public Sub InitializerTypesFractionAndGuidParametersAsTheirColumns()
        Dim table As DataTable = TestTable()
        table.Columns.Add("test_Rate", GetType(Double))
        table.Columns.Add("test_Guid", GetType(Guid))
        Dim init As New SqlCommandInitializer(table)
        init.Init()

        Dim insert As SqlCommand = CType(init.InsertCommand, SqlCommand)
        ' Double maps to Float and Guid to UniqueIdentifier.
        Assert.Equal(SqlDbType.Float, insert.Parameters("@test_Rate").SqlDbType)
        Assert.Equal(SqlDbType.UniqueIdentifier, insert.Parameters("@test_Guid").SqlDbType)
    End Sub

    <Fact>
    Public Sub InitializerPagesAndCountsOnlyActiveFilteredRows()
        ' Filter, sort column, page 3 and page size 10.
        Dim init As New SqlCommandInitializer(TestTable(), "test_Name LIKE 'A%'", "test_Name", 3, 10)
        init.Init()

        ' Page 3 skips the first (3 − 1) × 10 = 20 keys and takes the next 10; the key is added to
        ' the sort so ties keep a stable order.
        Assert.Equal("SELECT TOP (10) test_UniId FROM istTest WHERE test_UniId NOT IN ( " &
                     "SELECT TOP ((3 - 1) * 10) test_UniId FROM istTest WHERE test_SysActive = 1 AND test_Name LIKE 'A%' ORDER BY test_Name, test_UniId " &
                     ") AND test_SysActive = 1 AND test_Name LIKE 'A%' ORDER BY test_Name, test_UniId ", init.SelectPageCommand.CommandText)
        Assert.Equal("SELECT COUNT(*) FROM istTest WHERE test_SysActive = 1 AND test_Name LIKE 'A%' ", init.SelectRowsCountCommand.CommandText)
    End Sub

    <Fact>
    Public Sub TableWithoutSysActiveIsDeletedForReal()
        Dim table As DataTable = TestTable()
        table.Columns.Remove("test_SysActive")
        Dim init As New SqlCommandInitializer(table)
        init.Init()

        ' Without a test_SysActive column the row is removed with a real DELETE.
        Assert.Equal("DELETE FROM istTest WHERE test_UniId=@test_UniId", init.DeleteCommand.CommandText)
        ' The exact text, trailing spaces included, is asserted.
        Assert.Equal("SELECT COUNT(*) FROM istTest     ", init.SelectRowsCountCommand.CommandText)
    End Sub

    <Fact>
    Public Sub SearchSqlComesFromTheTaggedControlsByNamePrefix()
        Using form As New Form()
            ' A Label is skipped even with the SEARCH tag.
            form.Controls.Add(New Label() With {.Name = "c_label", .Tag = "SEARCH", .Text = "Név"})
            form.Controls.Add(New System.Windows.Forms.TextBox() With {.Name = "c_name", .Tag = "SEARCH", .Text = "O'Neil"})
            form.Controls.Add(New System.Windows.Forms.TextBox() With {.Name = "n_price", .Tag = "SEARCH", .Text = "1,5"})
            form.Controls.Add(New System.Windows.Forms.TextBox() With {.Name = "c_empty", .Tag = "SEARCH", .Text = ""})
            form.Controls.Add(New System.Windows.Forms.TextBox() With {.Name = "c_city", .Tag = "", .Text = "Pécs"})
            Dim level As New ComboBox() With {.Name = "i_level", .Tag = "SEARCH"}
            level.Items.AddRange(New Object() {"", "alap", "emelt"})
            level.SelectedIndex = 2
            form.Controls.Add(level)
            Dim unset As New ComboBox() With {.Name = "i_kind", .Tag = "SEARCH"}
            unset.Items.AddRange(New Object() {"", "belföldi"})
            form.Controls.Add(unset)
            Dim box As New Panel() With {.Tag = "CONTAINER"}
            box.Controls.Add(New CheckBox() With {.Name = "active", .Tag = "SEARCH", .Checked = True})
            form.Controls.Add(box)

            ' Prefixes c_, n_ and i_ are cut from names; quotes double; "1,5" becomes 1.5; empty
            ' text, the untagged box and the unselected combo drop out; combos give SelectedIndex;
            ' the CONTAINER panel's checkbox keeps its whole name.
            Assert.Equal(", @name = 'O''Neil', @price = 1.5, @level = 2, @active = True", Globals.GenCmd(form))
        End Using
    End Sub

    <Fact>
    Public Sub NumbersAreSpelledInHungarian()
        ' Numbers go through ConvertWord as strings; negatives get a prefix word, and non-numeric
        ' or too-large input returns a message instead of words.
        Assert.Equal("kettőezer-huszonegy", Globals.ConvertWord("2021"))
        Assert.Equal("mínusz háromszáz", Globals.ConvertWord("-300"))
        Assert.Equal("egymillió", Globals.ConvertWord("1000000"))
        Assert.Equal("A megadott karaktersorozat nem szám!", Globals.ConvertWord("abc"))
        Assert.Equal("A megadott szám túl nagy!", Globals.ConvertWord("1000000000000"))
    End Sub

End Class

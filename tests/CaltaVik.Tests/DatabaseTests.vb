Imports System.Data.SqlClient

Public Class DatabaseTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test connects afresh; the Globals calls
    ''' below pass no connection of their own.
    ''' </summary>
    Private ReadOnly conn As SqlConnection = TestDatabase.Connect()

    <Fact>
    Public Sub GlobalsRunStatementsOnTheDatabase()
        ' A Guid in the name lets the row be found among rows left by earlier runs.
        Dim name As String = "Globals " & Guid.NewGuid().ToString("N")
        Globals.ExecuteNonQurey("INSERT INTO nutCenter (center_Name, center_SysActive, center_TransDayDiff) VALUES ('" & name & "', 1, 3)")

        Dim id As Object = Globals.ExecuteScalar("SELECT center_UniId FROM nutCenter WHERE center_Name = '" & name & "'")
        Assert.IsType(Of Integer)(id)
        Dim rows As DataTable = Globals.ExecuteReader("SELECT center_UniId, center_Name, center_TransDayDiff FROM nutCenter WHERE center_UniId = " & CStr(id))
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(name, rows.Rows(0)("center_Name"))
        Assert.Equal(3, rows.Rows(0)("center_TransDayDiff"))
        ' A query that matches no row gives Nothing rather than throwing.
        Assert.Null(Globals.ExecuteScalar("SELECT center_UniId FROM nutCenter WHERE center_UniId = -1"))
    End Sub

    <Fact>
    Public Sub FailingStatementThrowsOrIsShownWithItsSql()
        ' With True as the third argument, the SqlException reaches the caller instead of being
        ' shown.
        Assert.Throws(Of SqlException)(Function() Globals.ExecuteScalar("SELECT nope FROM nutCenter", Nothing, True))
        Assert.Throws(Of SqlException)(Sub() Globals.ExecuteNonQurey("UPDATE nutNoSuchTable SET x = 1", Nothing, True))

        Dim shown As String = Nothing
        ' Without that flag the error is shown in an ErrorForm. WhenShown reads the form's detail
        ' text, ExecuteScalar returns Nothing, and the detail includes the failing SQL.
        TestDatabase.WhenShown(Of ErrorForm)(Sub(f) shown = f.DetailTB.Text)
        Assert.Null(Globals.ExecuteScalar("SELECT nope FROM nutCenter"))
        Assert.Contains("SQL: SELECT nope FROM nutCenter", shown)

        TestDatabase.WhenShown(Of ErrorForm)(Sub(f) shown = f.MsgL.Text)
        ' A failing reader gives an empty table, and the form's message label holds the text
        ' asserted below.
        Dim table As DataTable = Globals.ExecuteReader("SELECT * FROM nutNoSuchTable")
        Assert.Equal(0, table.Rows.Count)
        Assert.Equal("Hiba lekérdezés közben!", shown)
    End Sub

    ''' <summary>
    ''' The same order of calls the screens use: begin a transaction, save, then commit.
    ''' </summary>
    Private Shared Sub SaveAsTheScreensDo(ByVal model As AbstractModel)
        model.BeginTransaction()
        model.Save()
        model.Commit()
    End Sub

    <Fact>
    Public Sub ModelInsertsPagesAndSavesThroughTheInitializer()
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ds As New ErrorMailDS()
        Dim model As New ErrorMailCenter(conn)
        ' The initializer is built over the same table the model works on.
        model.DbCommandInitializer = New SqlCommandInitializer(ds.nutCenter)
        model.Table = ds.nutCenter
        model.Init()

        ' Each of the three rows is saved on its own; a positive id read back from the dataset
        ' shows the insert returned its key.
        For i As Integer = 1 To 3
            model.Create()
            model.CurrentRow("center_Name") = tag & " " & i
            model.CurrentRow("center_SysActive") = True
            SaveAsTheScreensDo(model)
        Next
        ' Rows are sorted by name, so ids(1) belongs to "tag 2".
        Dim ids As Integer() = ds.nutCenter.Select("center_Name LIKE '" & tag & "%'", "center_Name").Select(Function(r) CInt(r("center_UniId"))).ToArray()
        Assert.Equal(3, ids.Length)
        Assert.All(ids, Sub(x) Assert.True(x > 0))
        Assert.Equal(tag & " 2", Globals.ExecuteScalar("SELECT center_Name FROM nutCenter WHERE center_UniId = " & ids(1)))

        model.FilterExpr = "center_Name LIKE '" & tag & "%'"
        model.SortExpr = "center_Name"
        ' With two rows per page, the three matching rows make pages of 2 and 1. LAST loads only
        ' "tag 3", and FIRST replaces it with "tag 1" and "tag 2".
        model.RowsInPage = 2
        model.SetPosition(EPosition.LAST)
        Assert.Equal(1, ds.nutCenter.Rows.Count)
        Assert.Equal(tag & " 3", ds.nutCenter.Rows(0)("center_Name"))
        model.SetPosition(EPosition.FIRST)
        Assert.Equal({tag & " 1", tag & " 2"}, ds.nutCenter.Select("", "center_Name").Select(Function(r) CStr(r("center_Name"))).ToArray())

        ' "tag 1" is on the first page that was just loaded, so its row is still in the table to
        ' be changed.
        Dim row As DataRow = ds.nutCenter.Select("center_UniId = " & ids(0))(0)
        row("center_TransDayDiff") = 9
        SaveAsTheScreensDo(model)
        Assert.Equal(9, Globals.ExecuteScalar("SELECT center_TransDayDiff FROM nutCenter WHERE center_UniId = " & ids(0)))

        ' Save with no transaction begun starts its own, also after the Commit above
        row("center_TransDayDiff") = 8
        model.Save()
        model.Commit()
        Assert.Equal(8, Globals.ExecuteScalar("SELECT center_TransDayDiff FROM nutCenter WHERE center_UniId = " & ids(0)))
    End Sub

    <Fact>
    Public Sub AFailedParentSaveSavesNoChildRows()
        ' A random value used as the child row's center id makes the count below match only this
        ' test's row.
        Dim marker As Integer = New Random().Next(100000, 900000)
        Dim ds As New ErrorMailDS()
        ' a column that the database lacks: it refuses the settings row
        ds.nutErrorMailSettings.Columns.Add("ems_Nincs", GetType(String))
        Dim model As New ErrorMailSettingsModel(conn)
        model.DbCommandInitializer = New SqlCommandInitializer(ds.nutErrorMailSettings)
        model.Table = ds.nutErrorMailSettings
        model.Init()
        model.Create()
        model.CurrentRow("ems_SmtpServer") = "127.0.0.1"
        model.CurrentRow("ems_name") = "hiba@example.com"
        ' The child row points at the new settings row's id, so it is saved only if its parent is.
        ds.nutErrorMailCenter.Rows.Add(Nothing, model.CurrentRow("ems_UniId"), marker)

        Assert.Throws(Of SqlException)(Sub() SaveAsTheScreensDo(model))
        ' A count of zero shows that the child row was not written when its parent's save failed.
        Assert.Equal(0, CInt(Globals.ExecuteScalar("SELECT COUNT(*) FROM nutErrorMailCenter WHERE emc_center_UniId = " & marker)))
    End Sub

    <Fact>
    Public Sub AModelWithItsOwnConnectionLoadsInsideItsTransaction()
        Dim model As New SessionModel(conn, 1)
        model.Table = New SessionDS().istSession
        model.DbCommandInitializer = New SqlCommandInitializer(model.Table)
        model.Init()
        ' FilteredLoad runs inside the transaction begun here; the count is then checked against a
        ' separate query through Globals.
        model.BeginTransaction()
        model.FilteredLoad()
        model.Rollback()
        Assert.Equal(CInt(Globals.ExecuteScalar("SELECT COUNT(*) FROM istSession")), model.Table.Rows.Count)
    End Sub

End Class

Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The desktop start (Program.Start) and the toolbar jobs from MainForm through DataForm.NavigatorEvents,
''' against the database that .ci/start-db starts (TestDatabase). The user TESZT/teszt comes from db/desktop.sql.
''' </summary>
Public Class DesktopStartTests


    ''' <summary>Runs Start and, after the test, ends the session and drops the forms.</summary>
    Friend Shared Sub WithStart(ByVal screen As String, ByVal test As Action(Of MainForm))
        ' The first argument is always the path returned by TestDatabase.DesktopConfigFile; a
        ' screen name, when one is given, goes second.
        ' StartWithAConfigFileLogsInAndShowsMainFormWithTheScreen uses that second argument to
        ' have Start open the screen.
        Dim args() As String = If(screen Is Nothing, New String() {TestDatabase.DesktopConfigFile()}, New String() {TestDatabase.DesktopConfigFile(), screen})
        Dim main As MainForm = Program.Start(args)
        Try
            Assert.NotNull(main)
            test(main)
        Finally
            If main IsNot Nothing Then
                For Each child As Form In main.MdiChildren
                    ' The flag is set on every MDI child before CloseAllChildForm runs, so closing
                    ' them does not stop the test with a confirmation. The cast assumes every open
                    ' child is a DataForm.
                    CType(child, DataForm).NoConfirmOnClose = True
                Next
                main.CloseAllChildForm()
                ' Ends the session that Start opened, so the next test does not start with this
                ' one's session still live.
                Globals.Session.Kill()
                main.Dispose()
            End If
            ' Runs in Finally, so the config file is removed even when Start or the test throws.
            IO.File.Delete(args(0))
        End Try
    End Sub

    Friend Shared Sub Click(ByVal main As MainForm, ByVal command As String)
        ' Looks up the property on MainForm whose name is command, whether it is public or not. It
        ' casts the value to a C1Command and invokes it, as if the user had clicked that toolbar
        ' item.
        CType(GetType(MainForm).GetProperty(command, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(main), C1.Win.C1Command.C1Command).Invoke()
        ' Processes the messages the command queued, so its effects are visible before the test's
        ' next assert.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartWithAConfigFileLogsInAndShowsMainFormWithTheScreen()
        WithStart("nufErrorMailSettings",
            Sub(main)
                Assert.True(main.Visible)
                Assert.Same(main, Globals.MainForm)
                ' The TESZT login from db/desktop.sql gives user TechId 2 and office TechId 1; the
                ' other tests look for these same values in the event log.
                Assert.Equal(2, main.User_View.TechId)
                Assert.Equal(1, main.OfficeTechID_Client)
                Dim screen As Form = Assert.Single(main.MdiChildren)
                Assert.IsType(Of nufErrorMailSettings)(screen)
                Assert.True(screen.Visible)
                Assert.Same(screen, main.WhichForm)
            End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        Dim connection As New SqlConnection(TestDatabase.ConnectionString)
        ' Both logins use the same connection. The wrong password gives 0, and the right one gives
        ' the user's TechId, 2.
        Assert.Equal(0, Program.CheckLogin("TESZT", "rossz", connection))
        Assert.Equal(2, Program.CheckLogin("TESZT", "teszt", connection))
    End Sub

    <Fact>
    Public Sub ALoginBeyondTheSessionLimitIsRefused()
        Globals.ConnectionString = TestDatabase.ConnectionString
        Dim limit As Integer = SessionSettings.GetInstance().MaxSession
        ' The base is 90000 plus a random multiple of 10, up to 99990. For example, Next returning
        ' 7 gives 90070, and the inserted rows then belong to users 90071 through 90070 + limit.
        Dim firstUser As Integer = 90000 + New Random().Next(1000) * 10
        Try
            ' as many live sessions of other users as the limit allows
            For i As Integer = 1 To limit
                Scalar("INSERT INTO istSession (session_user_TechId, session_TimeStamp) VALUES (@p0, GETDATE())", firstUser + i)
            Next
            ' firstUser is not among the inserted users, which start at firstUser + 1. The refusal
            ' therefore comes only from other users' live sessions having reached the limit.
            Assert.False(New SessionControl(New SqlConnection(TestDatabase.ConnectionString), firstUser).AllowToLogin())
        Finally
            ' The range firstUser to firstUser + limit covers every row the loop inserted, even
            ' when the assert fails.
            Scalar("DELETE FROM istSession WHERE session_user_TechId >= @p0 AND session_user_TechId <= @p1", firstUser, firstUser + limit)
        End Try
    End Sub

    ''' <summary>A screen over nutCenter rows whose names start with the test's own prefix.</summary>
    Friend Class CenterScreen
        Inherits DataForm

        Private ReadOnly prefix As String
        Private ReadOnly pageSize As Byte
        ''' <summary>
        ''' Only rows whose name starts with prefix are loaded into this table, so each test sees
        ''' just its own three rows.
        ''' </summary>
        Private ReadOnly table As New DataTable("nutCenter")
        Private ReadOnly adapter As New SqlDataAdapter()
        Public ReadOnly c_center_Name As New TextBox()

        Public Sub New(ByVal prefix As String, ByVal pageSize As Byte)
            MyBase.New(Nothing, Enums.FormTypes.DataFrom)
            Me.prefix = prefix
            Me.pageSize = pageSize
            ' The log stores this name in eventlog_Form, which is why
            ' ModifyThenOkSavesTheChangeAndLogsIt filters on 'CenterScreen'.
            Name = "CenterScreen"
            Log = True
            ' center_Name is the logged field; the log tests find the row's name in
            ' eventlog_Param2.
            LogFields = "center_Name"
            table.Columns.Add("center_UniId", GetType(Integer))
            table.Columns.Add("center_SysActive", GetType(Boolean))
            table.Columns.Add("center_Name", GetType(String))
            table.Columns("center_UniId").AutoIncrement = True
            ' New rows get the keys -1, -2 and so on until the insert saves them. The insert's
            ' SELECT then returns the row with its real identity.
            table.Columns("center_UniId").AutoIncrementSeed = -1
            table.Columns("center_UniId").AutoIncrementStep = -1
            ' Added rows default to active, which matches the select's center_SysActive = 1
            ' filter.
            table.Columns("center_SysActive").DefaultValue = True
            Dim ds As New DataSet()
            ds.Tables.Add(table)
            ' the form's own connection, on which DataForm begins the save's transaction
            Dim connection As SqlConnection = Me.Connection
            ' Ordering by center_UniId keeps the insertion order. Alfa, Béta and Gamma therefore
            ' sit at positions 0, 1 and 2.
            adapter.SelectCommand = New SqlCommand("SELECT center_UniId, center_SysActive, center_Name FROM nutCenter WHERE center_SysActive = 1 AND center_Name LIKE '" & prefix & "%' ORDER BY center_UniId", connection)
            If pageSize > 0 Then
                ' With pageSize 2, @CurrentPage 0 fetches Alfa and Béta, and @CurrentPage 1
                ' fetches only Gamma. This is why PagingLoadsTheNextPage finds Gamma at position
                ' 0. No value is set for either parameter here.
                adapter.SelectCommand.CommandText &= " OFFSET (@CurrentPage * @MaxRowsInPage) ROWS FETCH NEXT @MaxRowsInPage ROWS ONLY"
                adapter.SelectCommand.Parameters.Add("@CurrentPage", SqlDbType.Int)
                adapter.SelectCommand.Parameters.Add("@MaxRowsInPage", SqlDbType.Int)
            End If
            ' The trailing SELECT re-reads the inserted row through SCOPE_IDENTITY, so the adapter
            ' can replace the negative temporary key.
            adapter.InsertCommand = New SqlCommand("INSERT INTO nutCenter (center_SysActive, center_Name) VALUES (1, @center_Name); SELECT center_UniId, center_SysActive, center_Name FROM nutCenter WHERE center_UniId = SCOPE_IDENTITY()", connection)
            ' The size is 0, and the value is taken from each row's center_Name column when the
            ' adapter saves.
            adapter.InsertCommand.Parameters.Add("@center_Name", SqlDbType.VarChar, 0, "center_Name")
            adapter.UpdateCommand = New SqlCommand("UPDATE nutCenter SET center_Name = @center_Name WHERE center_UniId = @center_UniId", connection)
            adapter.UpdateCommand.Parameters.Add("@center_Name", SqlDbType.VarChar, 0, "center_Name")
            adapter.UpdateCommand.Parameters.Add("@center_UniId", SqlDbType.Int, 0, "center_UniId")
            adapter.DeleteCommand = New SqlCommand("DELETE FROM nutCenter WHERE center_UniId = @center_UniId", connection)
            adapter.DeleteCommand.Parameters.Add("@center_UniId", SqlDbType.Int, 0, "center_UniId")
            c_center_Name.Name = "c_center_Name"
            ' The search tests type their search text into this box while the form is in Search
            ' state.
            c_center_Name.Tag = "INPUT SEARCH"
            Controls.Add(c_center_Name)
        End Sub

        ''' <summary>
        ''' Runs when DataForm raises _InitializeDataForm. It binds the table and adapter, applies
        ''' the same prefix filter as the select, and sets paging, the navigator buttons and
        ''' center_Name as the one search column.
        ''' </summary>
        Private Sub Screen_InitializeDataForm() Handles MyBase._InitializeDataForm
            ParentView.Table = table
            SetParentDataSource(adapter, "", "center_Name LIKE '" & prefix & "%'")
            SetPageing(pageSize)
            SetNaviButtons(True, True, True, True, True, False)
            InitSearch(New String() {"Név"}, New String() {"center_Name"}, New Short() {200})
            ' The box edits the current row's center_Name, so text typed in Modify or AddNew state
            ' is what Ok saves.
            c_center_Name.DataBindings.Add("Text", ParentView, "center_Name")
        End Sub

        Public ReadOnly Property Position() As Integer
            Get
                ' The position counts within the loaded rows. When paging is on, it is relative to
                ' the current page.
                Return ParentTableCM.Position
            End Get
        End Property

        Public ReadOnly Property CurrentName() As String
            Get
                Return CStr(ParentTableCM.Current("center_Name"))
            End Get
        End Property
    End Class

    Friend Shared Sub OnCenterScreen(ByVal test As Action(Of MainForm, CenterScreen, String), Optional ByVal pageSize As Byte = 0)
        ' "TST" plus 8 hex characters of a new GUID makes the rows unique to this run. The
        ' cleanup's LIKE therefore removes only them.
        Dim prefix As String = "TST" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Globals.ConnectionString = TestDatabase.ConnectionString
        For Each suffix As String In New String() {" Alfa", " Béta", " Gamma"}
            ' Three rows are inserted in this order, so their identities, and with them their
            ' positions, follow Alfa, Béta, Gamma.
            Scalar("INSERT INTO nutCenter (center_SysActive, center_Name) VALUES (1, @p0)", prefix & suffix)
        Next
        Try
            WithStart(Nothing,
                Sub(main)
                    Dim screen As New CenterScreen(prefix, pageSize)
                    ' FormBirth hosts the screen in the main form. DoEvents then lets its
                    ' initialization finish before the test runs.
                    main.FormBirth(screen, Nothing)
                    Application.DoEvents()
                    test(main, screen, prefix)
                End Sub)
        Finally
            ' Renamed rows keep the prefix, as with " Módosított", so they are deleted too.
            Scalar("DELETE FROM nutCenter WHERE center_Name LIKE @p0", prefix & "%")
        End Try
    End Sub

    <Fact>
    Public Sub NextAndPrevMoveThePosition()
        OnCenterScreen(
            Sub(main, screen, prefix)
                ' A screen opens on its first row, Alfa.
                Assert.Equal(0, screen.Position)
                Click(main, "Down_Command")
                Click(main, "Down_Command")
                ' Two Downs from Alfa land on Gamma, the last of the three rows.
                Assert.Equal(2, screen.Position)
                Assert.Equal(prefix & " Gamma", screen.CurrentName)
                Click(main, "Up_Command")
                Assert.Equal(1, screen.Position)
                Click(main, "Top_Command")
                Assert.Equal(0, screen.Position)
                Click(main, "Bottom_Command")
                Assert.Equal(2, screen.Position)
            End Sub)
    End Sub

    <Fact>
    Public Sub ModifyThenOkSavesTheChangeAndLogsIt()
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Down_Command")
                Click(main, "Modify_Command")
                ' The state is read from the main form's navigator, not from the screen.
                Assert.Equal(Enums.FormStates.Modify, main.NavigatorState)
                screen.c_center_Name.Focus()
                ' The box is focused first so that the change goes through the binding to the
                ' current row, Béta.
                screen.c_center_Name.Text = prefix & " Módosított"
                Click(main, "Ok_Command")
                Assert.Equal(Enums.FormStates.Browse, main.NavigatorState)
                Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM nutCenter WHERE center_Name = @p0", prefix & " Módosított")))
                ' Béta was the current row after one Down, so the update replaced its name and
                ' left no row with the old name.
                Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM nutCenter WHERE center_Name = @p0", prefix & " Béta")))
                ' Checks that there is exactly one log row with event type 39 for this form, user
                ' 2 and office 1, carrying the new name.
                Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 39 AND eventlog_Form = 'CenterScreen' AND eventlog_user_TechId = 2 AND eventlog_office_TechId = 1 AND eventlog_Param2 = @p0", prefix & " Módosított")))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddThenCancelLeavesNoRow()
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Down_Command")
                Click(main, "AddNew_Command")
                Assert.Equal(Enums.FormStates.AddNew, main.NavigatorState)
                screen.c_center_Name.Text = prefix & " Új"
                Click(main, "Cancel_Command")
                Assert.Equal(Enums.FormStates.Browse, main.NavigatorState)
                ' Cancel discards the added row before it is saved, so only the three seeded rows
                ' remain.
                Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM nutCenter WHERE center_Name LIKE @p0", prefix & "%")))
                ' After the cancel, the screen is back on the row it was on before AddNew.
                Assert.Equal(prefix & " Béta", screen.CurrentName)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsTheRowItIsGiven()
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Search_Command")
                Assert.Equal(Enums.FormStates.Search, main.NavigatorState)
                ' "Gamm" matches only Gamma, so the screen moves straight to it at position 2,
                ' without a result list.
                screen.c_center_Name.Text = "Gamm"
                Click(main, "Ok_Command")
                Assert.Equal(prefix & " Gamma", screen.CurrentName)
                Assert.Equal(2, screen.Position)
                ' a search with no match tells so and keeps the record it was on
                Dim found As Integer = screen.ID
                Click(main, "Search_Command")
                screen.c_center_Name.Text = "Nincs ilyen"
                ' Answering presses OK on each dialog the click shows and returns the dialogs'
                ' texts. Exactly one message is expected here.
                Assert.Equal(New String() {"A keresésnek nincs eredménye!"}, Answering({DialogResult.OK}, Sub() Click(main, "Ok_Command")).ToArray())
                Assert.Equal(found, screen.ID)
                Assert.Equal(prefix & " Gamma", screen.CurrentName)
                ' a comma and an at sign are searched as written
                Scalar("UPDATE nutCenter SET center_Name = @p0 WHERE center_UniId = @p1", prefix & " Gamma, gamma@example.com", found)
                Click(main, "Top_Command")
                Click(main, "Search_Command")
                screen.c_center_Name.Text = "Gamma, gamma@"
                ' No dialog appears, and the screen returns from the top to the renamed row. This
                ' shows the text with the comma and at sign matched it.
                Assert.Empty(Answering({DialogResult.OK}, Sub() Click(main, "Ok_Command")))
                Assert.Equal(found, screen.ID)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchWithSeveralMatchesOpensTheResultListOnTheFirst()
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Bottom_Command")
                Click(main, "Search_Command")
                ' "a" occurs in all three names, so more than one row matches.
                screen.c_center_Name.Text = "a"
                Click(main, "Ok_Command")
                Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is SearchResultForm)
                ' The screen was on Gamma before the search and moves to the first match, Alfa.
                Assert.Equal(prefix & " Alfa", screen.CurrentName)
            End Sub)
    End Sub

    <Fact>
    Public Sub PagingLoadsTheNextPage()
        ' Opens the screen with a page size of 2, which is passed as the last argument below.
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Down_Command")
                Assert.Equal(prefix & " Béta", screen.CurrentName)
                Click(main, "Down_Command")
                ' Moving past Béta loads page 1, where Gamma is the only row and sits at position
                ' 0.
                Assert.Equal(prefix & " Gamma", screen.CurrentName)
                Assert.Equal(0, screen.Position)
                Click(main, "Up_Command")
                ' Up from the first row of page 1 loads page 0 again and lands on Béta.
                Assert.Equal(prefix & " Béta", screen.CurrentName)
            End Sub, 2)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowAndLogsIt()
        OnCenterScreen(
            Sub(main, screen, prefix)
                Click(main, "Down_Command")
                Click(main, "Delete_Command")
                Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM nutCenter WHERE center_Name = @p0", prefix & " Béta")))
                ' The deleted name is found in eventlog_Param2 of one log row with event type 39's
                ' neighbour, type 40.
                Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 40 AND eventlog_Param2 = @p0", prefix & " Béta")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ShortcutKeysMoveAndCloseTheScreen()
        OnCenterScreen(
            Sub(main, screen, prefix)
                ' Calls the screen's protected OnKeyDown through reflection, as if the key had
                ' been pressed on the screen.
                Dim press = Sub(key As Keys) GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(screen, New Object() {New KeyEventArgs(key)})
                press(Keys.End)
                Assert.Equal(2, screen.Position)
                press(Keys.PageUp)
                Assert.Equal(1, screen.Position)
                press(Keys.Escape)
                Application.DoEvents()
                ' Escape closes the screen. With no child left, the navigator is disabled.
                Assert.Empty(main.MdiChildren)
                Assert.False(main.Navigator.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFailedSaveReachesTheErrorForm()
        OnCenterScreen(
            Sub(main, screen, prefix)
                ' Modify starts on the first row, Alfa.
                Click(main, "Modify_Command")
                ' the row goes behind the screen's back, so its update finds nothing to change
                Scalar("DELETE FROM nutCenter WHERE center_Name = @p0", prefix & " Alfa")
                screen.c_center_Name.Focus()
                screen.c_center_Name.Text = prefix & " Más"
                Dim shown As String = Nothing
                Dim details As String = Nothing
                ' The handler is registered before Ok because the error form appears while the
                ' click runs. It copies the message and the details.
                TestDatabase.WhenShown(Of ErrorForm)(Sub(f)
                                                         shown = f.MsgL.Text
                                                         details = f.DetailTB.Text
                                                     End Sub)
                Click(main, "Ok_Command")
                Assert.Equal("Váratlan hiba történt!", shown)
                ' The update matched no row, and the details carry the resulting concurrency
                ' error.
                Assert.Contains("Concurrency", details)
            End Sub)
    End Sub

    <Fact>
    Public Sub ZoomOnAPrintViewSetsTheViewersZoom()
        WithStart(Nothing,
            Sub(main)
                Dim reports As String = IO.Path.Combine(Globals.MyDir, "Reports")
                IO.Directory.CreateDirectory(reports)
                ' isfPrintView is given a report file name. The file is written into the Reports
                ' folder under Globals.MyDir so that a file by that name exists there.
                IO.File.WriteAllText(IO.Path.Combine(reports, "zoomtest.rpt"), "report")
                Dim view As New isfPrintView("zoomtest.rpt", New DataSet(), "", New String() {}, New String() {}, "")
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                Assert.Same(view, main.WhichForm)
                Dim viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer =
                    GetType(isfPrintView).GetProperty("ReportViewer", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(view)
                Dim zooms As New List(Of Integer)
                AddHandler viewer.ViewZoom, Sub(source, e) zooms.Add(e.NewZoomFactor)
                Click(main, "PageWith_Command")
                Click(main, "ZoomFactor150_Command")
                ' Each command raises ViewZoom once, so the factors arrive in click order: 1, then
                ' 150.
                Assert.Equal(New Integer() {1, 150}, zooms.ToArray())
            End Sub)
    End Sub

End Class

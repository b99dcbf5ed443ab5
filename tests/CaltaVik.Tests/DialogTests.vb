Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

''' <summary>001's dialogs and controls as the screens call them, over the database that .ci/start-db starts.</summary>
Public Class DialogTests

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own connection from
    ''' TestDatabase.Connect.
    ''' </summary>
    Private ReadOnly conn As SqlConnection = TestDatabase.Connect()

    ''' <summary>Answers the next form whose type is named typeName (Mono's message box and file dialog are internal).</summary>
    Private Shared Sub WhenShownNamed(ByVal typeName As String, ByVal answer As Action(Of Form))
        ' The timer ticks on the UI thread, so it keeps polling while a modal dialog runs its own
        ' message loop.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       ' The type's Name is compared without its namespace. Only a
                                       ' visible form counts.
                                       If f.GetType().Name = typeName AndAlso f.Visible Then
                                           ' Stopped before answering, so the answer runs once
                                           ' even if the form stays open past the next tick.
                                           timer.Stop()
                                           answer(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Searches depth first through the control tree. It returns the first control of type T that
    ''' fits, or Nothing when none does.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal fits As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso fits(CType(c, T)) Then Return CType(c, T)
            Dim inner As T = Find(Of T)(c, fits)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>A designer field of a form (Friend in 001), read as the form's own code reads it.</summary>
    Private Shared Function Part(Of T)(ByVal owner As Object, ByVal name As String) As T
        ' Reads a property by name, whether public or not, and casts it to T.
        Return CType(owner.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(owner, Nothing), T)
    End Function

    Private Shared Sub Choose(ByVal list As ListBox, ByVal value As Integer)
        For i As Integer = 0 To list.Items.Count - 1
            ' Selects each item in turn until its SelectedValue equals value. The matching item is
            ' left selected.
            list.SelectedIndex = i
            If CInt(list.SelectedValue) = value Then Exit Sub
        Next
        ' Running out of items fails the test with the value that was missing.
        Throw New Xunit.Sdk.XunitException("no row " & value)
    End Sub

    <Fact>
    Public Sub ClientDialogReturnsTheChosenClientAndItsReservationDetail()
        Dim resTechId As Integer = New Random().Next(100000, 900000)
        ' The supplier's name ends in a line break, but the names list expected below has it
        ' without one.
        Dim supplier As Integer = CInt(Scalar("INSERT INTO istClient (client_Name) VALUES (@p0) RETURNING client_TechId", "Busz Kft." & vbCrLf))
        Dim hotelier As Integer = CInt(Scalar("INSERT INTO istClient (client_Name) VALUES ('Hotel Zrt.') RETURNING client_TechId"))
        Dim accom As Integer = CInt(Scalar("INSERT INTO istAccomodation (accom_Name, accom_client_TechId) VALUES ('Hotel', @p0) RETURNING accom_UniId", hotelier))
        Dim bus As Integer = CInt(Scalar("INSERT INTO istProgramService (progserv_Name, progserv_client_TechId) VALUES ('Busz', @p0) RETURNING progserv_UniId", supplier))
        Dim room As Integer = CInt(Scalar("INSERT INTO istProgramService (progserv_Name, progserv_accom_UniId) VALUES ('Szoba', @p0) RETURNING progserv_UniId", accom))
        Scalar("INSERT INTO istReservation (res_TechId, res_Several) VALUES (@p0, 0)", resTechId)
        Scalar("INSERT INTO istReservationDetail (resdet_res_TechId, resdet_progserv_UniId) VALUES (@p0, @p1)", resTechId, bus)
        ' This is the detail for the room service, which reaches the hotelier through the
        ' accommodation; the bus detail's service belongs to the supplier.
        Dim roomDetail As Integer = CInt(Scalar("INSERT INTO istReservationDetail (resdet_res_TechId, resdet_progserv_UniId) VALUES (@p0, @p1) RETURNING resdet_UniId", resTechId, room))

        Dim dialog As New ClientDialog(resTechId)
        Dim names As New List(Of String)
        ' Registered before ShowDialog, which blocks until the handler clicks OK.
        TestDatabase.WhenShown(Of ClientDialog)(
            Sub(d)
                For Each item As DataRowView In Part(Of ListBox)(d, "ClientLB").Items
                    names.Add(CStr(item("client_Name")))
                Next
                Choose(Part(Of ListBox)(d, "ClientLB"), hotelier)
                Part(Of Button)(d, "OKBTN").PerformClick()
            End Sub)
        Assert.Equal(DialogResult.OK, dialog.ShowDialog())
        ' The first two names are the clients reached through the reservation's details; the third
        ' entry is not one of the inserted rows.
        Assert.Equal(New String() {"Busz Kft.", "Hotel Zrt.", "Résztvevők"}, names.ToArray())
        Assert.Equal(hotelier, dialog.Client_TechId)
        ' Choosing the hotelier selects the reservation detail of the room, whose service leads to
        ' that client.
        Assert.Equal(roomDetail, dialog.Resdet_UniId)
    End Sub

    <Fact>
    Public Sub TravelConditionDialogReturnsTheChosenCondition()
        ' A GUID in the name keeps the condition unique among existing rows.
        Dim id As Integer = CInt(Scalar("INSERT INTO istTravelCondition (travcond_Name) VALUES (@p0) RETURNING travcond_UniId", "Feltétel " & Guid.NewGuid().ToString("N")))
        Dim dialog As New TravelConditionDialog(conn)
        TestDatabase.WhenShown(Of TravelConditionDialog)(
            Sub(d)
                Choose(Part(Of ListBox)(d, "lbTravelConditions"), id)
                Part(Of Button)(d, "btOK").PerformClick()
            End Sub)
        Assert.Equal(DialogResult.OK, dialog.ShowDialog())
        Assert.Equal(id, dialog.Travcond_UniId)
    End Sub

    <Fact>
    Public Sub InputDialogReturnsTheTextOnlyWhenConfirmed()
        TestDatabase.WhenShown(Of InputDialog)(
            Sub(d)
                ' OK starts enabled because the dialog opens with the default text "Kovács".
                Assert.True(Part(Of Button)(d, "btnOk").Enabled)
                Part(Of Windows.Forms.TextBox)(d, "tbxInputText").Text = "Kovács Béla"
                Part(Of Button)(d, "btnOk").PerformClick()
            End Sub)
        Assert.Equal("Kovács Béla", InputDialog.ShowInputDialog("Név:", "Utas", "Kovács", Nothing))

        TestDatabase.WhenShown(Of InputDialog)(
            Sub(d)
                Part(Of Windows.Forms.TextBox)(d, "tbxInputText").Text = ""
                ' Emptying the text disables OK.
                Assert.False(Part(Of Button)(d, "btnOk").Enabled)
                Part(Of Button)(d, "btnCancel").PerformClick()
            End Sub)
        ' Cancelling returns an empty string, not the default text.
        Assert.Equal("", InputDialog.ShowInputDialog("Név:", "Utas", "Kovács", Nothing))
    End Sub

    ''' <summary>Enters the box, types the keys that it lets through and leaves it, as a user does.</summary>
    Private Shared Function Typed(ByVal box As Controls.TextBox, ByVal keys As String) As String
        Dim raise = Sub(name As String, e As System.EventArgs) GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {e})
        ' Enter comes before the key presses, and Leave comes after them, so formatting applied on
        ' leaving the box is part of the returned text.
        raise("OnEnter", System.EventArgs.Empty)
        For Each ch As Char In keys
            Dim e As New KeyPressEventArgs(ch)
            raise("OnKeyPress", e)
            ' A key the box marks as Handled is refused. Any other key is inserted at the caret,
            ' as typing would insert it.
            If Not e.Handled Then box.SelectedText = ch
        Next
        raise("OnLeave", System.EventArgs.Empty)
        Return box.Text
    End Function

    <Fact>
    Public Sub TextBoxFormatsItsValueAndRefusesALetterInAnIntegerBox()
        Dim culture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The Hungarian culture sets the comma as decimal separator and a space as group
        ' separator. The original culture is restored in Finally.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("hu-HU")
        Try
            Dim money As New Controls.TextBox() With {.FormatType = TextBoxTypes.Money, .DecimalPlaces = 2}
            money.Value = "1234567,5"
            ' Text shows grouping and two decimals, while Value keeps the number as it was set:
            ' 1234567,5 becomes "1 234 567,50".
            Assert.Equal("1 234 567,50", money.Text)
            Assert.Equal("1234567,5", money.Value)
            money.Value = "-1500"
            Assert.Equal("- 1 500,00", money.Text)
            money.Value = "123456"
            Assert.Equal("123 456,00", money.Text)

            Dim amount As New Controls.TextBox() With {.FormatType = TextBoxTypes.Decimal, .DecimalPlaces = 1}
            amount.Value = ""
            Assert.Equal("0,0", amount.Text)
            ' Typing "12,5,7" into a one-decimal box leaves "12,5". The second comma and the 7 are
            ' refused, and the earlier "0,0" does not remain.
            Assert.Equal("12,5", Typed(amount, "12,5,7"))

            Dim count As New Controls.TextBox() With {.FormatType = TextBoxTypes.Integer, .IntegerPlaces = 3}
            count.Value = "7"
            Assert.Equal("007", count.Text)
            count.Value = ""
            ' The letter x is refused, and the 42 is padded to three integer places when the box
            ' is left. Value keeps the unpadded "42".
            Assert.Equal("042", Typed(count, "4x2"))
            Assert.Equal("42", count.Value)

            Dim name As New Controls.TextBox()
            name.Value = "  Kovács  "
            ' A plain box trims spaces from both ends of its value.
            Assert.Equal("Kovács", name.Value)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub AttachmentIsUploadedListedAndDeleted()
        ' The folder is not created here; reading the copy below shows that the upload writes into
        ' it.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "caltavik-att-" & Guid.NewGuid().ToString("N"))
        Dim source As String = Path.Combine(Path.GetTempPath(), "szerzodes-" & Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllText(source, "szerződés")
        Dim logNumber As String = "R-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim host As New Form()
        Dim attachments As New AttachmentUserControl() With {.Dock = DockStyle.Fill}
        host.Controls.Add(attachments)
        ' The host form is shown so that the control and its dialogs have a window to work in.
        host.Show()
        Try
            attachments.FullPath = folder
            attachments.LogNumber = logNumber
            ' The open dialog appears as a form named DialogForm. The handler fills the file name
            ' and presses open through the internal fields of FileDialog.
            WhenShownNamed("DialogForm",
                Sub(f)
                    Dim dialog As OpenFileDialog = Part(Of OpenFileDialog)(attachments, "OpenFileDialog")
                    Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog)
                    CType(field("fileNameComboBox"), ComboBox).Text = source
                    CType(field("openSaveButton"), Button).PerformClick()
                End Sub)
            Part(Of Button)(attachments, "UploadFile").PerformClick()
            Dim copy As String = Path.Combine(folder, Path.GetFileName(source))
            Assert.Equal("szerződés", File.ReadAllText(copy))
            Assert.Equal(1, Part(Of DataView)(attachments, "AttachmentDataView").Count)
            Assert.Equal(Path.GetFileName(source), Part(Of DataView)(attachments, "AttachmentDataView")(0)("filename"))
            ' Checks that there is one log row with event type 138, carrying the log number and
            ' the uploaded file's name.
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 138 AND eventlog_Param2 = @p0 AND eventlog_Param3 = @p1", logNumber, Path.GetFileName(source))))

            WhenShownNamed("MessageBoxForm",
                Sub(f) f.DialogResult = DialogResult.Yes)
            Part(Of Button)(attachments, "btn_delete").PerformClick()
            Assert.False(File.Exists(copy))
            Assert.Equal(0, Part(Of DataView)(attachments, "AttachmentDataView").Count)
        Finally
            host.Close()
            File.Delete(source)
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>A screen's control that keeps the commands its form sends.</summary>
    Private Class RecordingControl
        Inherits AbstractControl
        Public ReadOnly Received As New List(Of Hashtable)
        Public Sub New()
            MyBase.New(Nothing)
        End Sub
        Protected Overrides Function BeforeDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean
            ' The args table is cloned so that later changes to the caller's table do not alter
            ' what was recorded. The clone is shallow. Returning True lets the command continue.
            Received.Add(CType(args.Clone(), Hashtable))
            Return True
        End Function
    End Class

    <Fact>
    Public Sub DbButtonSendsItsCommandAndArgumentsToTheFormsControl()
        Dim control As New RecordingControl()
        ' The form is built around the recording control, so commands from the button reach that
        ' control.
        Dim form As New AbstractForm(control, Nothing, Enums.FormTypes.DataFrom)
        Dim button As New DbButton() With {.Command = "Invoice"}
        button.Args.Add("res_TechId", 42)
        form.Controls.Add(button)
        button.DbButton_Click(button, System.EventArgs.Empty)
        ' The same button, with its same Args, sends a second command.
        button.Command = "Voucher"
        button.DbButton_Click(button, System.EventArgs.Empty)

        Assert.Equal(2, control.Received.Count)
        Assert.Equal("Invoice", control.Received(0)("Cmd"))
        Assert.Equal(42, control.Received(0)("res_TechId"))
        Assert.Equal("Voucher", control.Received(1)("Cmd"))
        ' The second command carries Cmd and res_TechId, so the Args survive from the first click.
        Assert.Equal(2, control.Received(1).Count)
    End Sub

    ''' <summary>A screen over the nutCenter rows whose names start with the test's prefix, as the program's screens are built.</summary>
    Private Class CenterScreen
        Inherits DataForm

        Private ReadOnly table As New DataTable("nutCenter")
        Private ReadOnly adapter As New SqlDataAdapter()
        Private ReadOnly prefix As String

        Public Sub New(ByVal prefix As String)
            ' A ShowForm-type screen with only a select command. It is used for moving between
            ' rows, not for saving.
            MyBase.New(Nothing, Enums.FormTypes.ShowForm)
            Me.prefix = prefix
            table.Columns.Add("center_UniId", GetType(Integer))
            table.Columns.Add("center_SysActive", GetType(Boolean))
            table.Columns.Add("center_Name", GetType(String))
            adapter.SelectCommand = New SqlCommand("SELECT center_UniId, center_SysActive, center_Name FROM nutCenter WHERE center_SysActive = 1 AND center_Name LIKE '" & prefix & "%' ORDER BY center_UniId", Connection)
        End Sub

        Private Sub Screen_InitializeDataForm() Handles MyBase._InitializeDataForm
            ParentView.Table = table
            SetParentDataSource(adapter, "", "center_Name LIKE '" & prefix & "%'")
            SetNaviButtons(True, False, False, False, True, False)
            InitSearch(New String() {"Név"}, New String() {"center_Name"}, New Short() {200})
        End Sub

        Public ReadOnly Property CurrentId() As Integer
            Get
                Return CInt(ParentTableCM.Current("center_UniId"))
            End Get
        End Property
    End Class

    Private Sub OnCenterScreen(ByVal test As Action(Of MainForm, CenterScreen, Integer()))
        Dim prefix As String = "DLG" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim ids As New List(Of Integer)
        For Each suffix As String In New String() {" Alfa", " Béta", " Gamma"}
            ' The prefix makes each name unique, so the SELECT after the insert returns just the
            ' new row's id.
            ids.Add(CInt(Scalar("INSERT INTO nutCenter (center_SysActive, center_Name) VALUES (1, @p0); SELECT center_UniId FROM nutCenter WHERE center_Name = @p0", prefix & suffix)))
        Next
        Dim runTime As Boolean = Globals.RunTime
        ' The main form is built with RunTime set to True, and the earlier value is put back in
        ' Finally.
        Globals.RunTime = True
        Dim main As New MainForm()
        Dim failures As New List(Of Exception)
        ' Exceptions thrown in UI event handlers during the test are collected as failures instead
        ' of being lost.
        Dim record As Threading.ThreadExceptionEventHandler = Sub(sender, e) failures.Add(e.Exception)
        AddHandler Application.ThreadException, record
        ' an error form seen while the test runs is a failure; the watch ends with the test, so it takes no later test's form
        Dim errors As New Timer() With {.Interval = 100}
        AddHandler errors.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If TypeOf f Is ErrorForm Then
                                            failures.Add(New Exception(CType(f, ErrorForm).DetailTB.Text))
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        errors.Start()
        Try
            main.Show()
            Dim screen As New CenterScreen(prefix)
            main.FormBirth(screen, Nothing)
            Application.DoEvents()
            test(main, screen, ids.ToArray())
            ' The collected failures are checked only after the test body has finished.
            Assert.Empty(failures)
        Finally
            ' The watch stops before the forms are disposed, so it cannot pick up later forms.
            errors.Stop()
            RemoveHandler Application.ThreadException, record
            For Each child As Form In main.MdiChildren
                child.Dispose()
            Next
            main.Dispose()
            Globals.RunTime = runTime
            Scalar("DELETE FROM nutCenter WHERE center_Name LIKE @p0", prefix & "%")
        End Try
    End Sub

    Private Shared Function Duplicates(ByVal ParamArray ids() As Integer) As DataTable
        ' BaseDataSet supplies the DuplicationCheck table. Each id becomes a row with ID and the
        ' name "Kovács" followed by the id.
        Dim table As DataTable = New BaseDataSet().DuplicationCheck
        For Each id As Integer In ids
            Dim row As DataRow = table.NewRow()
            row("ID") = id
            row("Name") = "Kovács " & id
            table.Rows.Add(row)
        Next
        Return table
    End Function

    <Fact>
    Public Sub DuplicationCheckFormJumpsToTheChosenMatchOrAnswersIgnoreAndCancel()
        OnCenterScreen(
            Sub(main, screen, ids)
                ' Of these three rows, the form's view shows two. The view row at position 1 is
                ' ids(2).
                Dim table As DataTable = Duplicates(0, ids(0), ids(2))
                Dim check As New DuplicationCheckForm(screen, table)
                Dim answers As New List(Of DialogResult)
                TestDatabase.WhenShown(Of DuplicationCheckForm)(
                    Sub(d)
                        Assert.Equal(2, Part(Of DataView)(d, "MatchesView").Count)
                        d.BindingContext(Part(Of DataView)(d, "MatchesView")).Position = 1
                        Part(Of Button)(d, "ChooseBTN").PerformClick()
                    End Sub)
                Assert.Equal(DialogResult.OK, check.ShowDialog())
                ' Choosing the view row at position 1 moves the screen to ids(2).
                Assert.Equal(ids(2), screen.CurrentId)
                check.Dispose()

                WhenShownNamed("DuplicationCheckForm",
                    Sub(d)
                        ' Raises the Save button's click through its protected OnClick. The form's
                        ' resulting DialogResult is recorded before it is closed.
                        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Part(Of Button)(d, "SaveBTN"), New Object() {System.EventArgs.Empty})
                        answers.Add(d.DialogResult)
                        d.Close()
                    End Sub)
                Using again As New DuplicationCheckForm(screen, table)
                    again.ShowDialog()
                End Using
                TestDatabase.WhenShown(Of DuplicationCheckForm)(Sub(d) Part(Of Button)(d, "CancelBTN").PerformClick())
                Using again As New DuplicationCheckForm(screen, table)
                    answers.Add(again.ShowDialog())
                End Using
                ' Save answers Ignore and Cancel answers Cancel.
                Assert.Equal(New DialogResult() {DialogResult.Ignore, DialogResult.Cancel}, answers.ToArray())
                ' Neither answer moves the screen away from the row chosen first.
                Assert.Equal(ids(2), screen.CurrentId)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchResultFormMovesTheScreenToTheChosenRow()
        DesktopStartTests.OnCenterScreen(
            Sub(main, screen, prefix)
                DesktopStartTests.Click(main, "Search_Command")
                screen.c_center_Name.Text = "a"
                DesktopStartTests.Click(main, "Ok_Command")
                Dim results As SearchResultForm = main.MdiChildren.OfType(Of SearchResultForm)().Single()
                Dim grid As DataGrid = Part(Of DataGrid)(results, "SearchResultGrid")
                Assert.Equal(prefix & " Alfa", screen.CurrentName)
                ' the user clicks the second row and double-clicks it
                Dim cell As Rectangle = grid.GetCellBounds(1, 0)
                Dim down As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0)
                GetType(DataGrid).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {down})
                Application.DoEvents()
                ' A single mouse-down on a result row already moves the screen to that row.
                Assert.Equal(prefix & " Béta", screen.CurrentName)
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {System.EventArgs.Empty})
                Application.DoEvents()
                ' The double-click closes the result list and leaves the screen on the row it
                ' chose.
                Assert.DoesNotContain(main.MdiChildren, Function(f) TypeOf f Is SearchResultForm)
                Assert.Equal(prefix & " Béta", screen.CurrentName)
            End Sub)
    End Sub

    ''' <summary>A blank form's control as a screen makes one: the print view of a passenger list, counting the refreshes after export.</summary>
    Private Class PassengerBlankControl
        Inherits BlankControl

        Private ReadOnly fileName As String
        Public Refreshed As Integer

        Public Sub New(ByVal callForm As Form, ByVal fileName As String)
            MyBase.New(callForm)
            Me.fileName = fileName
        End Sub

        ''' <summary>
        ''' Called to build the print view. It gives the view a one-row DataSet and the file name to
        ''' offer when saving.
        ''' </summary>
        Protected Overrides Sub PrepareToPrint()
            Dim ds As New DataSet()
            ds.Tables.Add("Utasok").Columns.Add("utas_Name", GetType(String))
            ds.Tables(0).Rows.Add("Kovács Anna")
            printView = New isfPrintView("utaslap.rpt", ds, "", New String() {}, New String() {}, "", FileNameForSave:=fileName)
        End Sub

        Protected Overrides Sub SetRefreshAfterPrintDelegate()
            ' Counts each refresh the print view requests after an export.
            printView.RefreshAfterExport = Sub() Refreshed += 1
        End Sub

        Public ReadOnly Property SaveDialog() As SaveFileDialog
            Get
                ' The print view's non-public SaveFileDialog, read by name.
                Return Part(Of SaveFileDialog)(printView, "SaveFileDialog")
            End Get
        End Property
    End Class

    <Fact>
    Public Sub BlankControlExportWritesTheBlankFormsFile()
        DesktopStartTests.WithStart(Nothing,
            Sub(main)
                ' An empty report file exists under that name in the Reports folder under
                ' Globals.MyDir when the print view is built.
                File.WriteAllText(Path.Combine(Globals.MyDir, "Reports", "utaslap.rpt"), "")
                Dim name As String = "utaslap-" & Guid.NewGuid().ToString("N")
                Dim target As String = Path.Combine(Path.GetTempPath(), name & ".pdf")
                Dim control As New PassengerBlankControl(main, name)
                Dim saved As String = Nothing
                WhenShownNamed("DialogForm",
                    Sub(f)
                        Dim field = Function(fieldName As String) GetType(FileDialog).GetField(fieldName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(control.SaveDialog)
                        ' Records the file name the save dialog offers before replacing it with
                        ' the target path.
                        saved = CType(field("fileNameComboBox"), ComboBox).Text
                        CType(field("fileNameComboBox"), ComboBox).Text = target
                        CType(field("openSaveButton"), Button).PerformClick()
                    End Sub)
                ' Answers OK to the message box shown during the export.
                WhenShownNamed("MessageBoxForm", Sub(f) f.DialogResult = DialogResult.OK)
                Try
                    control.Export()
                    ' The offered name is the FileNameForSave given to the print view, without a
                    ' folder or extension.
                    Assert.Equal(name, saved)
                    Assert.Contains("Kovács Anna", File.ReadAllText(target))
                    ' One export leads to exactly one refresh.
                    Assert.Equal(1, control.Refreshed)
                Finally
                    File.Delete(target)
                End Try
            End Sub)
    End Sub

End Class

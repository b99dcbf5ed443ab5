Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' A screen as the user opens it: the desktop start (Program.Start) with the screen named on its command
''' line, against the database of TestDatabase, with the sample user TESZT/teszt of db/desktop.sql. An error
''' form that the screen shows is closed and fails the test with its details.
''' </summary>
Friend Module ScreenStart

    ''' <summary>
    ''' Errors are gathered by polling rather than awaited: a Windows Forms timer fires on the UI
    ''' thread every 100 ms, but only while messages are pumped, such as during DoEvents or while an
    ''' error dialog runs its own loop. Each error form it finds adds its message and details to the
    ''' list and is closed, so a dialog cannot block the screen. The test fails only after the
    ''' screen has been closed.
    ''' </summary>
    Public Sub WithScreen(Of T As DataForm)(ByVal screen As String, ByVal test As Action(Of MainForm, T))
        Dim errors As New List(Of String)
        Dim watcher As New Timer() With {.Interval = 100}
        AddHandler watcher.Tick, Sub()
                                     For Each f As Form In Application.OpenForms
                                         If TypeOf f Is ErrorForm Then
                                             errors.Add(CType(f, ErrorForm).MsgL.Text & Environment.NewLine & CType(f, ErrorForm).DetailTB.Text)
                                             f.Close()
                                             ' One error form is handled per tick. The loop stops
                                             ' right after closing it because closing changes
                                             ' Application.OpenForms, the collection being walked.
                                             ' Any further error form is picked up on a later
                                             ' tick.
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        watcher.Start()
        Try
            DesktopStartTests.WithStart(screen, Sub(main)
                                                    Application.DoEvents()
                                                    ' DoEvents first lets the screen's pending start-up
                                                    ' messages run. Assert.Single then requires exactly
                                                    ' one MDI child. A child of another type than T
                                                    ' makes the cast throw.
                                                    test(main, CType(Assert.Single(main.MdiChildren), T))
                                                End Sub)
        Finally
            ' The timer is stopped in Finally, so it cannot keep firing into later tests even when
            ' the test body throws.
            watcher.Stop()
        End Try
        ' Checked only after the screen has closed, so an error shown at any stage, closing
        ' included, still fails the test with its text.
        Assert.Empty(errors)
    End Sub

    Public Sub Click(ByVal main As MainForm, ByVal command As String)
        ' Runs a menu command the way a user would pick it. The command is read by name from a
        ' MainForm property, public or not, and invoked as a C1Command. A name with no such
        ' property makes GetProperty return Nothing, so the call throws. DoEvents then lets the
        ' command's effects happen before the caller asserts.
        CType(GetType(MainForm).GetProperty(command, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(main), C1.Win.C1Command.C1Command).Invoke()
        Application.DoEvents()
    End Sub

    Public Function Find(Of C As Control)(ByVal form As Form, ByVal name As String) As C
        ' The search goes down through nested containers. No match throws on index 0, and a
        ' control of another type fails the cast.
        Return CType(form.Controls.Find(name, True)(0), C)
    End Function

End Module

''' <summary>
''' The error-mail settings screen (nufErrorMailSettings through ErrorMailControl and ErrorMailSettingsModel)
''' over the sample rows of db/screens.sql: settings row 1 sent to centres 2 and 3; centres 1-4 and 20 active.
''' </summary>
Public Class ErrorMailTests

    ''' <summary>
    ''' Reads the recipients of settings row 1 straight from the database, on a connection of its
    ''' own, independent of the screen's. The result has the same shape as Ticked, for example
    ''' "2,3", so the two compare directly.
    ''' </summary>
    Private Shared Function SavedCenters() As String
        Using connection As New SqlConnection(TestDatabase.ConnectionString)
            Dim table As New DataTable()
            ' Fill opens and closes the connection itself. ORDER BY keeps the joined text in a
            ' stable order.
            Call New SqlDataAdapter("SELECT emc_center_UniId FROM nutErrorMailCenter WHERE emc_ems_UniId = 1 ORDER BY emc_center_UniId", connection).Fill(table)
            Return String.Join(",", table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        End Using
    End Function

    Private Shared Function Ticked(ByVal list As CheckedListBox) As String
        ' The list items are DataRows. Only the centre ids of the checked items are taken, sorted
        ' numerically, so the order of ticking never changes the result.
        Return String.Join(",", list.CheckedItems.Cast(Of DataRow).Select(Function(r) CInt(r("center_UniId"))).OrderBy(Function(i) i))
    End Function

    Private Shared Sub Tick(ByVal list As CheckedListBox, ByVal center As Integer, ByVal value As Boolean)
        ' A linear search by centre id. An id that is not listed changes nothing and raises no
        ' error.
        For i As Integer = 0 To list.Items.Count - 1
            If CInt(CType(list.Items(i), DataRow)("center_UniId")) = center Then list.SetItemChecked(i, value)
        Next
    End Sub

    ''' <summary>Puts the sample's settings and recipients back after a test that saves.</summary>
    Private Shared Sub RestoreSample()
        Scalar("UPDATE nutErrorMailSettings SET ems_name = 'hiba@example.com' WHERE ems_UniId = 1")
        ' Delete then insert, so the recipients end up exactly 2 and 3 whatever the test saved.
        Scalar("DELETE FROM nutErrorMailCenter WHERE emc_ems_UniId = 1")
        Scalar("INSERT INTO nutErrorMailCenter (emc_ems_UniId, emc_center_UniId) VALUES (1, 2), (1, 3)")
    End Sub

    <Fact>
    Public Sub AChangedSenderAndATickedCentreAreSavedByOk()
        TestDatabase.Connect()
        ' The restore runs in Finally so the sample stays valid for the other tests, which expect
        ' sender and centres 2,3, even when an assertion here fails.
        Try
            WithScreen(Of nufErrorMailSettings)("nufErrorMailSettings",
                Sub(main, screen)
                    Dim sender As TextBox = Find(Of TextBox)(screen, "tbName")
                    Dim centers As CheckedListBox = Find(Of CheckedListBox)(screen, "clbCenters")
                    ' Precondition: the screen loaded the sample row and its two recipients before
                    ' anything is edited.
                    Assert.Equal("hiba@example.com", sender.Text)
                    Assert.Equal("2,3", Ticked(centers))

                    ' The edit goes through Modify, as a user's would. Ok then has to save and
                    ' bring the navigator back to Browse.
                    Click(main, "Modify_Command")
                    ' Focus goes to the box before its text changes, as when a user types into it.
                    sender.Focus()
                    sender.Text = "uj.kuldo@example.com"
                    Tick(centers, 4, True)
                    Click(main, "Ok_Command")

                    Assert.Equal(Enums.FormStates.Browse, main.NavigatorState)
                    Assert.Equal("uj.kuldo@example.com", CStr(Scalar("SELECT ems_name FROM nutErrorMailSettings WHERE ems_UniId = 1")))
                    ' The loaded 2 and 3 plus the ticked 4 give "2,3,4".
                    Assert.Equal("2,3,4", SavedCenters())
                End Sub)
        Finally
            RestoreSample()
        End Try
    End Sub

    <Fact>
    Public Sub CancelLeavesTheDatabaseAsItWas()
        TestDatabase.Connect()
        WithScreen(Of nufErrorMailSettings)("nufErrorMailSettings",
            Sub(main, screen)
                Dim sender As TextBox = Find(Of TextBox)(screen, "tbName")
                Dim centers As CheckedListBox = Find(Of CheckedListBox)(screen, "clbCenters")
                Click(main, "Modify_Command")
                sender.Focus()
                sender.Text = "elvetett@example.com"
                ' Both kinds of change are made, an untick and a tick, so Cancel must undo each in
                ' the list as well as leave the database alone.
                Tick(centers, 2, False)
                Tick(centers, 20, True)
                Click(main, "Cancel_Command")

                Assert.Equal(Enums.FormStates.Browse, main.NavigatorState)
                ' After Cancel the controls show the loaded values again, not the edits.
                Assert.Equal("hiba@example.com", sender.Text)
                Assert.Equal("2,3", Ticked(centers))
                Assert.Equal("hiba@example.com", CStr(Scalar("SELECT ems_name FROM nutErrorMailSettings WHERE ems_UniId = 1")))
                Assert.Equal("2,3", SavedCenters())
            End Sub)
    End Sub

    <Fact>
    Public Sub ASenderThatIsNoEMailAddressIsNotSaved()
        TestDatabase.Connect()
        WithScreen(Of nufErrorMailSettings)("nufErrorMailSettings",
            Sub(main, screen)
                Dim sender As TextBox = Find(Of TextBox)(screen, "tbName")
                Click(main, "Modify_Command")
                sender.Focus()
                sender.Text = "nem-cim"
                Click(main, "Ok_Command")

                ' The navigator staying in Modify shows Ok refused to save. The message sits on
                ' the box through the screen's ErrorProvider, and the database keeps the old
                ' sender.
                Assert.Equal(Enums.FormStates.Modify, main.NavigatorState)
                Assert.Equal("A beírt e-mail cím formátuma helytelen.", screen.ErrorProvider.GetError(sender))
                Assert.Equal("hiba@example.com", CStr(Scalar("SELECT ems_name FROM nutErrorMailSettings WHERE ems_UniId = 1")))
                ' Cancel leaves edit mode so the screen can close without a pending change.
                Click(main, "Cancel_Command")
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePresetsTickTheLiveCentresOrTheTestCentre()
        TestDatabase.Connect()
        WithScreen(Of nufErrorMailSettings)("nufErrorMailSettings",
            Sub(main, screen)
                Dim centers As CheckedListBox = Find(Of CheckedListBox)(screen, "clbCenters")
                ' The list's context menu carries the presets: item 0 ticks the live centres, item
                ' 1 the test centre.
                Dim menu As ContextMenu = centers.ContextMenu
                Click(main, "Modify_Command")

                ' the live ones: every listed centre but 1 and 20 (other tests' centres may be listed too)
                Dim live As String = String.Join(",", centers.Items.Cast(Of DataRow).Select(Function(r) CInt(r("center_UniId"))).Where(Function(i) i <> 1 AndAlso i <> 20).OrderBy(Function(i) i))
                menu.MenuItems(0).PerformClick()
                ' Guards the expectation itself: the sample's live centres 2, 3 and 4 must be
                ' listed, and no other live centre may have a smaller id.
                Assert.StartsWith("2,3,4", live)
                Assert.Equal(live, Ticked(centers))
                menu.MenuItems(1).PerformClick()
                ' Only "20" remains, so the second preset also clears the ticks set by the first.
                Assert.Equal("20", Ticked(centers))

                Click(main, "Cancel_Command")
            End Sub)
    End Sub

End Class

' The MDI parent window that hosts every data screen and drives them through one shared navigator
' toolbar. FormBirth opens a child and assigns it to WhichForm. That setter picks permission flags
' from the child's FormType, makes the child an MDI child and then sets NavigatorState.
' NavigatorState enables or disables each command from the child's state, the child's own flags,
' those permissions and whether the child's ParentView holds rows. Toolbar clicks and the keyboard
' shortcuts in CheckShortCut fill in the shared event-args field and hand it to the active child's
' NavigatorEvents, while print views page or zoom their report viewer directly.
Imports CaltaVik.Enums
Imports CarlosAg.ExcelXmlWriter

Imports C1.Win.C1Command

Public Class MainForm

#Region "                                                                     donate zone"
    ''' <summary>
    ''' These six permissions are set only by the WhichForm setter from the form type. In the Browse
    ''' and NoData states, NavigatorState ANDs each one with the child's matching flag, so a command
    ''' is enabled only when both sides allow it.
    ''' </summary>
    Private _AllowSteping As Boolean
    Private _AllowAddingNew As Boolean
    Private _AllowModifying As Boolean
    Private _AllowDeleting As Boolean
    Private _AllowSearching As Boolean
    Private _AllowPrinting As Boolean

    ''' <summary>
    ''' Starts True and is recomputed by CheckDataSource each time NavigatorState runs for a
    ''' non-print form. Print forms force it to False. It gates stepping, modify, delete, search,
    ''' print and paste, but not add-new.
    ''' </summary>
    Private DataSourceIsEmpty As Boolean = True
    ''' <summary>
    ''' A single instance is reused by every click handler, which overwrites its two properties
    ''' before each call. Every NavigatorEvents call therefore receives the same object, and a child
    ''' that keeps the reference will see it change on the next click. Inside the handlers the
    ''' parameter named e hides this field, which is why they write Me.e.
    ''' </summary>
    Private e As CaltaVik.EventArgs.NavigatorEventTypeEventArg = _
    New CaltaVik.EventArgs.NavigatorEventTypeEventArg(CaltaVik.Enums.NavigatorEventTypes.Move, CaltaVik.Enums.NavigatorButtons.TopBTN)

    ''' <summary>
    ''' Written only at the end of the NavigatorState setter, and only for non-simple forms.
    ''' </summary>
    Private _NavigatorState As FormStates
    Private _WhichForm As DataForm = Nothing
    ''' <summary>
    ''' The maximum number of open MDI children, where 0 means unlimited. FormBirth also reads it to
    ''' choose where a new window appears.
    ''' </summary>
    Private _MultiFormHandling As Byte = 0

    Public Property MultiFormHandling() As Byte
        Get
            Return _MultiFormHandling
        End Get
        Set(ByVal Value As Byte)
            _MultiFormHandling = Value
        End Set
    End Property

    ''' <summary>
    ''' The user logged in at the start, as Globals.WriteToLog and the print view read it.
    ''' </summary>
    Public Class UserView
        ''' <summary>
        ''' Read from Globals on every access, so it follows any later change there.
        ''' </summary>
        Public ReadOnly Property TechId() As Integer
            Get
                Return Globals.UserTechIdLogged
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Created once with the main form, and exposes the logged-in user through TechId.
    ''' </summary>
    Public ReadOnly User_View As New UserView

    ''' <summary>
    ''' The office of this workstation (the config's OfficeID), read as both names.
    ''' </summary>
    Public ReadOnly Property OfficeTechID_Client() As Integer
        Get
            Return Globals.OfficeTechID_Client
        End Get
    End Property
    Public ReadOnly Property OfficeTechId_View() As Integer
        Get
            Return Globals.OfficeTechID_Client
        End Get
    End Property

    Public Property WhichForm() As DataForm
        Get
            Return _WhichForm
        End Get
        Set(ByVal Value As DataForm)
            ' Assigning Nothing only turns the navigator off. _WhichForm keeps its previous
            ' reference, so handlers that read it still reach that form.
            If IsNothing(Value) Then
                Navigator_Disabled()
                Exit Property
            ElseIf Value Is _WhichForm Then
                Exit Property
            End If

            ' Types missing from both cases, such as ShowForm or PrintForm, leave the flags as the
            ' previous form left them. For example, a PrintForm opened right after a SimpleForm
            ' keeps stepping switched off.
            Select Case Value.FormType
                Case FormTypes.DataFrom, FormTypes.FilterForm, FormTypes.InsertForm, FormTypes.SubForm, FormTypes.NormalForm
                    _AllowSteping = True
                    _AllowAddingNew = True
                    _AllowModifying = True
                    _AllowDeleting = True
                    _AllowSearching = True
                    _AllowPrinting = True

                Case FormTypes _
                    .SimpleForm
                    _AllowSteping = False
                    _AllowAddingNew = False
                    _AllowModifying = True
                    _AllowDeleting = False
                    _AllowSearching = False
                    _AllowPrinting = True
            End Select
            ' _WhichForm must be assigned before NavigatorState is set, because that setter reads
            ' the form type, flags and data view through _WhichForm.
            _WhichForm = Value
            _WhichForm.MdiParent = Me

            Me.NavigatorState = _WhichForm.FormState
        End Set
    End Property
    Public Property NavigatorState() As FormStates
        Get
            Return _NavigatorState
        End Get
        Set(ByVal Value As FormStates)
            ' A SimpleForm leaves the navigator disabled, and _NavigatorState is not updated in
            ' that case.
            If _WhichForm.FormType = FormTypes.SimpleForm Then
                Navigator_Disabled()
            Else
                ' Print views hide Search and show the zoom menu. They count as having data
                ' without checking ParentView.
                If WhichForm.FormType = FormTypes.PrintForm Then
                    Me.Search_Command.Visible = False
                    Me.Zoom_ContextMenu.Visible = True
                    DataSourceIsEmpty = False
                Else
                    ' The result is also kept in DataSourceIsEmpty, and the branches below read
                    ' that field.
                    Call CheckDataSource()
                    Me.Search_Command.Visible = True
                    Me.Zoom_ContextMenu.Visible = False
                End If


                ' While adding, modifying or searching, only Ok and Cancel stay usable. Close is
                ' disabled too, so the user must confirm or cancel first.
                If Value = FormStates.AddNew Or _
                    Value = FormStates.Modify Or _
                    Value = FormStates.Search Then
                    Me.Top_Command.Enabled = False
                    Me.Up_Command.Enabled = False
                    Me.Down_Command.Enabled = False
                    Me.Bottom_Command.Enabled = False
                    Me.AddNew_Command.Enabled = False
                    Me.Modify_Command.Enabled = False
                    Me.Delete_Command.Enabled = False
                    Me.Search_Command.Enabled = False
                    Me.Ok_Command.Enabled = True
                    Me.Cancel_Command.Enabled = True
                    Me.Print_Command.Enabled = False
                    Me.PrintView_Command.Enabled = False
                    Me.SaveToFile_Command.Enabled = False
                    Me.Paste_Command.Enabled = False
                    Me.Close_Command.Enabled = False


                ElseIf Value = FormStates.Browse Or Value = FormStates.NoData Then
                    ' Example: a DataFrom child with _Steping True but zero rows in ParentView
                    ' gets all four move commands disabled. AddNew still follows only _AddingNew
                    ' and _AllowAddingNew.
                    Me.Top_Command.Enabled = _WhichForm._Steping And Not DataSourceIsEmpty And _AllowSteping
                    Me.Up_Command.Enabled = _WhichForm._Steping And Not DataSourceIsEmpty And _AllowSteping
                    Me.Down_Command.Enabled = _WhichForm._Steping And Not DataSourceIsEmpty And _AllowSteping
                    Me.Bottom_Command.Enabled = _WhichForm._Steping And Not DataSourceIsEmpty And _AllowSteping
                    Me.AddNew_Command.Enabled = _WhichForm._AddingNew And _AllowAddingNew
                    Me.Modify_Command.Enabled = _WhichForm._Modifying And Not DataSourceIsEmpty And _AllowModifying
                    Me.Delete_Command.Enabled = _WhichForm._Deleteing And Not DataSourceIsEmpty And _AllowDeleting
                    Me.Search_Command.Enabled = _WhichForm._Searching And Not DataSourceIsEmpty And _AllowSearching
                    Me.Ok_Command.Enabled = False
                    Me.Cancel_Command.Enabled = False
                    Me.Print_Command.Enabled = _WhichForm._PrintingPNL And Not DataSourceIsEmpty And _AllowPrinting
                    ' A print view never offers the print-view command on itself.
                    Me.PrintView_Command.Enabled = _WhichForm._PrintingPNL And Not DataSourceIsEmpty And _AllowPrinting _
                                            And (Not (WhichForm.FormType = FormTypes.PrintForm))
                    Me.SaveToFile_Command.Enabled = _WhichForm._PrintingPNL And Not DataSourceIsEmpty And _AllowPrinting
                    ' Paste is offered only on an InsertForm that has rows, which the caller then
                    ' receives through its Pasted handler.
                    Me.Paste_Command.Enabled = Not DataSourceIsEmpty And _WhichForm.FormType = FormTypes.InsertForm
                    ' Close depends only on the child's flag, even when there is no data.
                    Me.Close_Command.Enabled = _WhichForm._Closing

                ElseIf Value = FormStates.SaveFailed Then
                    ' Same as editing except that Close stays enabled, so the user can abandon the
                    ' form after a failed save.
                    Me.Top_Command.Enabled = False
                    Me.Up_Command.Enabled = False
                    Me.Down_Command.Enabled = False
                    Me.Bottom_Command.Enabled = False
                    Me.AddNew_Command.Enabled = False
                    Me.Modify_Command.Enabled = False
                    Me.Delete_Command.Enabled = False
                    Me.Search_Command.Enabled = False
                    Me.Ok_Command.Enabled = True
                    Me.Cancel_Command.Enabled = True
                    Me.Print_Command.Enabled = False
                    Me.PrintView_Command.Enabled = False
                    Me.SaveToFile_Command.Enabled = False
                    Me.Paste_Command.Enabled = False
                    Me.Close_Command.Enabled = True

                ElseIf Value = FormStates.EditChildTable Or _
                        Value = FormStates.ConnectionLost Then
                    ' Every command is off, but the navigator container is still enabled below.
                    Me.Top_Command.Enabled = False
                    Me.Up_Command.Enabled = False
                    Me.Down_Command.Enabled = False
                    Me.Bottom_Command.Enabled = False
                    Me.AddNew_Command.Enabled = False
                    Me.Modify_Command.Enabled = False
                    Me.Delete_Command.Enabled = False
                    Me.Search_Command.Enabled = False
                    Me.Ok_Command.Enabled = False
                    Me.Cancel_Command.Enabled = False
                    Me.Print_Command.Enabled = False
                    Me.PrintView_Command.Enabled = False
                    Me.SaveToFile_Command.Enabled = False
                    Me.Paste_Command.Enabled = False
                    Me.Close_Command.Enabled = False
                End If
                ' Navigator_Disabled sets SmoothImages back to True. Here it is cleared while the
                ' navigator is live.
                Me._CommandHolder.SmoothImages = False
                Me.Navigator.Enabled = True
                ' A value that matches none of the branches is still stored, and the buttons keep
                ' their previous settings.
                _NavigatorState = Value
            End If

            ' This runs for SimpleForm as well, so the caption shows the form's text even though
            ' the navigator is disabled.
            Me.ActiveChildForm_Command.Text = _WhichForm.Text

        End Set
    End Property

    ''' <summary>
    ''' The view counts as empty when its Table is Nothing or it has no rows. AndAlso keeps Count
    ''' from being read when there is no table.
    ''' </summary>
    Private Function CheckDataSource() As Boolean
        If Not IsNothing(_WhichForm.ParentView.Table) AndAlso _
            _WhichForm.ParentView.Count > 0 Then
            DataSourceIsEmpty = False
        Else : DataSourceIsEmpty = True
        End If
        Return DataSourceIsEmpty
    End Function

    ''' <summary>
    ''' The main window's keystrokes go through the same shortcut handling that child forms can
    ''' call.
    ''' </summary>
    Private Sub Main_KeyDown(ByVal sender As Object, _
               ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Call CheckShortCut(Me, e)
    End Sub


#End Region

    ''' <summary>
    ''' Closing the main window ends the whole application, not just this form. It runs once the
    ''' window is closed: Mono's Application.Exit closes the open forms again, and from Closing that
    ''' recursed until the stack overflowed.
    ''' </summary>
    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Application.Exit()
    End Sub

    ''' <summary>
    ''' WhichForm is typed Object, so FormType, CallForm and StartPosition are resolved at run time
    ''' by late binding.
    ''' </summary>
    Public Sub FormBirth(ByVal WhichForm As Object, ByVal CallForm As DataForm)
        Try
            ' The Finally block restores the arrow cursor even if opening the form throws.
            Me.Cursor = Cursors.WaitCursor

            ' A limit of 0 means no limit. Otherwise a form opens only while fewer children are
            ' open, e.g. with a limit of 3 and 3 children open the new form is closed at once.
            ' Form types not listed here, other than SearchResultForm matched by type name, are
            ' closed as well. DataFrom is every screen's own type (DataForm's default).
            If (Me.MultiFormHandling = 0 OrElse Me.MdiChildren.Length < Me._MultiFormHandling) AndAlso _
                    (WhichForm.FormType = FormTypes.DataFrom OrElse _
                    WhichForm.FormType = FormTypes.InsertForm OrElse _
                    WhichForm.FormType = FormTypes.ShowForm OrElse _
                    WhichForm.FormType = FormTypes.SubForm OrElse _
                    WhichForm.GetType.Name = "SearchResultForm" OrElse _
                    WhichForm.FormType = FormTypes.PrintForm) Then

                ' The caller is hidden only when the new form actually opens. Its Pasted handler
                ' is attached as the new form's CallForm unless one is already set.
                If Not IsNothing(CallForm) Then
                    If IsNothing(WhichForm.CallForm) Then WhichForm.CallForm = New DataForm.InsertEventHandler(AddressOf CallForm.Pasted)
                    CallForm.Hide()
                End If

                WhichForm.StartPosition = FormStartPosition.CenterScreen
                ' In VB, And binds tighter than OrElse, so this reads (no children and no limit)
                ' OrElse limit above 1. Example: with limit 0 and one child already open, the form
                ' stays centered. With limit 3 it uses the default location or the caller's
                ' StartPosition. With limit 1 it is always centered.
                If (Me.MdiChildren.Length <= 0) And _MultiFormHandling = 0 OrElse _MultiFormHandling > 1 Then
                    If CallForm Is Nothing Then
                        WhichForm.StartPosition = FormStartPosition.WindowsDefaultLocation
                    Else
                        WhichForm.StartPosition = CallForm.StartPosition
                    End If
                End If

                ' Setting the property applies the permissions, the MDI parent and the navigator
                ' state before the form is shown.
                Me.WhichForm = WhichForm
                Me._WhichForm.Show()
            Else : WhichForm.Close()
            End If
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    ''' <summary>
    ''' Only the active form clears the navigator. A closing background child leaves the current
    ''' state alone.
    ''' </summary>
    Public Sub FormDeath(ByVal WhichForm As DataForm)
        If Me._WhichForm Is WhichForm Then
            Me.WhichForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array, so closing children during the loop does not disturb the
    ''' iteration. The navigator is disabled afterwards even if a child cancels its close.
    ''' </summary>
    Public Sub CloseAllChildForm()
        Dim wf As Object

        For Each wf In Me.MdiChildren
            wf.Close()
        Next

        Navigator_Disabled()
    End Sub
    ''' <summary>
    ''' The whole Navigator container is disabled, while each command is reset to enabled and the
    ''' layout goes back to the non-print setup. The next NavigatorState call decides each command
    ''' again.
    ''' </summary>
    Public Sub Navigator_Disabled()
        Me._CommandHolder.SmoothImages = True
        Me.Navigator.Enabled = False
        Me.Search_Command.Visible = True
        Me.Zoom_ContextMenu.Visible = False
        Me.Top_Command.Enabled = True
        Me.Up_Command.Enabled = True
        Me.Down_Command.Enabled = True
        Me.Bottom_Command.Enabled = True
        Me.AddNew_Command.Enabled = True
        Me.Modify_Command.Enabled = True
        Me.Delete_Command.Enabled = True
        Me.Search_Command.Enabled = True
        Me.Ok_Command.Enabled = True
        Me.Cancel_Command.Enabled = True
        Me.Print_Command.Enabled = True
        Me.PrintView_Command.Enabled = True
        Me.SaveToFile_Command.Enabled = True
        Me.Paste_Command.Enabled = True
        Me.Close_Command.Enabled = True
        Me.ActiveChildForm_Command.Text = ""
    End Sub

    ''' <summary>
    ''' Shortcuts act only while the navigator is enabled. Each one checks its toolbar button's
    ''' Enabled state and then calls the same click handler, passing Nothing, which the handlers
    ''' ignore.
    ''' </summary>
    Protected Friend Sub CheckShortCut(ByVal Sender As Object, ByVal ShortCut As KeyEventArgs)
        If Me.Navigator.Enabled Then
            If ShortCut.KeyCode = Keys.Escape Then
                ' When both are available, Escape cancels the edit or search rather than closing
                ' the form.
                If CancelBTN.Enabled Then
                    Me.Cancel_Command_Click(Me, Nothing)
                ElseIf CloseBTN.Enabled Then
                    Me.Close_Command_Click(Me, Nothing)
                End If
            End If

            ' Ctrl+F adds, Ctrl+M modifies, Ctrl+T deletes, Ctrl+S confirms, Ctrl+O cancels,
            ' Ctrl+K searches, Ctrl+N prints, Ctrl+X closes and Ctrl+B pastes.
            If ShortCut.Control Then
                Select Case ShortCut.KeyCode
                    Case Keys.F
                        If AddNewBTN.Enabled Then Me.AddNew_Command_Click(Me, Nothing)
                    Case Keys.M
                        If ModifyBTN.Enabled Then Me.Modify_Command_Click(Me, Nothing)
                    Case Keys.T
                        If DeleteBTN.Enabled Then Me.Delete_Command_Click(Me, Nothing)
                    Case Keys.S
                        If OkBTN.Enabled Then Me.Ok_Command_Click(Me, Nothing)
                    Case Keys.O
                        If CancelBTN.Enabled Then Me.Cancel_Command_Click(Me, Nothing)
                    Case Keys.K
                        If SearchBTN.Enabled Then Me.Search_Command_Click(Me, Nothing)
                    Case Keys.N
                        If PrintBTN.Enabled Then Me.Print_Command_Click(Me, Nothing)
                    Case Keys.X
                        If CloseBTN.Enabled Then Me.Close_Command_Click(Me, Nothing)
                    Case Keys.B
                        If PasteBTN.Enabled Then Me.Paste_Command_Click(Me, Nothing)
                End Select
            End If

            ' This runs whether or not Ctrl is held. Home and End also require the button to be
            ' visible.
            Select Case ShortCut.KeyCode
                Case Keys.Home
                    If TopBTN.Enabled And TopBTN.Visible Then Me.Top_Command_Click(Me, Nothing)
                Case Keys.PageUp
                    If UpBTN.Enabled Then Me.Up_Command_Click(Me, Nothing)
                Case Keys.PageDown
                    If DownBTN.Enabled Then Me.Down_Command_Click(Me, Nothing)
                Case Keys.End
                    If BottomBTN.Enabled And BottomBTN.Visible Then Me.Bottom_Command_Click(Me, Nothing)
            End Select
        End If
    End Sub

#Region "                                                 Command Events"

    ''' <summary>
    ''' No child is open at startup, so the toolbar starts disabled.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Navigator_Disabled()
    End Sub

    ''' <summary>
    ''' On print views the four move commands page the report viewer, and CType throws if such a
    ''' form is not an isfPrintView. Other forms receive a Move event naming the button.
    ''' </summary>
    Private Sub Top_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Top_Command.Click
        If WhichForm.FormType = FormTypes.PrintForm Then
            CType(WhichForm, isfPrintView).ReportViewer.ShowFirstPage()

        Else
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.TopBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Move
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Previous page on print views, otherwise a Move event with the Up button.
    ''' </summary>
    Private Sub Up_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Up_Command.Click
        If WhichForm.FormType = FormTypes.PrintForm Then
            CType(WhichForm, isfPrintView).ReportViewer.ShowPreviousPage()

        Else
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.UpBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Move
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Next page on print views, otherwise a Move event with the Down button.
    ''' </summary>
    Private Sub Down_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Down_Command.Click
        If WhichForm.FormType = FormTypes.PrintForm Then
            CType(WhichForm, isfPrintView).ReportViewer.ShowNextPage()

        Else
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.DownBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Move
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Last page on print views, otherwise a Move event with the Bottom button.
    ''' </summary>
    Private Sub Bottom_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Bottom_Command.Click
        If WhichForm.FormType = FormTypes.PrintForm Then
            CType(WhichForm, isfPrintView).ReportViewer.ShowLastPage()

        Else
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.BottomBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Move
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Focus is handed back to the child so it can take the search input right away.
    ''' </summary>
    Private Sub Search_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Search_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.SearchBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Search
        _WhichForm.NavigatorEvents(Me.e)
        _WhichForm.Focus()
    End Sub
    ''' <summary>
    ''' Add, modify and delete all send an Edit event and differ only in the button value.
    ''' </summary>
    Private Sub AddNew_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles AddNew_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.AddNewBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Edit
        _WhichForm.NavigatorEvents(Me.e)
        _WhichForm.Focus()
    End Sub
    Private Sub Modify_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Modify_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.ModifyBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Edit
        _WhichForm.NavigatorEvents(Me.e)
        _WhichForm.Focus()
    End Sub
    ''' <summary>
    ''' Unlike add and modify, delete does not move focus to the child.
    ''' </summary>
    Private Sub Delete_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Delete_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.DeleteBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Edit
        _WhichForm.NavigatorEvents(Me.e)
    End Sub
    ''' <summary>
    ''' The child's own FormState is checked, not _NavigatorState. The second If reads it again
    ''' after the first call, so both calls fire if saving leaves the form in Search state.
    ''' </summary>
    Private Sub Ok_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Ok_Command.Click
        If _WhichForm.FormState = FormStates.AddNew Or _
            _WhichForm.FormState = FormStates.Modify Then
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.SaveBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Edit
            _WhichForm.NavigatorEvents(Me.e)
        End If

        If _WhichForm.FormState = FormStates.Search Then
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.SearchRunBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Search
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Cancels either the pending edit or the search, depending on the child's current FormState.
    ''' </summary>
    Private Sub Cancel_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Cancel_Command.Click
        If _WhichForm.FormState = FormStates.AddNew Or _
            _WhichForm.FormState = FormStates.Modify Then
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.CancelSaveBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Edit
            _WhichForm.NavigatorEvents(Me.e)
        End If

        If _WhichForm.FormState = FormStates.Search Then
            Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.CancelSearchBTN
            Me.e.NavigatorEventType = NavigatorEventTypes.Search
            _WhichForm.NavigatorEvents(Me.e)
        End If
    End Sub
    ''' <summary>
    ''' Paste is sent as a Close event with the Insert button, which the child handles through
    ''' NavigatorEvents.
    ''' </summary>
    Private Sub Paste_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Paste_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.InsertBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Close
        _WhichForm.NavigatorEvents(Me.e)
    End Sub

    ''' <summary>
    ''' The three print commands share the Print event type, and the button value tells printer,
    ''' preview and file apart.
    ''' </summary>
    Private Sub Print_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Print_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.PrintToPrinterBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Print
        _WhichForm.NavigatorEvents(Me.e)
    End Sub
    Private Sub PrintView_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles PrintView_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.PrintViewBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Print
        _WhichForm.NavigatorEvents(Me.e)
    End Sub
    Private Sub SaveToFileCommand_Click(ByVal sender As System.Object, _
                                        ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                        Handles SaveToFile_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.PrintToFileBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Print
        _WhichForm.NavigatorEvents(Me.e)
    End Sub

    ''' <summary>
    ''' The child decides for itself how to close, since only the event is sent.
    ''' </summary>
    Private Sub Close_Command_Click(ByVal sender As System.Object, _
                                    ByVal e As C1.Win.C1Command.ClickEventArgs) _
                                    Handles Close_Command.Click
        Me.e.NavigatorButton = CaltaVik.Enums.NavigatorButtons.CloseBTN
        Me.e.NavigatorEventType = NavigatorEventTypes.Close
        _WhichForm.NavigatorEvents(Me.e)
    End Sub

    ''' <summary>
    ''' The zoom commands sit in the menu that is shown only for print views, and each one passes
    ''' its factor straight to the active form.
    ''' </summary>
    Private Sub PageWith_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles PageWith_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.PageWith)
    End Sub
    Private Sub WholePage_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles WholePage_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.WholePage)
    End Sub
    Private Sub ZoomFactor400_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor400_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent400)
    End Sub
    Private Sub ZoomFactor300_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor300_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent300)
    End Sub
    Private Sub ZoomFactor200_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor200_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent200)
    End Sub
    Private Sub ZoomFactor150_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor150_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent150)
    End Sub
    Private Sub ZoomFactor100_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor100_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent100)
    End Sub
    Private Sub ZoomFactor75_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor75_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent75)
    End Sub
    Private Sub ZoomFactor50_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor50_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent50)
    End Sub
    Private Sub ZoomFactor25_Command_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles ZoomFactor25_Command.Click
        WhichForm.SetZoomFactor(ZoomFactors.Percent25)
    End Sub

#End Region
End Class

' Edits the error-mail settings: one settings row bound through a currency manager, plus the
' centers that should receive mail, shown as a checked list box. On load the controller runs an
' Init and then a Load command on the settings table. The list is then filled from the sorted
' center view and its checks are set from the existing center link rows. Save validates the text
' boxes, commits pending edits, rebuilds the link rows from the checks and sends a Save command.
' Cancel rolls both tables back and re-derives the checks. The currency managers are only assigned
' in the _InitializeDataForm handler, so Save and Cancel need it to have run first.
Imports CaltaVik.Enums

Public Class nufErrorMailSettings
    Inherits CaltaVik.AbstractForm

    Private CLBlineMap() As Integer
    ''' <summary>
    ''' Currency managers for the settings view and the center-link view, used to commit or discard
    ''' the bound controls' pending edits.
    ''' </summary>
    Private errorMailSettingsCM As CurrencyManager
    Private errorMailCenterCM As CurrencyManager

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub New(ByVal callForm As System.Windows.Forms.Form, ByVal control As CaltaVik.AbstractControl)
        MyBase.New(control, Nothing, FormTypes.DataFrom)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Init, which receives the connection and the settings table, must come before Load. The table
    ''' is cleared in between so that the Load command carries only its Cmd key.
    ''' </summary>
    Private Sub nufErrorMailSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearErrors()

        Dim Args As New Hashtable

        Args.Add("Cmd", "Init")
        Args.Add("Connection", Connection)
        Args.Add("Table", ErrorMailDS.nutErrorMailSettings)
        Control.DoCommand(Me, Args)
        Args.Clear()
        Args.Add("Cmd", "Load")
        Control.DoCommand(Me, Args)

        clbCenters.DisplayMember = "center_Name"
        clbCenters.ValueMember = "center_UniId"
        InitCLBitemsCheckStates()
    End Sub

    Private Sub nufErrorMailSettings__InitializeDataForm() Handles Me._InitializeDataForm
        ' Makes the center table the parent view, which is the source InitCLBitemsCheckStates
        ' later reads to fill the list.
        ParentView.Table = ErrorMailDS.nutCenter
        SetParentDataSource(CenterDA, "", "")
        SetNaviButtons(False, False, True, False, False, False, True)
        errorMailSettingsCM = Me.BindingContext(errorMailDV)
        errorMailCenterCM = Me.BindingContext(errorMailCenterDV)
    End Sub

    Private Sub nufErrorMailSettings__Save(ByVal Sender As System.Object, ByVal e As CaltaVik.EventArgs.SaveEventArg) Handles Me._Save
        ' A failed validation sets e.Cancel and sends nothing to the controller.
        If ControlValidation() Then
            ' Edits still pending in the bound text boxes are pushed into their rows first, so
            ' that the Save command sees them.
            errorMailSettingsCM.EndCurrentEdit()
            errorMailCenterCM.EndCurrentEdit()
            LoadBackCLBtoErrorMailCenterTable()
            Dim Args As New Hashtable
            Args.Clear()
            Args.Add("Cmd", "Save")
            Control.DoCommand(Me, Args)
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub nufErrorMailSettings__Cancel() Handles Me._Cancel
        ClearErrors()
        ' The in-progress edits are discarded before RejectChanges, and the checks are then
        ' rebuilt from the restored link rows, so the list matches the table again.
        errorMailSettingsCM.CancelCurrentEdit()
        errorMailCenterCM.CancelCurrentEdit()
        ErrorMailDS.nutErrorMailSettings.RejectChanges()
        ErrorMailDS.nutErrorMailCenter.RejectChanges()
        SetUpCheckedItems()
    End Sub

    ''' <summary>
    ''' Clears every check, then checks each item whose center_UniId equals the emc_center_UniId of
    ''' any link row. For example, link rows for centers 3 and 7 leave exactly those two items
    ''' checked, and a duplicate row just checks the same item again.
    ''' </summary>
    Private Sub SetUpCheckedItems()
        Dim row As DataRow
        For i As Integer = 0 To clbCenters.Items.Count - 1
            clbCenters.SetItemChecked(i, False)
        Next

        For Each row In ErrorMailDS.nutErrorMailCenter.Rows
            For i As Integer = 0 To clbCenters.Items.Count - 1
                If row("emc_center_UniId") = CType(clbCenters.Items(i), ErrorMailDS.nutCenterRow).center_UniId Then
                    clbCenters.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds the center rows themselves as list items, sorted by name; the casts to nutCenterRow
    ''' elsewhere depend on this. Calling it a second time would add every center again.
    ''' </summary>
    Private Sub InitCLBitemsCheckStates()
        ParentView.Sort = "center_Name ASC"
        For i As Integer = 0 To ParentView.Count - 1
            clbCenters.Items.Add(ParentView(i).Row)
        Next
        SetUpCheckedItems()
    End Sub

    ''' <summary>
    ''' Replaces the link rows instead of diffing them. For example, if centers 2 and 5 were linked
    ''' and 5 and 9 are now checked, the rows for 2 and 5 are deleted and rows for 5 and 9 are
    ''' added.
    ''' </summary>
    Private Sub LoadBackCLBtoErrorMailCenterTable()
        Dim row As ErrorMailDS.nutErrorMailCenterRow

        If ErrorMailDS.nutErrorMailCenter.Rows.Count > 0 Then
            ' Runs backward because deleting a row that was only added removes it from the
            ' collection, which shifts the later indexes.
            For i As Integer = ErrorMailDS.nutErrorMailCenter.Rows.Count - 1 To 0 Step -1
                ErrorMailDS.nutErrorMailCenter.Rows(i).Delete()
            Next
        End If

        For i As Integer = 0 To clbCenters.CheckedItems.Count - 1
            row = ErrorMailDS.nutErrorMailCenter.NewnutErrorMailCenterRow
            ' Every new link points at the first settings row in errorMailDV's table.
            row.emc_ems_UniId = CType(errorMailDV.Table.Rows(0)("ems_UniId"), Integer)
            row.emc_center_UniId = CType(clbCenters.CheckedItems(i), ErrorMailDS.nutCenterRow).center_UniId
            ErrorMailDS.nutErrorMailCenter.Rows.Add(row)
        Next
    End Sub

    Private Sub ClearErrors()
        ErrorProvider.SetError(tbSmtp, "")
        ErrorProvider.SetError(tbName, "")
        ErrorProvider.SetError(tbSubject, "")
        ErrorProvider.SetError(tbEmail, "")
    End Sub

    ''' <summary>
    ''' Every check runs even after an earlier one fails, so all the faulty boxes are flagged at
    ''' once. A failed format check replaces the emptiness message already set on tbName or tbEmail.
    ''' </summary>
    Private Function ControlValidation() As Boolean
        Dim succed As Boolean = True

        If tbSmtp.Text.Length > 0 Then
            ErrorProvider.SetError(tbSmtp, "")
        Else
            ErrorProvider.SetError(tbSmtp, "Írjon be Smtp címet.")
            succed = False
        End If

        If tbName.Text.Length > 0 Then
            ErrorProvider.SetError(tbName, "")
        Else
            ErrorProvider.SetError(tbName, "Írjon be e-mail címet mint küldőt.")
            succed = False
        End If

        If tbSubject.Text.Length > 0 Then
            ErrorProvider.SetError(tbSubject, "")
        Else
            ErrorProvider.SetError(tbSubject, "Írjon be tárgyat az e-mailhez")
            succed = False
        End If

        If tbEmail.Text.Length > 0 Then
            ErrorProvider.SetError(tbEmail, "")
        Else
            ErrorProvider.SetError(tbEmail, "Írja be a címzett e-mail címét.")
            succed = False
        End If

        If Not Globals.CheckInternetEmailFormat(tbName.Text) Then
            ErrorProvider.SetError(tbName, "A beírt e-mail cím formátuma helytelen.")
            succed = False
        End If

        If Not Globals.CheckInternetEmailFormat(tbEmail.Text) Then
            ErrorProvider.SetError(tbEmail, "A beírt e-mail cím formátuma helytelen.")
            succed = False
        End If

        Return succed
    End Function

    Private Sub All_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles All_MenuItem.Click
        For i As Integer = 0 To clbCenters.Items.Count - 1
            clbCenters.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub None_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles None_MenuItem.Click
        For i As Integer = 0 To clbCenters.Items.Count - 1
            clbCenters.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Checks every center except those with ids 20 and 1. Like the other menu items, this changes
    ''' only the checks; the table changes on Save.
    ''' </summary>
    Private Sub Penge_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Penge_MenuItem.Click
        Dim Center_UniId As Integer

        For i As Integer = 0 To clbCenters.Items.Count - 1
            Center_UniId = CType(clbCenters.Items(i), ErrorMailDS.nutCenterRow).center_UniId
            If (Center_UniId = 20) Or (Center_UniId = 1) Then
                clbCenters.SetItemChecked(i, False)
            Else
                clbCenters.SetItemChecked(i, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaves only the center with id 20 checked.
    ''' </summary>
    Private Sub Teszt_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Teszt_MenuItem.Click
        Dim Center_UniId As Integer

        For i As Integer = 0 To clbCenters.Items.Count - 1
            Center_UniId = CType(clbCenters.Items(i), ErrorMailDS.nutCenterRow).center_UniId
            If Center_UniId = 20 Then
                clbCenters.SetItemChecked(i, True)
            Else
                clbCenters.SetItemChecked(i, False)
            End If
        Next
    End Sub

End Class

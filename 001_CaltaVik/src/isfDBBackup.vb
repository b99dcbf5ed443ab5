' Runs a database backup from a form by sending commands to its controller in a Hashtable and
' reading results back from that same Hashtable after each call. On load the controller gets Init,
' with the connection and the istBackupModel table, and then Load. The backup button asks for
' confirmation and checks whether the target file exists. It then sends Backup and, on success,
' stores the returned path in row 0 of istBackupModel, sends Save and shows the path in the text
' box.
Option Explicit On

Imports System.Data.SqlClient

Public Class isfDBBackup
    Inherits CaltaVik.AbstractForm

#Region " VS Generated Code (Don't Touch!) "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

#Region " Eseménykezelők "
    Public Sub New(ByVal callForm As System.Windows.Forms.Form, ByVal control As AbstractControl)
        MyBase.New(control, Nothing, Enums.FormTypes.DataFrom)

        Me.InitializeComponent()
    End Sub


    Private Sub isfDBBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Init must come before Load so the controller knows the connection and which table to
        ' fill.
        Dim param As New Hashtable()
        param.Add("Cmd", "Init")
        param.Add("Connection", Me.Connection)
        param.Add("Table", dBBackupDS.istBackupModel)
        Me.Control.DoCommand(Me, param)

        ' Clearing the same Hashtable keeps the Init keys out of the Load command.
        param.Clear()
        param.Add("Cmd", "Load")
        Me.Control.DoCommand(Me, param)

        SetPreviousBackup()
    End Sub

    Private Sub isfDBBackup__InitializeDataForm() Handles MyBase._InitializeDataForm

        'Szülő hozzáadás
        Me.SetNaviButtons(False, False, False, False, False, False, True)
        Me.SetParentDataSource(Me.CenterDA, "", "")
    End Sub


    Private Sub backupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backupBtn.Click
        ' Button2 (No) is the default, so pressing Enter cancels the long-running backup.
        If MessageBox.Show(MSG_LONG_PROCESS, MSGBOX_TITLE, MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Return
        End If
        If IsFileExists() Then
            If MessageBox.Show(MSG_FILE_EXIST, MSGBOX_TITLE, MessageBoxButtons.YesNo, _
                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If
        'Elment kurzort, és a parancsot elküldi a szervernek
        Dim orgCursor As System.Windows.Forms.Cursor
        orgCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        Dim param As New Hashtable()
        param.Add("Cmd", "Backup")
        ' Preset to empty so a controller that sets no path still yields an empty string, which is
        ' taken as failure.
        param.Add("finalPath", "")
        Me.Control.DoCommand(Me, param)
        If CStr(param("finalPath")).Length > 0 Then
            'Ha volt adatbázis mentés
            Dim tempPath As Object = param("finalPath")
            MessageBox.Show("Az adatbázis sikeresen mentve. Elérési útja a serveren: " + tempPath, _
                            "Sikeres mentés", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Try
                ' The table keeps a single record: the first backup adds it, and later backups
                ' overwrite row 0's file name.
                If dBBackupDS.Tables("istBackupModel").Rows.Count = 0 Then
                    Dim row As DataRow = dBBackupDS.Tables("istBackupModel").NewRow
                    row("backup_FileName") = tempPath
                    dBBackupDS.Tables("istBackupModel").Rows.Add(row)
                Else
                    dBBackupDS.Tables("istBackupModel").Rows(0).Item("backup_FileName") = tempPath
                End If

                ' Only storing the path is inside the Try, so a Save failure warns while the
                ' backup itself still counts as done.
                param.Clear()
                param.Add("Cmd", "Save")
                Me.Control.DoCommand(Me, param)
                SetPreviousBackup()
            Catch ex As Exception
                MessageBox.Show("Az adatbázis név beállítás mentése nem sikerült!", MSGBOX_TITLE, _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Else
            MessageBox.Show("Az adatbázis mentése sikertelen.")
        End If
        Me.Cursor = orgCursor
    End Sub


    Private Sub SetPreviousBackup()
        ' Leaves the text box unchanged when no backup has been recorded yet.
        If dBBackupDS.Tables("istBackupModel").Rows.Count > 0 Then
            tbPrevBackup.Text = dBBackupDS.Tables("istBackupModel").Rows(0).Item("backup_FileName").ToString
        End If
    End Sub

    Public Function IsFileExists() As Boolean
        Dim param As New Hashtable()
        param.Add("Cmd", "IsFileExists")
        ' The controller writes its answer into this key, and the value is read back after the
        ' call.
        param.Add("IsFileExists", "")
        Me.Control.DoCommand(Me, param)
        Return CBool(param("IsFileExists"))
    End Function

#End Region

#Region " Saját változók "

    Private Const MSG_LONG_PROCESS As String = "Ez a művelet az adatbázis méretétől függően több percig is eltarthat. Biztosan folytatja?"
    Private Const MSGBOX_TITLE As String = "Figyelmeztetés"
    Private Const MSG_FILE_EXIST As String = "Az adott állomány már létezik. Felülírja?"

#End Region

End Class

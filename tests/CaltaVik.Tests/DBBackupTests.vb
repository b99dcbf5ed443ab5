Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The backup screen (isfDBBackup through DBBackupControl and DBBackupModel) and ServerBrowser, against the
''' SQL Server stand-in, whose drive C: is a folder here: SQLSERVER_STANDIN_DISK, else the one .ci/start-db
''' gives it ($CALTAVIK_RUN_DIR/disk-C).
''' </summary>
Public Class DBBackupTests

    ''' <summary>
    ''' The folder the server sees as drive C:. The first environment variable is used when set;
    ''' otherwise disk-C goes under CALTAVIK_RUN_DIR, or under /tmp/caltavik-db when that is unset
    ''' too, giving /tmp/caltavik-db/disk-C.
    ''' </summary>
    Private Shared ReadOnly Disk As String = If(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_DISK"),
        IO.Path.Combine(If(Environment.GetEnvironmentVariable("CALTAVIK_RUN_DIR"), "/tmp/caltavik-db"), "disk-C"))

    ''' <summary>The file the screen backs up into: DB_NAME() as the model spells it, in the server's backup folder.</summary>
    Private Shared ReadOnly Property BackupFile As String
        Get
            Dim name As String = New SqlConnectionStringBuilder(TestDatabase.ConnectionString).InitialCatalog
            ' Only the first letter is capitalised, so a catalog named "caltaVIK" gives
            ' Backup/Caltavik.bak under Disk.
            Return IO.Path.Combine(Disk, "Backup", name.Substring(0, 1).ToUpper() & name.Substring(1).ToLower() & ".bak")
        End Get
    End Property

    <Fact>
    Public Sub ABackupIntoANewFileMakesANonEmptyFileAndARecordOfIt()
        TestDatabase.Connect()
        ' Removing any earlier file means the screen does not ask about overwriting, so exactly
        ' two message boxes are expected.
        IO.File.Delete(BackupFile)
        ' The table is emptied so that a count of 1 afterwards can only be this backup's record.
        Scalar("DELETE FROM istBackupModel")
        Const Logged As String = "SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 127 AND eventlog_Form = 'isfDBBackup' AND eventlog_Param1 LIKE 'DB backup succesfully created!%'"
        ' The event log keeps rows from earlier runs, so the test checks for one more than this
        ' baseline rather than a fixed count.
        Dim loggedBefore As Integer = CInt(Scalar(Logged))
        WithScreen(Of isfDBBackup)("isfDBBackup",
            Sub(main, screen)
                ' The two answers are given in order to the message boxes the click opens, and
                ' their texts are returned. Here the second box must be the success message.
                Dim shown As List(Of String) = Answering({DialogResult.Yes, DialogResult.OK},
                    Sub() Find(Of Button)(screen, "backupBtn").PerformClick())

                Assert.Equal(2, shown.Count)
                Assert.StartsWith("Az adatbázis sikeresen mentve", shown(1))
                Assert.True(New IO.FileInfo(BackupFile).Length > 0)
                ' The record and the screen hold the path as the server names it, under C:\Backup,
                ' not the local Disk path.
                Dim serverPath As String = "C:\Backup\" & IO.Path.GetFileName(BackupFile)
                Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM istBackupModel")))
                Assert.Equal(serverPath, CStr(Scalar("SELECT backup_FileName FROM istBackupModel")))
                Assert.Equal(serverPath, Find(Of TextBox)(screen, "tbPrevBackup").Text)
                Assert.Equal(loggedBefore + 1, CInt(Scalar(Logged)))
            End Sub)
        IO.File.Delete(BackupFile)
    End Sub

    <Fact>
    Public Sub AnExistingFileIsReportedAndKeptWhenNotOverwritten()
        TestDatabase.Connect()
        ' The earlier file has to exist before the screen opens, so its folder is created first.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(BackupFile))
        IO.File.WriteAllText(BackupFile, "earlier backup")
        WithScreen(Of isfDBBackup)("isfDBBackup",
            Sub(main, screen)
                Assert.True(screen.IsFileExists())
                ' The first question is answered Yes and the overwrite question No. The file's
                ' unchanged text shows that nothing was written over it.
                Dim shown As List(Of String) = Answering({DialogResult.Yes, DialogResult.No},
                    Sub() Find(Of Button)(screen, "backupBtn").PerformClick())

                Assert.Equal(2, shown.Count)
                Assert.Equal("Az adott állomány már létezik. Felülírja?", shown(1))
                Assert.Equal("earlier backup", IO.File.ReadAllText(BackupFile))
            End Sub)
        IO.File.Delete(BackupFile)
    End Sub

    <Fact>
    Public Sub ServerBrowserListsTheSubfoldersOfAFolder()
        ' A random folder name keeps repeated runs from clashing and makes the node found below
        ' this test's own.
        Dim folder As String = "Browse" & Guid.NewGuid().ToString("N").Substring(0, 8)
        For Each subfolder As String In {"Havi", "Napi"}
            IO.Directory.CreateDirectory(IO.Path.Combine(Disk, folder, subfolder))
        Next
        Dim form As New Form()
        Try
            Dim browser As New ServerBrowsing.ServerBrowser()
            form.Controls.Add(browser)
            form.Show()
            ' The connection is set after the form is shown and before Init, which fills the tree.
            browser.Connection = TestDatabase.Connect()
            browser.Init()
            Dim tree As TreeView = CType(browser.Controls.Find("tvServerPath", True)(0), TreeView)
            Dim drive As TreeNode = Assert.Single(tree.Nodes.Cast(Of TreeNode))
            Assert.Equal("C:", drive.Text)

            ' Selecting the drive loads its folders; selecting the folder loads its subfolders in
            ' the order Havi, Napi and sets the full-path label.
            tree.SelectedNode = drive
            Dim node As TreeNode = drive.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = folder)
            tree.SelectedNode = node
            Assert.Equal({"Havi", "Napi"}, node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
            Assert.Equal("C:\" & folder, CType(browser.Controls.Find("lblFullPath", True)(0), Label).Text)
            Assert.True(browser.IsDirectory())
        Finally
            ' Runs even when an assertion fails, so the form is disposed and the folder tree is
            ' removed.
            form.Dispose()
            IO.Directory.Delete(IO.Path.Combine(Disk, folder), True)
        End Try
    End Sub

End Class

Partial Class isfDBBackup
    Inherits CaltaVik.AbstractForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents CenterContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents Penge_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Teszt_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents None_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents All_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents backupBtn As System.Windows.Forms.Button
    Friend WithEvents dBBackupDS As CaltaVik.DBBackupDS
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DBBackupDA As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents CenterDA As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents tbPrevBackup As System.Windows.Forms.TextBox
    Friend WithEvents gbPrevBackup As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(isfDBBackup))
        Me.CenterContextMenu = New System.Windows.Forms.ContextMenu()
        Me.Penge_MenuItem = New System.Windows.Forms.MenuItem()
        Me.Teszt_MenuItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.None_MenuItem = New System.Windows.Forms.MenuItem()
        Me.All_MenuItem = New System.Windows.Forms.MenuItem()
        Me.backupBtn = New System.Windows.Forms.Button()
        Me.dBBackupDS = New CaltaVik.DBBackupDS()
        Me.DBBackupDA = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.CenterDA = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.tbPrevBackup = New System.Windows.Forms.TextBox()
        Me.gbPrevBackup = New System.Windows.Forms.GroupBox()
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dBBackupDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPrevBackup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ParentView
        '
        Me.ParentView.Table = Me.dBBackupDS.istCenter
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'CenterContextMenu
        '
        Me.CenterContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Penge_MenuItem, Me.Teszt_MenuItem, Me.MenuItem5, Me.None_MenuItem, Me.All_MenuItem})
        '
        'Penge_MenuItem
        '
        Me.Penge_MenuItem.Index = 0
        Me.Penge_MenuItem.Text = "Éleseket"
        '
        'Teszt_MenuItem
        '
        Me.Teszt_MenuItem.Index = 1
        Me.Teszt_MenuItem.Text = "Csak a Tesztet"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'None_MenuItem
        '
        Me.None_MenuItem.Index = 3
        Me.None_MenuItem.Text = "Egyiket sem"
        '
        'All_MenuItem
        '
        Me.All_MenuItem.Index = 4
        Me.All_MenuItem.Text = "Összeset"
        '
        'backupBtn
        '
        Me.backupBtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.backupBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.backupBtn.Location = New System.Drawing.Point(324, 72)
        Me.backupBtn.Name = "backupBtn"
        Me.backupBtn.TabIndex = 3
        Me.backupBtn.Text = "Mentés"
        '
        'dBBackupDS
        '
        Me.dBBackupDS.DataSetName = "DBBackupDS"
        Me.dBBackupDS.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DBBackupDA
        '
        Me.DBBackupDA.DeleteCommand = Me.SqlDeleteCommand2
        Me.DBBackupDA.InsertCommand = Me.SqlInsertCommand2
        Me.DBBackupDA.SelectCommand = Me.SqlSelectCommand2
        Me.DBBackupDA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "istBackupModel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("backup_UniId", "backup_UniId"), New System.Data.Common.DataColumnMapping("backup_FileName", "backup_FileName")})})
        Me.DBBackupDA.UpdateCommand = Me.SqlUpdateCommand2
        '
        'SqlDeleteCommand2
        '
        Me.SqlDeleteCommand2.CommandText = "DELETE FROM istBackupModel WHERE (backup_UniId = @Original_backup_UniId) AND (bac" & _
            "kup_FileName = @Original_backup_FileName)"
        Me.SqlDeleteCommand2.Connection = Me.Connection
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_backup_UniId", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "backup_UniId", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_backup_FileName", System.Data.SqlDbType.NVarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "backup_FileName", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand2
        '
        Me.SqlInsertCommand2.CommandText = "INSERT INTO istBackupModel(backup_FileName) VALUES (@backup_FileName); SELECT bac" & _
            "kup_UniId, backup_FileName FROM istBackupModel WHERE (backup_UniId = @@IDENTITY)"
        Me.SqlInsertCommand2.Connection = Me.Connection
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@backup_FileName", System.Data.SqlDbType.NVarChar, 200, "backup_FileName"))
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT backup_UniId, backup_FileName FROM istBackupModel"
        Me.SqlSelectCommand2.Connection = Me.Connection
        '
        'SqlUpdateCommand2
        '
        Me.SqlUpdateCommand2.CommandText = "UPDATE istBackupModel SET backup_FileName = @backup_FileName WHERE (backup_UniId " & _
            "= @Original_backup_UniId) AND (backup_FileName = @Original_backup_FileName); SEL" & _
            "ECT backup_UniId, backup_FileName FROM istBackupModel WHERE (backup_UniId = @bac" & _
            "kup_UniId)"
        Me.SqlUpdateCommand2.Connection = Me.Connection
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@backup_FileName", System.Data.SqlDbType.NVarChar, 200, "backup_FileName"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_backup_UniId", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "backup_UniId", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_backup_FileName", System.Data.SqlDbType.NVarChar, 200, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "backup_FileName", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@backup_UniId", System.Data.SqlDbType.Int, 4, "backup_UniId"))
        '
        'CenterDA
        '
        Me.CenterDA.SelectCommand = Me.SqlSelectCommand1
        Me.CenterDA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "istCenter", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("center_UniId", "center_UniId")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT center_UniId, center_Name FROM istCenter"
        Me.SqlSelectCommand1.Connection = Me.Connection
        '
        'tbPrevBackup
        '
        Me.tbPrevBackup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbPrevBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tbPrevBackup.Location = New System.Drawing.Point(16, 16)
        Me.tbPrevBackup.Name = "tbPrevBackup"
        Me.tbPrevBackup.ReadOnly = True
        Me.tbPrevBackup.Size = New System.Drawing.Size(680, 20)
        Me.tbPrevBackup.TabIndex = 6
        Me.tbPrevBackup.Text = ""
        '
        'gbPrevBackup
        '
        Me.gbPrevBackup.Controls.Add(Me.tbPrevBackup)
        Me.gbPrevBackup.Location = New System.Drawing.Point(8, 8)
        Me.gbPrevBackup.Name = "gbPrevBackup"
        Me.gbPrevBackup.Size = New System.Drawing.Size(716, 44)
        Me.gbPrevBackup.TabIndex = 8
        Me.gbPrevBackup.TabStop = False
        Me.gbPrevBackup.Text = "Előző mentés helye"
        '
        'isfDBBackup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(730, 119)
        Me.Controls.Add(Me.gbPrevBackup)
        Me.Controls.Add(Me.backupBtn)
        Me.Name = "isfDBBackup"
        Me.Text = "Adatbázis mentés készítése"
        Me.Controls.SetChildIndex(Me.backupBtn, 0)
        Me.Controls.SetChildIndex(Me.gbPrevBackup, 0)
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dBBackupDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPrevBackup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

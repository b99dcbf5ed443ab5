<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttachmentUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents AttachmentDataView As System.Data.DataView
    Friend WithEvents AttachmentDataset1 As CaltaVik.AttachmentDataset
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents panel_buttons As System.Windows.Forms.Panel
    Friend WithEvents UploadFile As System.Windows.Forms.Button
    Friend WithEvents panel_grid As System.Windows.Forms.Panel
    Friend WithEvents AttachmentDataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AttachmentDataView = New System.Data.DataView
        Me.AttachmentDataset1 = New CaltaVik.AttachmentDataset
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.panel_buttons = New System.Windows.Forms.Panel
        Me.btn_delete = New System.Windows.Forms.Button
        Me.UploadFile = New System.Windows.Forms.Button
        Me.panel_grid = New System.Windows.Forms.Panel
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.AttachmentDataGrid = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        CType(Me.AttachmentDataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttachmentDataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_buttons.SuspendLayout()
        Me.panel_grid.SuspendLayout()
        CType(Me.AttachmentDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AttachmentDataView
        '
        Me.AttachmentDataView.Sort = "filename"
        Me.AttachmentDataView.Table = Me.AttachmentDataset1.Files
        '
        'AttachmentDataset1
        '
        Me.AttachmentDataset1.DataSetName = "AttachmentDataset"
        Me.AttachmentDataset1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Multiselect = True
        Me.OpenFileDialog.RestoreDirectory = True
        '
        'panel_buttons
        '
        Me.panel_buttons.Controls.Add(Me.btn_delete)
        Me.panel_buttons.Controls.Add(Me.UploadFile)
        Me.panel_buttons.Dock = System.Windows.Forms.DockStyle.Right
        Me.panel_buttons.Location = New System.Drawing.Point(416, 0)
        Me.panel_buttons.Name = "panel_buttons"
        Me.panel_buttons.Size = New System.Drawing.Size(112, 264)
        Me.panel_buttons.TabIndex = 6
        '
        'btn_delete
        '
        Me.btn_delete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_delete.Location = New System.Drawing.Point(8, 40)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(96, 20)
        Me.btn_delete.TabIndex = 6
        Me.btn_delete.Text = "Törlés"
        '
        'UploadFile
        '
        Me.UploadFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.UploadFile.Location = New System.Drawing.Point(8, 16)
        Me.UploadFile.Name = "UploadFile"
        Me.UploadFile.Size = New System.Drawing.Size(96, 20)
        Me.UploadFile.TabIndex = 5
        Me.UploadFile.Text = "Feltöltés"
        '
        'panel_grid
        '
        Me.panel_grid.Controls.Add(Me.RefreshButton)
        Me.panel_grid.Controls.Add(Me.AttachmentDataGrid)
        Me.panel_grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_grid.Location = New System.Drawing.Point(0, 0)
        Me.panel_grid.Name = "panel_grid"
        Me.panel_grid.Size = New System.Drawing.Size(416, 264)
        Me.panel_grid.TabIndex = 7
        '
        'RefreshButton
        '
        Me.RefreshButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RefreshButton.Location = New System.Drawing.Point(0, 0)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(96, 20)
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.Text = "Frissítés"
        '
        'AttachmentDataGrid
        '
        Me.AttachmentDataGrid.AllowNavigation = False
        Me.AttachmentDataGrid.AllowSorting = False
        Me.AttachmentDataGrid.BackColor = System.Drawing.Color.LightYellow
        Me.AttachmentDataGrid.CaptionBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.AttachmentDataGrid.DataMember = ""
        Me.AttachmentDataGrid.DataSource = Me.AttachmentDataView
        Me.AttachmentDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AttachmentDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.AttachmentDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.AttachmentDataGrid.Name = "AttachmentDataGrid"
        Me.AttachmentDataGrid.PreferredColumnWidth = 400
        Me.AttachmentDataGrid.ReadOnly = True
        Me.AttachmentDataGrid.RowHeaderWidth = 30
        Me.AttachmentDataGrid.Size = New System.Drawing.Size(416, 264)
        Me.AttachmentDataGrid.TabIndex = 6
        Me.AttachmentDataGrid.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.AttachmentDataGrid
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "Files"
        Me.DataGridTableStyle1.RowHeaderWidth = 30
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.MappingName = "path"
        Me.DataGridTextBoxColumn1.Width = 0
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Dokumentum"
        Me.DataGridTextBoxColumn2.MappingName = "filename"
        Me.DataGridTextBoxColumn2.Width = 150
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "Létrehozva"
        Me.DataGridTextBoxColumn3.MappingName = "date"
        Me.DataGridTextBoxColumn3.Width = 150
        '
        'AttachmentUserControl
        '
        Me.Controls.Add(Me.panel_grid)
        Me.Controls.Add(Me.panel_buttons)
        Me.Name = "AttachmentUserControl"
        Me.Size = New System.Drawing.Size(528, 264)
        CType(Me.AttachmentDataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttachmentDataset1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_buttons.ResumeLayout(False)
        Me.panel_grid.ResumeLayout(False)
        CType(Me.AttachmentDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

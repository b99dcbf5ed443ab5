<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nufErrorMailSettings
    Inherits CaltaVik.AbstractForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbSmtp As System.Windows.Forms.Label
    Friend WithEvents tbSmtp As System.Windows.Forms.TextBox
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents lbSubject As System.Windows.Forms.Label
    Friend WithEvents tbSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorMailDS As CaltaVik.ErrorMailDS
    Friend WithEvents CenterDA As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents errorMailDV As System.Data.DataView
    Friend WithEvents clbCenters As System.Windows.Forms.CheckedListBox
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents errorMailCenterDV As System.Data.DataView
    Friend WithEvents centerDV As System.Data.DataView
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents CenterContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents Penge_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Teszt_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents None_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents All_MenuItem As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(nufErrorMailSettings))
        Me.ErrorMailDS = New CaltaVik.ErrorMailDS
        Me.clbCenters = New System.Windows.Forms.CheckedListBox
        Me.CenterContextMenu = New System.Windows.Forms.ContextMenu
        Me.Penge_MenuItem = New System.Windows.Forms.MenuItem
        Me.Teszt_MenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.None_MenuItem = New System.Windows.Forms.MenuItem
        Me.All_MenuItem = New System.Windows.Forms.MenuItem
        Me.lbSmtp = New System.Windows.Forms.Label
        Me.tbSmtp = New System.Windows.Forms.TextBox
        Me.errorMailDV = New System.Data.DataView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.tbEmail = New System.Windows.Forms.TextBox
        Me.lbSubject = New System.Windows.Forms.Label
        Me.tbSubject = New System.Windows.Forms.TextBox
        Me.lbName = New System.Windows.Forms.Label
        Me.tbName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CenterDA = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.errorMailCenterDV = New System.Data.DataView
        Me.centerDV = New System.Data.DataView
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorMailDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errorMailDV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.errorMailCenterDV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.centerDV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'ErrorMailDS
        '
        Me.ErrorMailDS.DataSetName = "ErrorMailDS"
        Me.ErrorMailDS.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'clbCenters
        '
        Me.clbCenters.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.clbCenters.ContextMenu = Me.CenterContextMenu
        Me.clbCenters.Enabled = False
        Me.clbCenters.Location = New System.Drawing.Point(448, 32)
        Me.clbCenters.Name = "clbCenters"
        Me.clbCenters.Size = New System.Drawing.Size(272, 394)
        Me.clbCenters.TabIndex = 1
        Me.clbCenters.Tag = "INPUT"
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
        'lbSmtp
        '
        Me.lbSmtp.Location = New System.Drawing.Point(16, 32)
        Me.lbSmtp.Name = "lbSmtp"
        Me.lbSmtp.Size = New System.Drawing.Size(88, 23)
        Me.lbSmtp.TabIndex = 2
        Me.lbSmtp.Text = "Smtp server:"
        Me.lbSmtp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSmtp
        '
        Me.tbSmtp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbSmtp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.errorMailDV, "ems_SmtpServer"))
        Me.tbSmtp.Enabled = False
        Me.ErrorProvider.SetError(Me.tbSmtp, "Írjon be Smtp címet")
        Me.tbSmtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbSmtp.Location = New System.Drawing.Point(112, 32)
        Me.tbSmtp.Name = "tbSmtp"
        Me.tbSmtp.Size = New System.Drawing.Size(248, 20)
        Me.tbSmtp.TabIndex = 3
        Me.tbSmtp.Tag = "INPUT"
        Me.tbSmtp.Text = ""
        '
        'errorMailDV
        '
        Me.errorMailDV.Table = Me.ErrorMailDS.nutErrorMailSettings
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.tbEmail)
        Me.GroupBox1.Controls.Add(Me.lbSubject)
        Me.GroupBox1.Controls.Add(Me.tbSubject)
        Me.GroupBox1.Controls.Add(Me.lbName)
        Me.GroupBox1.Controls.Add(Me.tbName)
        Me.GroupBox1.Controls.Add(Me.lbSmtp)
        Me.GroupBox1.Controls.Add(Me.tbSmtp)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 168)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "CONTAINER"
        Me.GroupBox1.Text = "E-mail küldés paraméterei"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(16, 128)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(88, 23)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = "Címzett e-mail:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEmail
        '
        Me.tbEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.errorMailDV, "ems_Email"))
        Me.tbEmail.Enabled = False
        Me.ErrorProvider.SetError(Me.tbEmail, "Írjon be e-mail címet")
        Me.tbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbEmail.Location = New System.Drawing.Point(112, 128)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(248, 20)
        Me.tbEmail.TabIndex = 9
        Me.tbEmail.Tag = "INPUT"
        Me.tbEmail.Text = ""
        '
        'lbSubject
        '
        Me.lbSubject.Location = New System.Drawing.Point(16, 96)
        Me.lbSubject.Name = "lbSubject"
        Me.lbSubject.Size = New System.Drawing.Size(88, 23)
        Me.lbSubject.TabIndex = 6
        Me.lbSubject.Text = "Tárgy:"
        Me.lbSubject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSubject
        '
        Me.tbSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbSubject.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.errorMailDV, "ems_Subject"))
        Me.tbSubject.Enabled = False
        Me.ErrorProvider.SetError(Me.tbSubject, "Írjon be tárgyat az e-mailhez")
        Me.tbSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbSubject.Location = New System.Drawing.Point(112, 96)
        Me.tbSubject.Name = "tbSubject"
        Me.tbSubject.Size = New System.Drawing.Size(248, 20)
        Me.tbSubject.TabIndex = 7
        Me.tbSubject.Tag = "INPUT"
        Me.tbSubject.Text = ""
        '
        'lbName
        '
        Me.lbName.Location = New System.Drawing.Point(16, 64)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(88, 23)
        Me.lbName.TabIndex = 4
        Me.lbName.Text = "Küldő e-mail:"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbName
        '
        Me.tbName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.errorMailDV, "ems_name"))
        Me.tbName.Enabled = False
        Me.ErrorProvider.SetError(Me.tbName, "Írjon be e-mail címet mint küldőt")
        Me.tbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbName.Location = New System.Drawing.Point(112, 64)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(248, 20)
        Me.tbName.TabIndex = 5
        Me.tbName.Tag = "INPUT"
        Me.tbName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(448, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "E-mail küldés a kiválasztott központokról:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CenterDA
        '
        Me.CenterDA.DeleteCommand = Me.SqlDeleteCommand1
        Me.CenterDA.InsertCommand = Me.SqlInsertCommand1
        Me.CenterDA.SelectCommand = Me.SqlSelectCommand1
        Me.CenterDA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "nutCenter", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("center_UniId", "center_UniId"), New System.Data.Common.DataColumnMapping("center_SysActive", "center_SysActive"), New System.Data.Common.DataColumnMapping("center_NALogin", "center_NALogin"), New System.Data.Common.DataColumnMapping("center_NAPassword", "center_NAPassword"), New System.Data.Common.DataColumnMapping("center_Name", "center_Name"), New System.Data.Common.DataColumnMapping("center_IP", "center_IP"), New System.Data.Common.DataColumnMapping("center_FixIP", "center_FixIP"), New System.Data.Common.DataColumnMapping("center_LastAccess", "center_LastAccess"), New System.Data.Common.DataColumnMapping("center_SessionId", "center_SessionId"), New System.Data.Common.DataColumnMapping("center_AgentVersion", "center_AgentVersion"), New System.Data.Common.DataColumnMapping("center_Iserver", "center_Iserver"), New System.Data.Common.DataColumnMapping("center_NU3", "center_NU3"), New System.Data.Common.DataColumnMapping("center_TransDayDiff", "center_TransDayDiff")})})
        Me.CenterDA.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "DELETE FROM nutCenter WHERE (center_UniId = @Original_center_UniId)"
        Me.SqlDeleteCommand1.Connection = Me.Connection
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_center_UniId", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "center_UniId", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO nutCenter(center_SysActive, center_NALogin, center_NAPassword, cente" & _
            "r_Name, center_IP, center_FixIP, center_LastAccess, center_SessionId, center_Age" & _
            "ntVersion, center_Iserver, center_NU3, center_TransDayDiff) VALUES (@center_SysA" & _
            "ctive, @center_NALogin, @center_NAPassword, @center_Name, @center_IP, @center_Fi" & _
            "xIP, @center_LastAccess, @center_SessionId, @center_AgentVersion, @center_Iserve" & _
            "r, @center_NU3, @center_TransDayDiff); SELECT center_UniId, center_SysActive, ce" & _
            "nter_NALogin, center_NAPassword, center_Name, center_IP, center_FixIP, center_La" & _
            "stAccess, center_SessionId, center_AgentVersion, center_Iserver, center_NU3, cen" & _
            "ter_TransDayDiff FROM nutCenter WHERE (center_UniId = @@IDENTITY)"
        Me.SqlInsertCommand1.Connection = Me.Connection
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_SysActive", System.Data.SqlDbType.Bit, 1, "center_SysActive"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NALogin", System.Data.SqlDbType.VarBinary, 50, "center_NALogin"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NAPassword", System.Data.SqlDbType.VarBinary, 50, "center_NAPassword"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_Name", System.Data.SqlDbType.NVarChar, 50, "center_Name"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_IP", System.Data.SqlDbType.NVarChar, 50, "center_IP"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_FixIP", System.Data.SqlDbType.Bit, 1, "center_FixIP"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_LastAccess", System.Data.SqlDbType.DateTime, 8, "center_LastAccess"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_SessionId", System.Data.SqlDbType.NVarChar, 50, "center_SessionId"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_AgentVersion", System.Data.SqlDbType.NVarChar, 20, "center_AgentVersion"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_Iserver", System.Data.SqlDbType.Bit, 1, "center_Iserver"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NU3", System.Data.SqlDbType.Bit, 1, "center_NU3"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_TransDayDiff", System.Data.SqlDbType.Int, 4, "center_TransDayDiff"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT center_UniId, center_SysActive, center_NALogin, center_NAPassword, center" & _
            "_Name, center_IP, center_FixIP, center_LastAccess, center_SessionId, center_Agen" & _
            "tVersion, center_Iserver, center_NU3, center_TransDayDiff FROM nutCenter WHERE (" & _
            "center_SysActive = 1)"
        Me.SqlSelectCommand1.Connection = Me.Connection
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE nutCenter SET center_SysActive = @center_SysActive, center_NALogin = @cent" & _
            "er_NALogin, center_NAPassword = @center_NAPassword, center_Name = @center_Name, " & _
            "center_IP = @center_IP, center_FixIP = @center_FixIP, center_LastAccess = @cente" & _
            "r_LastAccess, center_SessionId = @center_SessionId, center_AgentVersion = @cente" & _
            "r_AgentVersion, center_Iserver = @center_Iserver, center_NU3 = @center_NU3, cent" & _
            "er_TransDayDiff = @center_TransDayDiff WHERE (center_UniId = @Original_center_Un" & _
            "iId); SELECT center_UniId, center_SysActive, center_NALogin, center_NAPassword, " & _
            "center_Name, center_IP, center_FixIP, center_LastAccess, center_SessionId, cente" & _
            "r_AgentVersion, center_Iserver, center_NU3, center_TransDayDiff FROM nutCenter W" & _
            "HERE (center_UniId = @center_UniId)"
        Me.SqlUpdateCommand1.Connection = Me.Connection
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_SysActive", System.Data.SqlDbType.Bit, 1, "center_SysActive"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NALogin", System.Data.SqlDbType.VarBinary, 50, "center_NALogin"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NAPassword", System.Data.SqlDbType.VarBinary, 50, "center_NAPassword"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_Name", System.Data.SqlDbType.NVarChar, 50, "center_Name"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_IP", System.Data.SqlDbType.NVarChar, 50, "center_IP"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_FixIP", System.Data.SqlDbType.Bit, 1, "center_FixIP"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_LastAccess", System.Data.SqlDbType.DateTime, 8, "center_LastAccess"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_SessionId", System.Data.SqlDbType.NVarChar, 50, "center_SessionId"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_AgentVersion", System.Data.SqlDbType.NVarChar, 20, "center_AgentVersion"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_Iserver", System.Data.SqlDbType.Bit, 1, "center_Iserver"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_NU3", System.Data.SqlDbType.Bit, 1, "center_NU3"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_TransDayDiff", System.Data.SqlDbType.Int, 4, "center_TransDayDiff"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_center_UniId", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "center_UniId", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@center_UniId", System.Data.SqlDbType.Int, 4, "center_UniId"))
        '
        'errorMailCenterDV
        '
        Me.errorMailCenterDV.Table = Me.ErrorMailDS.nutErrorMailCenter
        '
        'centerDV
        '
        Me.centerDV.Table = Me.ErrorMailDS.nutErrorMailCenter
        '
        'nufErrorMailSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(738, 464)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.clbCenters)
        Me.Name = "nufErrorMailSettings"
        Me.Text = "Hiba E-mail küldés beállításai"
        Me.Controls.SetChildIndex(Me.clbCenters, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorMailDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errorMailDV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.errorMailCenterDV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.centerDV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

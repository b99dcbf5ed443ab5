<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class isfPrintView
    Inherits CaltaVik.DataForm

    '***************************************************************************************************
    '  Destruktor
    '***************************************************************************************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ReportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents EmailPanel As System.Windows.Forms.Panel
    Friend WithEvents BlankPanel As System.Windows.Forms.Panel
    Friend WithEvents ttp As System.Windows.Forms.ToolTip
    Friend WithEvents btSend As System.Windows.Forms.Button
    Friend WithEvents cbMeToo As System.Windows.Forms.CheckBox
    Friend WithEvents lbTo As System.Windows.Forms.Label
    Public WithEvents tbTo As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(isfPrintView))
        Me.ReportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.EmailPanel = New System.Windows.Forms.Panel
        Me.btSend = New System.Windows.Forms.Button
        Me.cbMeToo = New System.Windows.Forms.CheckBox
        Me.tbTo = New System.Windows.Forms.TextBox
        Me.lbTo = New System.Windows.Forms.Label
        Me.BlankPanel = New System.Windows.Forms.Panel
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmailPanel.SuspendLayout()
        Me.BlankPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        '
        'ReportViewer
        '
        Me.ReportViewer.AccessibleDescription = resources.GetString("ReportViewer.AccessibleDescription")
        Me.ReportViewer.AccessibleName = resources.GetString("ReportViewer.AccessibleName")
        Me.ReportViewer.ActiveViewIndex = -1
        Me.ReportViewer.Anchor = CType(resources.GetObject("ReportViewer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer.AutoScroll = CType(resources.GetObject("ReportViewer.AutoScroll"), Boolean)
        Me.ReportViewer.AutoScrollMargin = CType(resources.GetObject("ReportViewer.AutoScrollMargin"), System.Drawing.Size)
        Me.ReportViewer.AutoScrollMinSize = CType(resources.GetObject("ReportViewer.AutoScrollMinSize"), System.Drawing.Size)
        Me.ReportViewer.BackgroundImage = CType(resources.GetObject("ReportViewer.BackgroundImage"), System.Drawing.Image)
        Me.ReportViewer.CausesValidation = False
        Me.ReportViewer.DisplayBackgroundEdge = CType(resources.GetObject("ReportViewer.DisplayBackgroundEdge"), Boolean)
        Me.ReportViewer.DisplayGroupTree = CType(resources.GetObject("ReportViewer.DisplayGroupTree"), Boolean)
        Me.ReportViewer.DisplayToolbar = CType(resources.GetObject("ReportViewer.DisplayToolbar"), Boolean)
        Me.ReportViewer.Dock = CType(resources.GetObject("ReportViewer.Dock"), System.Windows.Forms.DockStyle)
        Me.ReportViewer.Enabled = CType(resources.GetObject("ReportViewer.Enabled"), Boolean)
        Me.ReportViewer.EnableDrillDown = CType(resources.GetObject("ReportViewer.EnableDrillDown"), Boolean)
        Me.ErrorProvider.SetError(Me.ReportViewer, resources.GetString("ReportViewer.Error"))
        Me.ReportViewer.Font = CType(resources.GetObject("ReportViewer.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.ReportViewer, CType(resources.GetObject("ReportViewer.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.ReportViewer, CType(resources.GetObject("ReportViewer.IconPadding"), Integer))
        Me.ReportViewer.ImeMode = CType(resources.GetObject("ReportViewer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ReportViewer.Location = CType(resources.GetObject("ReportViewer.Location"), System.Drawing.Point)
        Me.ReportViewer.Name = "ReportViewer"
        Me.ReportViewer.ReportSource = Nothing
        Me.ReportViewer.RightToLeft = CType(resources.GetObject("ReportViewer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ReportViewer.ShowCloseButton = CType(resources.GetObject("ReportViewer.ShowCloseButton"), Boolean)
        Me.ReportViewer.ShowExportButton = CType(resources.GetObject("ReportViewer.ShowExportButton"), Boolean)
        Me.ReportViewer.ShowGotoPageButton = CType(resources.GetObject("ReportViewer.ShowGotoPageButton"), Boolean)
        Me.ReportViewer.ShowGroupTreeButton = CType(resources.GetObject("ReportViewer.ShowGroupTreeButton"), Boolean)
        Me.ReportViewer.ShowPageNavigateButtons = CType(resources.GetObject("ReportViewer.ShowPageNavigateButtons"), Boolean)
        Me.ReportViewer.ShowPrintButton = CType(resources.GetObject("ReportViewer.ShowPrintButton"), Boolean)
        Me.ReportViewer.ShowRefreshButton = CType(resources.GetObject("ReportViewer.ShowRefreshButton"), Boolean)
        Me.ReportViewer.ShowTextSearchButton = CType(resources.GetObject("ReportViewer.ShowTextSearchButton"), Boolean)
        Me.ReportViewer.ShowZoomButton = CType(resources.GetObject("ReportViewer.ShowZoomButton"), Boolean)
        Me.ReportViewer.Size = CType(resources.GetObject("ReportViewer.Size"), System.Drawing.Size)
        Me.ReportViewer.TabIndex = CType(resources.GetObject("ReportViewer.TabIndex"), Integer)
        Me.ttp.SetToolTip(Me.ReportViewer, resources.GetString("ReportViewer.ToolTip"))
        Me.ReportViewer.Visible = CType(resources.GetObject("ReportViewer.Visible"), Boolean)
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = resources.GetString("SaveFileDialog.Filter")
        Me.SaveFileDialog.Title = resources.GetString("SaveFileDialog.Title")
        '
        'EmailPanel
        '
        Me.EmailPanel.AccessibleDescription = resources.GetString("EmailPanel.AccessibleDescription")
        Me.EmailPanel.AccessibleName = resources.GetString("EmailPanel.AccessibleName")
        Me.EmailPanel.Anchor = CType(resources.GetObject("EmailPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EmailPanel.AutoScroll = CType(resources.GetObject("EmailPanel.AutoScroll"), Boolean)
        Me.EmailPanel.AutoScrollMargin = CType(resources.GetObject("EmailPanel.AutoScrollMargin"), System.Drawing.Size)
        Me.EmailPanel.AutoScrollMinSize = CType(resources.GetObject("EmailPanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.EmailPanel.BackgroundImage = CType(resources.GetObject("EmailPanel.BackgroundImage"), System.Drawing.Image)
        Me.EmailPanel.Controls.Add(Me.btSend)
        Me.EmailPanel.Controls.Add(Me.cbMeToo)
        Me.EmailPanel.Controls.Add(Me.tbTo)
        Me.EmailPanel.Controls.Add(Me.lbTo)
        Me.EmailPanel.Dock = CType(resources.GetObject("EmailPanel.Dock"), System.Windows.Forms.DockStyle)
        Me.EmailPanel.Enabled = CType(resources.GetObject("EmailPanel.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.EmailPanel, resources.GetString("EmailPanel.Error"))
        Me.EmailPanel.Font = CType(resources.GetObject("EmailPanel.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.EmailPanel, CType(resources.GetObject("EmailPanel.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.EmailPanel, CType(resources.GetObject("EmailPanel.IconPadding"), Integer))
        Me.EmailPanel.ImeMode = CType(resources.GetObject("EmailPanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EmailPanel.Location = CType(resources.GetObject("EmailPanel.Location"), System.Drawing.Point)
        Me.EmailPanel.Name = "EmailPanel"
        Me.EmailPanel.RightToLeft = CType(resources.GetObject("EmailPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EmailPanel.Size = CType(resources.GetObject("EmailPanel.Size"), System.Drawing.Size)
        Me.EmailPanel.TabIndex = CType(resources.GetObject("EmailPanel.TabIndex"), Integer)
        Me.EmailPanel.Text = resources.GetString("EmailPanel.Text")
        Me.ttp.SetToolTip(Me.EmailPanel, resources.GetString("EmailPanel.ToolTip"))
        Me.EmailPanel.Visible = CType(resources.GetObject("EmailPanel.Visible"), Boolean)
        '
        'btSend
        '
        Me.btSend.AccessibleDescription = resources.GetString("btSend.AccessibleDescription")
        Me.btSend.AccessibleName = resources.GetString("btSend.AccessibleName")
        Me.btSend.Anchor = CType(resources.GetObject("btSend.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btSend.BackgroundImage = CType(resources.GetObject("btSend.BackgroundImage"), System.Drawing.Image)
        Me.btSend.Dock = CType(resources.GetObject("btSend.Dock"), System.Windows.Forms.DockStyle)
        Me.btSend.Enabled = CType(resources.GetObject("btSend.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.btSend, resources.GetString("btSend.Error"))
        Me.btSend.FlatStyle = CType(resources.GetObject("btSend.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btSend.Font = CType(resources.GetObject("btSend.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.btSend, CType(resources.GetObject("btSend.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.btSend, CType(resources.GetObject("btSend.IconPadding"), Integer))
        Me.btSend.Image = CType(resources.GetObject("btSend.Image"), System.Drawing.Image)
        Me.btSend.ImageAlign = CType(resources.GetObject("btSend.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btSend.ImageIndex = CType(resources.GetObject("btSend.ImageIndex"), Integer)
        Me.btSend.ImeMode = CType(resources.GetObject("btSend.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btSend.Location = CType(resources.GetObject("btSend.Location"), System.Drawing.Point)
        Me.btSend.Name = "btSend"
        Me.btSend.RightToLeft = CType(resources.GetObject("btSend.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btSend.Size = CType(resources.GetObject("btSend.Size"), System.Drawing.Size)
        Me.btSend.TabIndex = CType(resources.GetObject("btSend.TabIndex"), Integer)
        Me.btSend.Text = resources.GetString("btSend.Text")
        Me.btSend.TextAlign = CType(resources.GetObject("btSend.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttp.SetToolTip(Me.btSend, resources.GetString("btSend.ToolTip"))
        Me.btSend.Visible = CType(resources.GetObject("btSend.Visible"), Boolean)
        '
        'cbMeToo
        '
        Me.cbMeToo.AccessibleDescription = resources.GetString("cbMeToo.AccessibleDescription")
        Me.cbMeToo.AccessibleName = resources.GetString("cbMeToo.AccessibleName")
        Me.cbMeToo.Anchor = CType(resources.GetObject("cbMeToo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbMeToo.Appearance = CType(resources.GetObject("cbMeToo.Appearance"), System.Windows.Forms.Appearance)
        Me.cbMeToo.BackgroundImage = CType(resources.GetObject("cbMeToo.BackgroundImage"), System.Drawing.Image)
        Me.cbMeToo.CheckAlign = CType(resources.GetObject("cbMeToo.CheckAlign"), System.Drawing.ContentAlignment)
        Me.cbMeToo.Dock = CType(resources.GetObject("cbMeToo.Dock"), System.Windows.Forms.DockStyle)
        Me.cbMeToo.Enabled = CType(resources.GetObject("cbMeToo.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.cbMeToo, resources.GetString("cbMeToo.Error"))
        Me.cbMeToo.FlatStyle = CType(resources.GetObject("cbMeToo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cbMeToo.Font = CType(resources.GetObject("cbMeToo.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.cbMeToo, CType(resources.GetObject("cbMeToo.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.cbMeToo, CType(resources.GetObject("cbMeToo.IconPadding"), Integer))
        Me.cbMeToo.Image = CType(resources.GetObject("cbMeToo.Image"), System.Drawing.Image)
        Me.cbMeToo.ImageAlign = CType(resources.GetObject("cbMeToo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cbMeToo.ImageIndex = CType(resources.GetObject("cbMeToo.ImageIndex"), Integer)
        Me.cbMeToo.ImeMode = CType(resources.GetObject("cbMeToo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbMeToo.Location = CType(resources.GetObject("cbMeToo.Location"), System.Drawing.Point)
        Me.cbMeToo.Name = "cbMeToo"
        Me.cbMeToo.RightToLeft = CType(resources.GetObject("cbMeToo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbMeToo.Size = CType(resources.GetObject("cbMeToo.Size"), System.Drawing.Size)
        Me.cbMeToo.TabIndex = CType(resources.GetObject("cbMeToo.TabIndex"), Integer)
        Me.cbMeToo.Text = resources.GetString("cbMeToo.Text")
        Me.cbMeToo.TextAlign = CType(resources.GetObject("cbMeToo.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttp.SetToolTip(Me.cbMeToo, resources.GetString("cbMeToo.ToolTip"))
        Me.cbMeToo.Visible = CType(resources.GetObject("cbMeToo.Visible"), Boolean)
        '
        'tbTo
        '
        Me.tbTo.AccessibleDescription = resources.GetString("tbTo.AccessibleDescription")
        Me.tbTo.AccessibleName = resources.GetString("tbTo.AccessibleName")
        Me.tbTo.Anchor = CType(resources.GetObject("tbTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbTo.AutoSize = CType(resources.GetObject("tbTo.AutoSize"), Boolean)
        Me.tbTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbTo.BackgroundImage = CType(resources.GetObject("tbTo.BackgroundImage"), System.Drawing.Image)
        Me.tbTo.Dock = CType(resources.GetObject("tbTo.Dock"), System.Windows.Forms.DockStyle)
        Me.tbTo.Enabled = CType(resources.GetObject("tbTo.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.tbTo, resources.GetString("tbTo.Error"))
        Me.tbTo.Font = CType(resources.GetObject("tbTo.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.tbTo, CType(resources.GetObject("tbTo.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.tbTo, CType(resources.GetObject("tbTo.IconPadding"), Integer))
        Me.tbTo.ImeMode = CType(resources.GetObject("tbTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbTo.Location = CType(resources.GetObject("tbTo.Location"), System.Drawing.Point)
        Me.tbTo.MaxLength = CType(resources.GetObject("tbTo.MaxLength"), Integer)
        Me.tbTo.Multiline = CType(resources.GetObject("tbTo.Multiline"), Boolean)
        Me.tbTo.Name = "tbTo"
        Me.tbTo.PasswordChar = CType(resources.GetObject("tbTo.PasswordChar"), Char)
        Me.tbTo.RightToLeft = CType(resources.GetObject("tbTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbTo.ScrollBars = CType(resources.GetObject("tbTo.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbTo.Size = CType(resources.GetObject("tbTo.Size"), System.Drawing.Size)
        Me.tbTo.TabIndex = CType(resources.GetObject("tbTo.TabIndex"), Integer)
        Me.tbTo.Tag = ""
        Me.tbTo.Text = resources.GetString("tbTo.Text")
        Me.tbTo.TextAlign = CType(resources.GetObject("tbTo.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ttp.SetToolTip(Me.tbTo, resources.GetString("tbTo.ToolTip"))
        Me.tbTo.Visible = CType(resources.GetObject("tbTo.Visible"), Boolean)
        Me.tbTo.WordWrap = CType(resources.GetObject("tbTo.WordWrap"), Boolean)
        '
        'lbTo
        '
        Me.lbTo.AccessibleDescription = resources.GetString("lbTo.AccessibleDescription")
        Me.lbTo.AccessibleName = resources.GetString("lbTo.AccessibleName")
        Me.lbTo.Anchor = CType(resources.GetObject("lbTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbTo.AutoSize = CType(resources.GetObject("lbTo.AutoSize"), Boolean)
        Me.lbTo.Dock = CType(resources.GetObject("lbTo.Dock"), System.Windows.Forms.DockStyle)
        Me.lbTo.Enabled = CType(resources.GetObject("lbTo.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.lbTo, resources.GetString("lbTo.Error"))
        Me.lbTo.Font = CType(resources.GetObject("lbTo.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.lbTo, CType(resources.GetObject("lbTo.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.lbTo, CType(resources.GetObject("lbTo.IconPadding"), Integer))
        Me.lbTo.Image = CType(resources.GetObject("lbTo.Image"), System.Drawing.Image)
        Me.lbTo.ImageAlign = CType(resources.GetObject("lbTo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbTo.ImageIndex = CType(resources.GetObject("lbTo.ImageIndex"), Integer)
        Me.lbTo.ImeMode = CType(resources.GetObject("lbTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbTo.Location = CType(resources.GetObject("lbTo.Location"), System.Drawing.Point)
        Me.lbTo.Name = "lbTo"
        Me.lbTo.RightToLeft = CType(resources.GetObject("lbTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbTo.Size = CType(resources.GetObject("lbTo.Size"), System.Drawing.Size)
        Me.lbTo.TabIndex = CType(resources.GetObject("lbTo.TabIndex"), Integer)
        Me.lbTo.Text = resources.GetString("lbTo.Text")
        Me.lbTo.TextAlign = CType(resources.GetObject("lbTo.TextAlign"), System.Drawing.ContentAlignment)
        Me.ttp.SetToolTip(Me.lbTo, resources.GetString("lbTo.ToolTip"))
        Me.lbTo.Visible = CType(resources.GetObject("lbTo.Visible"), Boolean)
        '
        'BlankPanel
        '
        Me.BlankPanel.AccessibleDescription = resources.GetString("BlankPanel.AccessibleDescription")
        Me.BlankPanel.AccessibleName = resources.GetString("BlankPanel.AccessibleName")
        Me.BlankPanel.Anchor = CType(resources.GetObject("BlankPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BlankPanel.AutoScroll = CType(resources.GetObject("BlankPanel.AutoScroll"), Boolean)
        Me.BlankPanel.AutoScrollMargin = CType(resources.GetObject("BlankPanel.AutoScrollMargin"), System.Drawing.Size)
        Me.BlankPanel.AutoScrollMinSize = CType(resources.GetObject("BlankPanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.BlankPanel.BackgroundImage = CType(resources.GetObject("BlankPanel.BackgroundImage"), System.Drawing.Image)
        Me.BlankPanel.Controls.Add(Me.ReportViewer)
        Me.BlankPanel.Dock = CType(resources.GetObject("BlankPanel.Dock"), System.Windows.Forms.DockStyle)
        Me.BlankPanel.Enabled = CType(resources.GetObject("BlankPanel.Enabled"), Boolean)
        Me.ErrorProvider.SetError(Me.BlankPanel, resources.GetString("BlankPanel.Error"))
        Me.BlankPanel.Font = CType(resources.GetObject("BlankPanel.Font"), System.Drawing.Font)
        Me.ErrorProvider.SetIconAlignment(Me.BlankPanel, CType(resources.GetObject("BlankPanel.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider.SetIconPadding(Me.BlankPanel, CType(resources.GetObject("BlankPanel.IconPadding"), Integer))
        Me.BlankPanel.ImeMode = CType(resources.GetObject("BlankPanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BlankPanel.Location = CType(resources.GetObject("BlankPanel.Location"), System.Drawing.Point)
        Me.BlankPanel.Name = "BlankPanel"
        Me.BlankPanel.RightToLeft = CType(resources.GetObject("BlankPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BlankPanel.Size = CType(resources.GetObject("BlankPanel.Size"), System.Drawing.Size)
        Me.BlankPanel.TabIndex = CType(resources.GetObject("BlankPanel.TabIndex"), Integer)
        Me.BlankPanel.Text = resources.GetString("BlankPanel.Text")
        Me.ttp.SetToolTip(Me.BlankPanel, resources.GetString("BlankPanel.ToolTip"))
        Me.BlankPanel.Visible = CType(resources.GetObject("BlankPanel.Visible"), Boolean)
        '
        'isfPrintView
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.BlankPanel)
        Me.Controls.Add(Me.EmailPanel)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.FormType = CaltaVik.Enums.FormTypes.PrintForm
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = True
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "isfPrintView"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ttp.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Controls.SetChildIndex(Me.EmailPanel, 0)
        Me.Controls.SetChildIndex(Me.BlankPanel, 0)
        CType(Me.ParentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmailPanel.ResumeLayout(False)
        Me.BlankPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

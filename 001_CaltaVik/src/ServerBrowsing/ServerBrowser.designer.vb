Namespace ServerBrowsing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerBrowser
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tvServerPath As System.Windows.Forms.TreeView
    Friend WithEvents lblFullPath As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents tbFileName As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tvServerPath = New System.Windows.Forms.TreeView()
        Me.lblFullPath = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.tbFileName = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tvServerPath
        '
        Me.tvServerPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tvServerPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tvServerPath.HideSelection = False
        Me.tvServerPath.ImageIndex = -1
        Me.tvServerPath.Location = New System.Drawing.Point(10, 22)
        Me.tvServerPath.Name = "tvServerPath"
        Me.tvServerPath.SelectedImageIndex = -1
        Me.tvServerPath.Size = New System.Drawing.Size(680, 320)
        Me.tvServerPath.TabIndex = 0
        '
        'lblFullPath
        '
        Me.lblFullPath.Location = New System.Drawing.Point(10, 352)
        Me.lblFullPath.Name = "lblFullPath"
        Me.lblFullPath.Size = New System.Drawing.Size(680, 40)
        Me.lblFullPath.TabIndex = 1
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(10, 400)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(100, 14)
        Me.lblFileName.TabIndex = 3
        Me.lblFileName.Text = "Állománynév:"
        '
        'lblPath
        '
        Me.lblPath.Location = New System.Drawing.Point(10, 5)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(100, 14)
        Me.lblPath.TabIndex = 4
        Me.lblPath.Text = "Elérési útvonal:"
        '
        'tbFileName
        '
        Me.tbFileName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tbFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tbFileName.Location = New System.Drawing.Point(10, 419)
        Me.tbFileName.Name = "tbFileName"
        Me.tbFileName.Size = New System.Drawing.Size(680, 20)
        Me.tbFileName.TabIndex = 5
        Me.tbFileName.Text = ""
        '
        'ServerBrowser
        '
        Me.Controls.Add(Me.tbFileName)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblFullPath)
        Me.Controls.Add(Me.lblPath)
        Me.Controls.Add(Me.tvServerPath)
        Me.Name = "ServerBrowser"
        Me.Size = New System.Drawing.Size(708, 449)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

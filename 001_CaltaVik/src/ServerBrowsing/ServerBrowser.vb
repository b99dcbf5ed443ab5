' Browses folders on the machine running SQL Server through a tree view, using the master extended
' procedures named below over the caller's connection. The caller sets Connection and then calls
' Init, which creates one data adapter whose SelectCommand every query reuses with new text and
' parameters, and fills the tree with drive nodes. Selecting a node loads its subfolders and shows
' its path. FullPath joins that path to the typed file name for the existence checks.
Imports System.Data.SqlClient

Namespace ServerBrowsing
Public Class ServerBrowser
    Inherits System.Windows.Forms.UserControl

#Region "Constants"

    Private Const SQL_SELECT_DRIVES As String = "EXEC master.dbo.xp_fixeddrives"
    Private Const SQL_SELECT_SUBDIRS As String = "EXEC master.dbo.xp_subdirs @dir"
    Private Const SQL_IS_FILE_EXIST As String = "EXEC master.dbo.xp_fileexist @fullpath"
    ''' <summary>
    ''' Also serves as the tree's separator, so a child Data under drive node C: has the FullPath
    ''' C:\Data.
    ''' </summary>
    Public Const PathSeparator As String = "\"

#End Region

    ''' <summary>
    ''' Stays Nothing until Init runs, so any query before then throws.
    ''' </summary>
    Private DA As SqlDataAdapter
    Private conn As SqlClient.SqlConnection

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.tvServerPath.PathSeparator = PathSeparator
    End Sub

#Region "Public Interface"

    Public Property Connection() As SqlClient.SqlConnection
        Get
            Connection = conn
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            conn = Value
        End Set
    End Property

    Public ReadOnly Property FullPath() As String
        Get
            FullPath = lblFullPath.Text & PathSeparator & tbFileName.Text
        End Get
    End Property

#End Region

#Region "Functions and Subroutines"

    Private Sub FillTV()
        Dim d As ArrayList = GetDrives()
        Dim drv As String

        tvServerPath.BeginUpdate()

        For Each drv In d
            Dim tn As New TreeNode(drv)
            tvServerPath.Nodes.Add(tn)
        Next

        tvServerPath.EndUpdate()
    End Sub

    Private Function GetDrives() As ArrayList
        GetDrives = New ArrayList()

        DA.SelectCommand.CommandText = SQL_SELECT_DRIVES
        Dim DT As New DataTable()
        DA.Fill(DT)

        Dim DR As DataRow
        For Each DR In DT.Rows
            ' A colon is appended to each drive value to form the root node text.
            GetDrives.Add(CStr(DR("drive")) & ":")
        Next
    End Function

    Private Function GetSubDirs(ByVal dir As String) As ArrayList
        GetSubDirs = New ArrayList()
        DA.SelectCommand.CommandText = SQL_SELECT_SUBDIRS
        ' The command is shared, so parameters from the previous query are cleared first; a
        ' Nothing dir is sent as an empty string.
        DA.SelectCommand.Parameters.Clear()
        DA.SelectCommand.Parameters.AddWithValue("@dir", If(dir, String.Empty))

        Dim DT As New DataTable()
        DA.Fill(DT)

        Dim DR As DataRow
        For Each DR In DT.Rows
            GetSubDirs.Add(CStr(DR("subdirectory")))
        Next

    End Function

    Public Sub Init()
        DA = New SqlDataAdapter()
        DA.SelectCommand = New SqlCommand()
        DA.SelectCommand.Connection = Connection

        FillTV()
    End Sub

    ''' <summary>
    ''' Checks FullPath, the last selected folder plus the file name: folder C:\Data and file x.bak
    ''' give C:\Data\x.bak. Only the first result row is read.
    ''' </summary>
    Public Function IsFileExists() As Boolean
        DA.SelectCommand.CommandText = SQL_IS_FILE_EXIST
        DA.SelectCommand.Parameters.Clear()
        DA.SelectCommand.Parameters.AddWithValue("@fullpath", FullPath)
        Dim DT As New DataTable()
        DA.Fill(DT)
        IsFileExists = CBool(DT.Rows(0)("File Exists"))
    End Function

    Public Function IsDirectory() As Boolean
        DA.SelectCommand.CommandText = SQL_IS_FILE_EXIST
        DA.SelectCommand.Parameters.Clear()
        DA.SelectCommand.Parameters.AddWithValue("@fullpath", FullPath)
        Dim DT As New DataTable()
        DA.Fill(DT)
        IsDirectory = CBool(DT.Rows(0)("File is a Directory"))
    End Function


    ''' <summary>
    ''' Reloads the selected node's children on every selection, clearing the old ones first so they
    ''' are not duplicated.
    ''' </summary>
    Private Sub tvServerPath_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvServerPath.AfterSelect

        Dim d As ArrayList = GetSubDirs(tvServerPath.SelectedNode.FullPath)
        Dim s As String

        tvServerPath.SelectedNode.Nodes.Clear()
        tvServerPath.BeginUpdate()

        For Each s In d
            tvServerPath.SelectedNode.Nodes.Add(s)
        Next

        tvServerPath.EndUpdate()

        lblFullPath.Text = tvServerPath.SelectedNode.FullPath
    End Sub


#End Region

End Class
End Namespace 'End Namespace CaltaVik.ServerBrowsing

' Backs up the connection's current database to a .bak file on the SQL Server and checks whether
' that file already exists there. Callers go through DoCommand with a Hashtable whose "Cmd" entry
' picks "Backup" or "IsFileExists", and the result is written back into the same Hashtable. The
' expected file path joins the server's default backup directory, read from its registry, with a
' file name built from DB_NAME(). The backup's timeout comes from the active istCenter row.
Imports C1.Win.C1Input
Imports C1.Win.C1List
Imports System.Text

Public Class DBBackupModel
    Inherits AbstractModel


#Region "Class Members"

    Private Const EventTypeId As Integer = 127
    Private Const FormName As String = "isfDBBackup"

    'SQL string for getting the default backup directory of the server
    Private Const SQL_GET_BACKUP_PATH As String = "exec master.dbo.xp_instance_regread N'HKEY_LOCAL_MACHINE',N'Software\Microsoft\MSSQLServer\MSSQLServer',N'BackupDirectory'"

    'SQL string for IsFileExists
    Private Const SQL_IS_FILE_EXIST As String = "EXEC master.dbo.xp_fileexist '@fullpath'"

    'Sql Query for getting the ExecuteTimeout value
    Private Const SQL_GET_COMMANDTIMEOUT As String = "SELECT center_CommandTimeoutBackup FROM istCenter WHERE center_SysActive = 1 "

    'Default ExecuteTimeout value
    Private Const DEFAULT_BACKUP_COMMANDTIMEOUT As Integer = 360

    'SQL string for getting current database name
    Private Const SQL_GET_CURRENT_DATABASE_NAME As String = "SELECT DB_NAME()"

    'Database name
    Public ReadOnly DatabaseName As String = ""

#End Region


#Region "Properties"

    Private ReadOnly Property BackupPath() As String
        Get
            Dim DA As New SqlClient.SqlDataAdapter
            DA.SelectCommand = New SqlClient.SqlCommand(SQL_GET_BACKUP_PATH)
            DA.SelectCommand.Connection = Connection

            Dim DT As New DataTable
            Try
                DA.Fill(DT)

                If DT.Rows.Count > 0 Then
                    ' Any error or a missing row gives an empty string, so FullBackupPath then
                    ' holds only the file name.
                    Return CStr(DT.Rows(0)("Data"))
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Private ReadOnly Property BackupFilename() As String
        Get
            Dim DBName As String = CStr(Globals.ExecuteScalar(SQL_GET_CURRENT_DATABASE_NAME, Connection, False, -1))
            ' Capitalises the first letter and lowercases the rest, e.g. "SALESDB" becomes
            ' "Salesdb.bak".
            DBName = DBName.Substring(0, 1).ToUpper() + DBName.Substring(1).ToLower()
            Return DBName + ".bak"
        End Get
    End Property

    Private ReadOnly Property FullBackupPath() As String
        Get
            Dim path As String = BackupPath
            ' E.g. "D:\Backup" becomes "D:\Backup\Salesdb.bak", while an empty directory leaves
            ' just "Salesdb.bak".
            If Not path.EndsWith("\") And path.Length > 0 Then
                path += "\"
            End If
            path += BackupFilename
            Return path
        End Get
    End Property


    Private ReadOnly Property CommandTimeOut() As Integer
        Get
            Dim DA As New SqlClient.SqlDataAdapter
            DA.SelectCommand = New SqlClient.SqlCommand(SQL_GET_COMMANDTIMEOUT)
            DA.SelectCommand.Connection = Connection

            Dim DT As New DataTable
            Try
                DA.Fill(DT)

                If DT.Rows.Count > 0 Then
                    ' The value is in seconds, since it feeds SqlCommand.CommandTimeout; a missing
                    ' row or a failed query falls back to 360.
                    Return CInt(DT.Rows(0)("center_CommandTimeoutBackup"))
                Else
                    Return DEFAULT_BACKUP_COMMANDTIMEOUT
                End If
            Catch ex As Exception
                Return DEFAULT_BACKUP_COMMANDTIMEOUT
            End Try
        End Get
    End Property

#End Region


#Region "Constructor"

    Public Sub New(ByVal Connection As SqlClient.SqlConnection)
        MyBase.New(Connection)

        ' Taken once from Connection.Database, so the backup always targets the database named
        ' when the model was built.
        DatabaseName = GetDatabaseName()
    End Sub

#End Region


    Private Function GetDatabaseName() As String
        Return Connection.Database
    End Function


#Region "Methods"

    Private Function Backup(ByVal filePath As String) As String

        Dim cmd As New SqlClient.SqlCommand

        Try

            cmd.Connection = Connection
            cmd.CommandTimeout = CommandTimeOut
            Dim sqlExp As New StringBuilder()

            sqlExp.Append("BACKUP DATABASE [")
            ' Doubling closing brackets keeps the name inside its [ ] delimiters, e.g. a]b becomes
            ' [a]]b].
            sqlExp.Append(DatabaseName.Replace("]", "]]"))
            sqlExp.Append("] TO DISK = N'")

            ' Names from BackupFilename already end in .bak and pass through unchanged.
            If filePath.EndsWith(".bak") = False Then
                filePath += ".bak"
            End If

            ' Doubling single quotes keeps the path inside the N'...' literal, e.g. O'Brien
            ' becomes O''Brien.
            sqlExp.Append(filePath.Replace("'", "''"))
            sqlExp.Append("' WITH  INIT ,  NOUNLOAD ,  NAME = N'")
            sqlExp.Append(("Full Backup of " + DatabaseName).Replace("'", "''"))
            sqlExp.Append("',  SKIP ,  STATS = 10,  NOFORMAT")

            cmd.CommandText = sqlExp.ToString
            cmd.CommandType = CommandType.Text

            ' The Finally block closes the connection afterwards whether or not it was open before
            ' this call.
            If cmd.Connection.State <> ConnectionState.Open Then
                cmd.Connection.Open()
            End If

            cmd.ExecuteNonQuery()

            Globals.WriteToLog(EventTypeId, FormName, "DB backup succesfully created! [ " & filePath & " ]", "", "", "", Nothing)
            ' Returns the directory-joined path from FullBackupPath rather than the file name sent
            ' to the server.
            filePath = FullBackupPath
            Return filePath

        Catch ex As Exception
            Dim LogText1 As String
            Dim LogText2 As String

            ' Splits the message into at most two 200-character log fields, e.g. 300 characters
            ' gives 200 and 100, and 450 gives 200 and 200 with the rest dropped.
            If ex.Message.Length <= 200 Then
                LogText1 = Mid(ex.Message, 1)
                LogText2 = ""
            ElseIf ex.Message.Length <= 400 Then
                LogText1 = Mid(ex.Message, 1, 200)
                LogText2 = Mid(ex.Message, 201)
            Else
                LogText1 = Mid(ex.Message, 1, 200)
                LogText2 = Mid(ex.Message, 201, 200)
            End If

            Globals.WriteToLog(EventTypeId, FormName, "Failed to create DB backup! [ " & filePath & " ]", LogText1, LogText2, "", Nothing)
            filePath = ""
            ' After logging, the exception still reaches DoCommand.
            Throw ex
        Finally
            cmd.Connection.Close()
        End Try

    End Function

    Public Overrides Function DoCommand(ByVal sender As Object, ByVal args As System.Collections.Hashtable) As Object
        Dim Cmd As String = CStr(args("Cmd"))

        If Cmd = "Backup" Then
            Try
                ' Only the bare file name is passed, so the server resolves it against its own
                ' default backup directory.
                args("finalPath") = Backup(BackupFilename())
            Catch ex As Exception
                ' Cleared before rethrowing so callers never read a path from a failed backup.
                args("finalPath") = ""
                Throw ex
            End Try

        ElseIf Cmd = "IsFileExists" Then
            args("IsFileExists") = IsFileExists()

        End If

        ' Any other "Cmd" value does nothing, and the method returns Nothing for every command.
        Return Nothing
    End Function


    Public Overrides Sub Init()
        MyBase.Init()
        ' Each adapter command comes from the initializer built on Table and is bound to this
        ' model's connection.
        DbCommandInitializer = New SqlCommandInitializer(Table)
        DbCommandInitializer.Init()

        DataAdapter.SelectCommand = DbCommandInitializer.SelectCommand
        DataAdapter.SelectCommand.Connection = Connection

        DataAdapter.InsertCommand = DbCommandInitializer.InsertCommand
        DataAdapter.InsertCommand.Connection = Connection

        DataAdapter.UpdateCommand = DbCommandInitializer.UpdateCommand
        DataAdapter.UpdateCommand.Connection = Connection

        DataAdapter.DeleteCommand = DbCommandInitializer.DeleteCommand
        DataAdapter.DeleteCommand.Connection = Connection

    End Sub


#End Region


#Region "Public Methods"

    Public Function IsFileExists() As Boolean
        Dim da As New SqlClient.SqlDataAdapter
        da.SelectCommand = New SqlClient.SqlCommand
        da.SelectCommand.Connection = Connection
        ' Plain text substitution of the placeholder, with quotes doubled so the path stays one
        ' string literal.
        da.SelectCommand.CommandText = SQL_IS_FILE_EXIST.Replace("@fullpath", FullBackupPath.Replace("'", "''"))

        Dim dt As New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            ' Reads the "File Exists" column of xp_fileexist's result; without a row the answer is
            ' False.
            Return CBool(dt.Rows(0)("File Exists"))
        End If

        Return False
    End Function

#End Region

End Class

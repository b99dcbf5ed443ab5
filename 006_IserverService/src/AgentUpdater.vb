Imports System.Data.SqlClient
Imports CaltaVik

Public Class AgentUpdater
    Private SqlConn As SqlClient.SqlConnection
    Private MyVersion As String
    Private Logger As AgentLogger
    Private ExecutingPath As String
    ''' <summary>
    ''' Only records whether the missing-file warning was already written; a missing file ends the
    ''' check early whatever its value.
    ''' </summary>
    Private Enabled As Boolean = True

    Public Sub New(ByRef conn As SqlClient.SqlConnection, ByVal version As String, ByVal _log As AgentLogger, ByVal exec_path As String)
        SqlConn = conn
        MyVersion = version
        Logger = _log
        ExecutingPath = exec_path
    End Sub

    Public Function CheckForUpdates() As Boolean
        Try

            If Not IO.File.Exists(ExecutingPath & "\AgentUpgrade.bat") Then
                If Enabled Then
                    Logger.log("AgentUpgrade.bat cannot be found in " & ExecutingPath & ". Disabling AgentUpdates.", "AgentUpdater.CheckForUpdates", EventLogEntryType.Warning)
                    Enabled = False
                End If
                Return True
            Else
                If Not Enabled Then
                    Logger.log("AgentUpgrade.bat has been found again! Re-enabling AgentUpdates.", "AgentUpdater.CheckForUpdates", EventLogEntryType.Information)
                    Enabled = True
                End If
            End If

            ' Takes the single newest active, already released row with a non-empty agent version
            ' that VersionCompare ranks above MyVersion.
            Dim query As String = "SELECT TOP 1 update_UniId, update_Desc, update_AgentVersion, update_AgentURL, update_AgentHash, update_AgentTried" & _
                    " FROM istUpdate WHERE update_SysActive=1 AND update_AgentVersion<>''" & _
                    " AND update_SysActive=1 AND update_ReleaseDate<=GETDATE() AND [dbo].[VersionCompare](update_AgentVersion, '" & Replace(Me.MyVersion, "'", "''") & "')>0" & _
                    " ORDER BY update_ReleaseDate DESC"
            Dim dt As DataTable = Globals.ExecuteReader(query, Me.SqlConn, Nothing, True, Nothing, -1)
            If (dt.Rows.Count > 0) Then
                Dim dr As DataRow = dt.Rows(0)
                ' Counts 0, 1 and 2 start a run; the counter is raised before the batch starts, so
                ' a run that dies still counts. At 3 the give-up message is written once and the
                ' counter becomes 4, after which neither branch matches and later checks stay
                ' silent.
                If dr("update_AgentTried") < 3 Then
                    'start upgrade
                    Globals.ExecuteNonQurey("UPDATE istUpdate SET update_AgentTried=update_AgentTried+1 WHERE update_UniId=" & dr("update_UniId").ToString, Me.SqlConn, False)
                    Dim sAppPath As String = "AgentUpgrade.bat"
                    ' dr still holds the value read before the UPDATE, so adding 1 gives this
                    ' attempt's number, e.g. 2 becomes "Try:3".
                    Logger.log("(" + dr("update_Desc") + ") Executing AgentUpgrade.bat ... Try:" + (dr("update_AgentTried") + 1).ToString, "AgentUpdater.CheckForUpdates", EventLogEntryType.Information)
                    Logger.Log2Nutra(105, dr("update_Desc"))

                    Using aProcess As New Process()
                        Dim aProcessStartInfo As New ProcessStartInfo(sAppPath)
                        aProcessStartInfo.CreateNoWindow = True
                        aProcessStartInfo.UseShellExecute = True
                        aProcess.StartInfo = aProcessStartInfo
                        ' The batch file is named by a relative path, so the process-wide current
                        ' directory is set to ExecutingPath first.
                        IO.Directory.SetCurrentDirectory(ExecutingPath)
                        aProcess.Start()
                        ' Waits at most 30 seconds and kills the batch on timeout; its exit code
                        ' is never read, so a finished run counts the same as a successful one.
                        If Not aProcess.WaitForExit(30000) Then
                            Logger.log("(" + dr("update_Desc") + ") AgentGrade.bat haven't finished for 30 seconds, terminated.", "AgentUpdater.CheckForUpdates", EventLogEntryType.Warning)
                            Logger.Log2Nutra(104, dr("update_Desc"))
                            aProcess.Kill()
                        End If
                    End Using
                ElseIf dr("update_AgentTried") = 3 Then
                    'don't try anymore
                    Logger.log("(" + dr("update_Desc") + ") AgentGrade.bat failed too many times, giving up.", "AgentUpdater.CheckForUpdates", EventLogEntryType.Warning)
                    Logger.Log2Nutra(103, dr("update_Desc"))
                    Globals.ExecuteNonQurey("UPDATE istUpdate SET update_AgentTried=update_AgentTried+1 WHERE update_UniId=" & dr("update_UniId").ToString, Me.SqlConn, False)
                End If
            End If
            ' Also returned when there is no update or the batch file is missing.
            Return True
        Catch ex As Exception
            Logger.log(ex.ToString, "AgentUpdater.CheckForUpdates", EventLogEntryType.Warning)
            ' There is no Return on this path, so the function yields False.
            Logger.Log2Nutra(46, ex.ToString)
        Finally
            ' Runs on success and on error, leaving the connection closed after every check.
            If Not Me.SqlConn.State = ConnectionState.Closed Then Me.SqlConn.Close()
        End Try
    End Function

End Class

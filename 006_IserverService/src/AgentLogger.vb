' Routes service messages to three sinks: the Windows event log through log, a row in the
' istEventLog table through NusqlLog, and the Nutra controller's ns.LogEvent through Log2Nutra.
' NusqlLog and Log2Nutra catch their own errors and report them through log, so eLog must be set
' before either is used. The Nutra controller can be replaced after construction through the
' NutraControl setter.
Imports System.Data.SqlClient
Imports CaltaVik

Public Class AgentLogger
    Public debug As Boolean = False
    Private SqlConn As SqlClient.SqlConnection
    Private nutra As NutraController
    Public eLog As EventLog

    Public WriteOnly Property NutraControl As Object
        Set(ByVal value As Object)
            ' The value is converted implicitly, so it must be a NutraController or Nothing, or
            ' the assignment fails at run time.
            nutra = value
        End Set
    End Property


    Public Sub New(ByVal DebugMode As Boolean, ByRef conn As SqlClient.SqlConnection, ByRef _eLog As EventLog, ByRef _nutra As NutraController)
        Me.debug = DebugMode
        Me.SqlConn = conn
        Me.eLog = _eLog
        Me.nutra = _nutra
    End Sub


    Public Sub log(ByVal msg As String, Optional ByVal func As String = "", Optional ByVal type As EventLogEntryType = EventLogEntryType.Information, Optional ByVal debug_msg As Boolean = False)
        ' Ordinary messages are always written, but debug_msg entries are written only in debug
        ' mode; with debug False and debug_msg True nothing is written.
        If (Me.debug) Or Not (debug_msg) Then
            ' A non-empty func is prefixed in parentheses, so func "X" and msg "m" give "(X) m".
            If (func.Length > 0) Then
                eLog.WriteEntry("(" & func & ") " & msg, type)
            Else
                eLog.WriteEntry(msg, type)
            End If
        End If
    End Sub

    Public Function NusqlLog(ByVal eventtype_uniid As Integer, ByVal office_techid As Integer, ByVal user_techid As Integer, ByVal form As String, Optional ByVal p1 As String = "", Optional ByVal p2 As String = "", Optional ByVal p3 As String = "", Optional ByVal p4 As String = "", Optional ByVal sqlc As SqlCommand = Nothing) As Boolean
        Try
            ' Without a command the insert runs on SqlConn through Globals.ExecuteNonQurey; with
            ' one, the caller's command object is reused. In both cases quotes are doubled so text
            ' stays inside its literal, and GETDATE stamps the row with the server's time.
            If IsNothing(sqlc) Then
                Globals.ExecuteNonQurey("INSERT INTO istEventLog (eventlog_eventtype_UniId, eventlog_office_TechId, eventlog_user_TechId, eventlog_Date, eventlog_Form, eventlog_Param1, eventlog_Param2, eventlog_Param3, eventlog_Param4)" & _
                                      " VALUES (" & eventtype_uniid.ToString & ", " & office_techid.ToString & ", " & user_techid.ToString & ", GETDATE(), '" & Replace(form, "'", "''") & "', '" & Replace(p1, "'", "''") & "', '" & Replace(p2, "'", "''") & "', '" & Replace(p3, "'", "''") & "', '" & Replace(p4, "'", "''") & "')", Me.SqlConn, True)
            Else
                With sqlc
                    .CommandText = "INSERT INTO istEventLog (eventlog_eventtype_UniId, eventlog_office_TechId, eventlog_user_TechId, eventlog_Date, eventlog_Form, eventlog_Param1, eventlog_Param2, eventlog_Param3, eventlog_Param4)" & _
                                      " VALUES (" & eventtype_uniid.ToString & ", " & office_techid.ToString & ", " & user_techid.ToString & ", GETDATE(), '" & Replace(form, "'", "''") & "', '" & Replace(p1, "'", "''") & "', '" & Replace(p2, "'", "''") & "', '" & Replace(p3, "'", "''") & "', '" & Replace(p4, "'", "''") & "')"
                    sqlc.ExecuteNonQuery()
                End With
            End If
            Return True
        Catch ex As Exception
            ' Errors are written as warnings even outside debug mode, and the caller only sees
            ' False.
            Me.log(ex.ToString, "NusqlLog", EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    Public Function Log2Nutra(ByVal EventType As Integer, ByVal msg As String) As Boolean
        Try
            ' On a False result the controller logs in again and retries exactly once.
            Dim success = nutra.ns.LogEvent(EventType, msg)
            If Not success Then
                ' A failed re-login returns False without writing any entry.
                If Not nutra.InitiateLogin() Then Return False
                success = nutra.ns.LogEvent(EventType, msg)
                If Not success Then
                    log("Log to Nutra failed: (" & EventType.ToString & ")", "Log2Nutra", EventLogEntryType.Warning)
                    Return False
                Else
                    log("Nutra logged: (" & EventType.ToString & ") " & msg, "Log2Nutra", EventLogEntryType.Information)
                End If
            End If
            ' Reached after success on either attempt, so every successful send is reported to the
            ' controller.
            nutra.NutraCommOccured()
            Return True
        Catch ex As Exception
            ' Exceptions are logged only in debug mode, and because no Return follows, the
            ' function then yields the Boolean default False.
            log(ex.ToString, "Log2Nutra", EventLogEntryType.Warning, True)
        End Try
    End Function

End Class

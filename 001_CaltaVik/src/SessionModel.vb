' Keeps one istSession row per user and decides whether that user may log in. Init loads the
' shared SessionSettings and this user's row, and inserts a row stamped at today's midnight if
' none exists. Init must run before AllowToLogin, Refresh or Kill, because they use the cached
' sessionRow and SessionSettings. Refresh stamps the row with the server's current time, and Kill
' resets the stamp to today's midnight. AllowToLogin checks the row's age and a count of recently
' stamped rows against the timeout and maximum from SessionSettings. Each write goes through Save
' inside a transaction that is rolled back and rethrown on failure.
Imports System.Data.SqlClient


''' <summary>
''' Session model, wo alle sessions im system gecheck bzw hochgescroubt werden
''' also registriert wird
''' </summary>
Public Class SessionModel
    Inherits AbstractModel


#Region "constants"
    ''' <summary>
    ''' Counts rows stamped today by server date whose stamp is at most #TIMEOUT# milliseconds old,
    ''' e.g. with 10000 a stamp 8 s old counts and one 12 s old does not.
    ''' </summary>
    Private Const sqlNumberOfActiveSessions As String = "SELECT COUNT(session_UniId) FROM istSession WHERE " & _
                                                    "YEAR(session_TimeStamp) = YEAR(GETDATE()) AND " & _
                                                    "MONTH(session_TimeStamp) = MONTH(GETDATE()) AND " & _
                                                    "DAY(session_TimeStamp) = DAY(GETDATE()) AND " & _
                                                    "DATEDIFF(Ms, session_TimeStamp, GETDATE()) <= #TIMEOUT#"

#End Region

#Region "declarations"

    Public SessionSettings As SessionSettings     ' Daten zu //istSessionSettings//
    Private sessionRow As SessionDS.istSessionRow ' Speicher für Spalten in istSession.

#End Region

#Region "constructor"

    ''' <summary>
    ''' constructor
    ''' </summary>
    Sub New(ByVal connection As SqlConnection, ByVal userTechId As Integer)
        MyBase.New(connection, 0, 0, userTechId, False)
    End Sub

#End Region

#Region "methods"

    ''' <summary>
    ''' initialisert user
    ''' </summary>
    ''' <remarks> 
    ''' session_model geht immer davon aus. dass user nur 1 session haben kann
    ''' </remarks>
    Public Overrides Sub Init()
        MyBase.Init()

        SessionSettings = CaltaVik.SessionSettings.GetInstance()

        ' Only the first loaded row is used later, so the model treats a user as having a single
        ' session row.
        FilteredLoad("session_user_TechId = " & UserTechId.ToString)

        ' When no row exists, the inserted row becomes Rows(0), so the cast below always finds a
        ' row.
        If Table.Rows.Count = 0 Then InsertUserSessionRow()

        ' current user session
        sessionRow = CType(Table.Rows(0), SessionDS.istSessionRow)
    End Sub

    ''' <summary>
    ''' new user session row
    ''' </summary>
    Private Sub InsertUserSessionRow()
        Dim sqlNow As DateTime
        Dim sessionData As SessionDS = CType(Table.DataSet, SessionDS)
        Dim newSessionRow As SessionDS.istSessionRow = sessionData.istSession.NewistSessionRow

        newSessionRow.BeginEdit()
        newSessionRow.session_user_TechId = UserTechId
        sqlNow = Globals.SqlGetdate()
        ' Truncated to midnight of the server date, so at 14:00 the new row is already 14 hours
        ' old and not counted as active.
        newSessionRow.session_TimeStamp = New DateTime(sqlNow.Year, sqlNow.Month, sqlNow.Day)
        newSessionRow.EndEdit()

        Table.Rows.Add(newSessionRow)

        BeginTransaction()
        Try
            Save()
            Commit()
        Catch
            Rollback()
            Throw
        End Try
    End Sub

    Private Function GetNumberOfActiveSessions() As Integer
        Dim sql As String = sqlNumberOfActiveSessions
        ' Timeout is in milliseconds, matching DATEDIFF(Ms, ...).
        sql = sql.Replace("#TIMEOUT#", SessionSettings.Timeout.ToString)

        Return CInt(Globals.ExecuteScalar(sql, Nothing, False, -1))
    End Function

    Public Function AllowToLogin() As Boolean
        Dim diffMs As Long
        Dim maxNumberReached As Boolean

        ' Age of this user's stamp in milliseconds, measured against the server clock rather than
        ' the local one.
        diffMs = CType(Globals.SqlGetdate().Subtract(sessionRow.session_TimeStamp).TotalMilliseconds(), Int64)

        ' Refuses when the own stamp is younger than Timeout or the active count reaches
        ' MaxSession, e.g. Timeout 10000, MaxSession 1: stamp 3000 ms old refuses, and stamp 20000
        ' ms old with one other active row also refuses.
        maxNumberReached = ((SessionSettings.Timeout > diffMs) OrElse (GetNumberOfActiveSessions() >= SessionSettings.MaxSession))

        If maxNumberReached Then Return False

        Return True
    End Function

    ''' <summary>
    ''' session aktualisieren, laenger 
    ''' </summary>
    Public Sub Refresh()
        sessionRow.BeginEdit()
        ' A full timestamp keeps this row counted as active for Timeout milliseconds after the
        ' call.
        sessionRow.session_TimeStamp = Globals.SqlGetdate()
        sessionRow.EndEdit()

        'zu sql
        SessionSave()
    End Sub

    ''' <summary>
    ''' session begenden 
    ''' </summary>
    Public Sub Kill()
        sessionRow.BeginEdit()
        sessionRow.session_user_TechId = UserTechId
        Dim sqlNow As DateTime = Globals.SqlGetdate()
        ' Resetting to midnight makes the row older than Timeout, unless called within Timeout ms
        ' after midnight, so it drops out of the active count and the age check passes.
        sessionRow.session_TimeStamp = New DateTime(sqlNow.Year, sqlNow.Month, sqlNow.Day)
        sessionRow.EndEdit()

        'zu sql
        SessionSave()
    End Sub

    Private Sub SessionSave()
        BeginTransaction()
        Try
            Save()
            Commit()
        Catch
            Rollback()
            Throw
        End Try
    End Sub

#End Region

End Class

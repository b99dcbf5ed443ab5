''' <summary>
''' Keeps a user's database session alive by building a session model over a session table and
''' refreshing it on a timer. AllowToLogin asks the model for permission and, if granted, starts the
''' timer. Each tick refreshes the session. If a refresh fails, the error is logged, the user is
''' told, and the process ends. Kill stops the timer before ending the model's session.
''' </summary>
Public Class SessionControl
    Inherits AbstractControl

    Private sessionModel As SessionModel
    Private WithEvents timer As System.Windows.Forms.Timer

    Public Sub New(ByVal connection As SqlClient.SqlConnection, ByVal userTechId As Integer)
        MyBase.New(Nothing)

        sessionModel = New SessionModel(connection, userTechId)
        Dim ds As New SessionDS
        sessionModel.Table = ds.istSession
        ' The command initializer is built from the table, so the table must be assigned first.
        sessionModel.DbCommandInitializer = New SqlCommandInitializer(sessionModel.Table)
        sessionModel.Init()
        Me.Model = sessionModel

        timer = New Windows.Forms.Timer
        ' The timer is only configured here; it starts in AllowToLogin.
        timer.Interval = sessionModel.SessionSettings.UpdateTimeInterval
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer.Tick
        Try
            sessionModel.Refresh()

        Catch ex As Exception

            ' Stopping first keeps further ticks from firing while the modal message box is open.
            timer.Stop()
            Me.HandleException(ex.Message)
            MsgBox("A munkamenet már nem létezik, kérem lépjen be újra a programba.", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Nagy Utazás 3")
            Dim proc As New Process  'Program megölése
            proc = Process.GetCurrentProcess()
            proc.Kill()
        End Try
    End Sub

    Public Function AllowToLogin() As Boolean
        Dim allowed As Boolean = sessionModel.AllowToLogin()

        ' The Enabled check makes repeated calls start the timer only once, and the immediate
        ' Refresh avoids waiting a full interval.
        If allowed AndAlso Not timer.Enabled Then
            timer.Start()
            sessionModel.Refresh()
        End If

        Return allowed
    End Function

    Public Sub Kill()
        timer.Stop()
        sessionModel.Kill()
    End Sub

    ''' <summary>
    ''' Splits the message into up to four 200-character log fields, and anything past 800
    ''' characters is dropped. For example, 450 characters gives m7 = 0–199, m6 = 200–399, m5 =
    ''' 400–449 and leaves m4 empty.
    ''' </summary>
    Private Sub HandleException(ByVal ex As String)
        Dim length As Integer = ex.Length
        Dim m7 As String = ""
        Dim m6 As String = ""
        Dim m5 As String = ""
        Dim m4 As String = ""

        If length > 800 Then
            m4 = ex.Substring(600, 200)
            m5 = ex.Substring(400, 200)
            m6 = ex.Substring(200, 200)
            m7 = ex.Substring(0, 200)
        ElseIf length > 600 Then
            m4 = ex.Substring(600, length - 600)
            m5 = ex.Substring(400, 200)
            m6 = ex.Substring(200, 200)
            m7 = ex.Substring(0, 200)
        ElseIf length > 400 Then
            m5 = ex.Substring(400, length - 400)
            m6 = ex.Substring(200, 200)
            m7 = ex.Substring(0, 200)
        ElseIf length > 200 Then
            m6 = ex.Substring(200, length - 200)
            m7 = ex.Substring(0, 200)
        Else
            m7 = ex.Substring(0, length)
        End If

        Globals.WriteToLog(130, "SessionControl", m7, m6, m5, m4, Nothing)
    End Sub

End Class

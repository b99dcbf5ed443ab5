' Loads pending policies from the isvObtevioUtlemondasiWS view and sends each to the insurer
' through ObtevioPolicySender. It writes each returned policy number into
' istReservation.res_InsuranceNumber. The constructor reads and validates the mail settings from a
' center row. Each Send call resets the success and error lists before any row is handled, so the
' summary mail covers only that call. Every progress message goes through Log, which writes to the
' event log, Globals.WriteToLog and Nutra.
Imports System.Data.SqlClient
Imports InsuranceSending
Imports CaltaVik
Imports System.Collections.Specialized


''' <summary>
''' Posts each row of the Obtevio insurance view to the insurer with up to five tries, stores the
''' policy number on the reservation and mails a summary.
''' </summary>
Public Class ObtevioSender
    Inherits InsuranceSender
    Private Const SQL_SELECT_STORNOINSURANCE As String = "SELECT * FROM isvObtevioUtlemondasiWS"
    Private Const SQL_SELECT_STORNOINSURANCEDETAIL As String = "SELECT * FROM isvObtevioUtlemondasiUtasokWS " & _
                                                               "WHERE respass_res_TechId = @res_TechId "
    Private Const TABLENAME As String = "StornoInsurance" 'InsuranceSending táblaneve
    Private Const SENDINGRETRYCOUNT As Integer = 5 'Ennyiszer próbáljuk meg feladni, ha hiba van.
    Private Const SQL_UPDATE_RESERVATION As String = "UPDATE istReservation SET res_InsuranceNumber = '@InsuraceNumber' WHERE res_UniId = @res_UniId "
    ''' <summary>
    ''' Both values are passed with every entry Log writes.
    ''' </summary>
    Private eventtype_id As Integer = 0
    Private logfunctionname As String = ""
    Private agentlogger As AgentLogger
    Private stornoinsurance As DataTable 'Bejövő adatokat feltölt itt
    Private log_success As StringCollection 'Sikeres feladott kötvények számai hozzáadogatva ide
    Private log_error As StringCollection 'Sikertelen feladott kötvények számai hozzáadogatva ide

    Public Sub New(ByVal _centerRow As DataRow, ByVal _sqlConn As SqlClient.SqlConnection, ByVal _logger As AgentLogger, ByVal _eventtypeid As Integer, ByVal _logfunctionname As String)
        Initialize(_sqlConn, CaltaVik.Enums.Insurance.Company.OBTEVIO)
        Me.agentlogger = _logger
        Me.eventtype_id = _eventtypeid
        Me.logfunctionname = _logfunctionname

        'Adatok a központtól (bejövő adatok)
        Me.emailFrom = CStr(_centerRow("center_ObtevioFrom"))
        ' CStr throws on a DBNull column, so a null setting fails here before CheckEmptyData,
        ' which only catches empty strings.
        Me.emailTo = CStr(_centerRow("center_ObtevioTo")) 'Obtevio foglaló, ide kerülnek a feladott Obtevio kötvények
        Me.emailSubject = CStr(_centerRow("center_ObtevioSubject"))

        ' Validation runs in the constructor, so a sender with blank mail settings is never
        ' returned.
        Me.CheckEmptyData()
    End Sub

    Public Overrides Sub CheckEmptyData()
        Dim mess As String = ""
        ' Every blank field name is collected; with From and Subject blank the message is
        ' "center_ObtevioFrom center_ObtevioSubject ".
        If Me.emailFrom = "" Then mess &= "center_ObtevioFrom "
        If Me.emailTo = "" Then mess &= "center_ObtevioTo "
        If Me.emailSubject = "" Then mess &= "center_ObtevioSubject "
        If mess <> "" Then Throw New EmptyDataException(mess) 'Üres fields
    End Sub

    Public Sub Send()
        Me.log_success = New StringCollection
        Me.log_error = New StringCollection

        'Obtevio storno biztositások lekérdezése, amelyeket a eddig még nem küldtünk   
        Me.stornoinsurance = New DataTable(TABLENAME)
        Dim sda_stornoinsurance As New SqlDataAdapter(SQL_SELECT_STORNOINSURANCE, Me.sqlConn)
        ' Fill opens a closed connection itself and closes it again afterwards.
        sda_stornoinsurance.Fill(Me.stornoinsurance)

        If Me.stornoinsurance.Rows.Count > 0 Then
            Me.Log("Obtevio: " & Me.stornoinsurance.Rows.Count.ToString & " insurance rows are loaded.", EventLogEntryType.Information)
            'Storno biztosítások feladása Obtevio-ra
            Dim stornoinsurancerow As DataRow
            ' SendStornoInsurance catches its own errors, so a failing row does not stop the rows
            ' after it.
            For Each stornoinsurancerow In Me.stornoinsurance.Rows
                Me.SendStornoInsurance(stornoinsurancerow)
            Next
            'Log e-mail küldése
            Me.SendLogMail()

            Me.Log("Obtevio insurance sending ended.", EventLogEntryType.Information)
        Else
            ' No mail is sent when the view returns no rows.
            Me.Log("Obtevio: Nothing to deliver.", EventLogEntryType.Information)
        End If
    End Sub


    Private Sub SendStornoInsurance(ByVal stornoinsurancerow As DataRow)

        ' Each failure is logged as an Error, but the error list gets an entry only on the fifth
        ' try. Failing four times and then succeeding records only the success.
        Dim i As Integer = 1
        While i <= SENDINGRETRYCOUNT
            Try
                Dim InsuranceNumber As String = Me.TrySendInsurance(stornoinsurancerow)
                Me.log_success.Add("Foglalásszám: " + stornoinsurancerow("res_Number") + " - Obtevio kötvényszám: " + InsuranceNumber)

                ' i is moved past the limit before the UPDATE runs. A failing UPDATE is therefore
                ' logged, but the policy is neither resent nor added to the error list.
                i = SENDINGRETRYCOUNT + 1 'Nem kell az adott kötvényt többszöri próbálkozás a feladása, mert sikerült feladni
                CaltaVik.Globals.ExecuteNonQurey(Me.SQL_UPDATE_RESERVATION.Replace("@InsuraceNumber", InsuranceNumber.Replace("'", "''")).Replace("@res_UniId", CStr(stornoinsurancerow("res_UniId"))), Me.sqlConn, False)

            Catch exx As Exception
                If i = SENDINGRETRYCOUNT Then
                    ' Line breaks are removed so each error stays on one line of the mail.
                    Me.log_error.Add("Foglalásszám: " + stornoinsurancerow("res_Number") + " - Hiba: " + exx.Message.Replace(vbCr, "").Replace(vbLf, ""))
                End If

                i += 1
                Me.Log("Foglalásszám:" + stornoinsurancerow("res_Number") + "|" + exx.ToString, EventLogEntryType.Error)
            End Try
        End While

    End Sub


    Private Function TrySendInsurance(ByVal stornoinsurancerow As DataRow) As String
        ' A negative price base throws before the insurer is contacted, so all five tries end in
        ' the same rejection.
        If stornoinsurancerow("ins_PriceBase") < 0 Then Throw New Exception("Negatív árváltozás miatt nem lehetséges a feladás")


        Dim res_TechId As Integer = CInt(stornoinsurancerow("res_TechId"))
        Dim respass As New DataTable
        ' resadult is passed to SendPolicy empty.
        Dim resadult As New DataTable


        Dim sda_respass As New SqlDataAdapter(SQL_SELECT_STORNOINSURANCEDETAIL.Replace("@res_TechId", res_TechId.ToString), sqlConn)
        sda_respass.Fill(respass)


        Dim Obtevio As New ObtevioPolicySender(sqlConn)
        ' The service is tested before each try; an unreachable service throws and counts as a
        ' failed try.
        If Obtevio.TestWS() Then
            Dim result As ObtevioPolicyResponse = Obtevio.SendPolicy(1, stornoinsurancerow, respass, resadult)
            ' A returned number containing "HIBA" counts as a failure, and its text goes into the
            ' exception message.
            If result.Kotvenyszam.IndexOf("HIBA") > -1 Then
                Throw New Exception("Hiba a kötvényesítés során: " & result.Kotvenyszam)
            Else
                Return result.Kotvenyszam
            End If
        Else
            Throw New Exception("Az Obtevio rendszere jelenleg nem elérhető!")
        End If
    End Function

    'Logging tool to separate methods...
    Private Sub Log(ByVal mess As String, ByVal type As EventLogEntryType)
        ' The event log entry is always written first; the other two sinks each have their own
        ' Try, so one failing does not stop the next.
        agentlogger.log(mess, logfunctionname, type)
        Try
            Globals.WriteToLog(Me.eventtype_id, logfunctionname, mess, "", "", "", Nothing)
        Catch ex As Exception
            agentlogger.log(ex.ToString, logfunctionname, EventLogEntryType.Error)
        End Try
        Try
            agentlogger.Log2Nutra(eventtype_id, mess)
        Catch ex As Exception
            agentlogger.log(ex.ToString, logfunctionname, EventLogEntryType.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Mail errors are only logged, so Send still writes its closing message.
    ''' </summary>
    Private Sub SendLogMail()
        'Log e-mail
        Try
            Dim email As New CaltaVik.Email()
            email.EmailFrom = Me.emailFrom
            email.EmailTo = Me.emailTo
            email.EmailBCC = ""
            email.EmailSubject = Me.emailSubject
            email.EmailBody = Me.BuildLogBody()
            email.AttachmentPath = ""
            CaltaVik.EmailSender.Send(email, sqlConn)
            Me.Log("Log mail sent to " & email.EmailTo, EventLogEntryType.Information)
        Catch ex As Exception
            Me.Log("MailSender error: " + ex.ToString, EventLogEntryType.Error)
        End Try
    End Sub


    ''' <summary>
    ''' The body has a success header and its lines, a blank line, then a failure header and its
    ''' lines; both headers appear even when a list is empty.
    ''' </summary>
    Private Function BuildLogBody() As String
        Dim mBody As String = ""

        mBody &= "Feladás sikeres: " & vbCrLf

        Dim msg As String
        For Each msg In Me.log_success
            mBody &= msg & vbCrLf
        Next
        mBody &= vbCrLf

        mBody &= "Feladás sikertelen:" & vbCrLf

        Dim msg_e As String
        For Each msg_e In Me.log_error
            mBody &= msg_e & vbCrLf
        Next

        Return mBody
    End Function


End Class

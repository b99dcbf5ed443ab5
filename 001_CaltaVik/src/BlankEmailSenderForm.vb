' Dialog for sending one free-form email. Init opens a connection and builds a BlankEmail that
' loads the default sender and BCC addresses, then shows them in the From and BCC boxes. On Send,
' the text boxes and ExportPath (as the attachment) are copied into that BlankEmail, mapped onto
' an Email and handed to CaltaVik.EmailSender.Send over the same connection. The outcome is shown
' in a message box and returned as DialogResult Yes or No, and failures are also logged in up to
' four pieces. Set OfficeTechId, UserTechId and ActualUserToo before Init, and run Init before
' Send is clicked.
Imports System.Data.SqlClient

Public Class BlankEmailSenderForm
#Region "Class specific constant(s)"
    Private Const MSG_EMAIL_SENT As String = "Emailküldés sikeres!"
    Private Const MSG_SEND_FAILED As String = "Email küldés sikertelen! " + vbCrLf + " További információkat az eseménynaplóban talál."
#End Region

#Region "Class specific variables"

    Private _blankmail As BlankEmail = Nothing
    ''' <summary>
    ''' This is used only as the attachment path of the outgoing message.
    ''' </summary>
    Private _exportpath As String = ""

    Private _office_TechId As Integer = 0

    Private _user_TechId As Integer = 0

    Public Property ExportPath() As String
        Get
            Return _exportpath
        End Get
        Set(ByVal Value As String)
            _exportpath = Value
        End Set
    End Property

    Public Property OfficeTechId() As Integer
        Get
            Return _office_TechId
        End Get
        Set(ByVal Value As Integer)
            _office_TechId = Value
        End Set
    End Property

    Public Property UserTechId() As Integer
        Get
            Return _user_TechId
        End Get
        Set(ByVal Value As Integer)
            _user_TechId = Value
        End Set
    End Property
    Private _actualusertoo As Boolean = False
    Public Property ActualUserToo() As Boolean
        Get
            Return _actualusertoo
        End Get
        Set(ByVal Value As Boolean)
            _actualusertoo = Value
        End Set
    End Property

#End Region

#Region "User created functions"

    Private Sub btExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExit.Click
        Me.Close()
    End Sub

    Private Sub btSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSend.Click
        ' Whatever the user typed in the boxes wins over the defaults Init loaded, including From
        ' and BCC. _blankmail stays Nothing until Init has run.
        _blankmail.BlankEmailFrom = tbFrom.Text
        _blankmail.BlankEmailTo = tbTo.Text

        _blankmail.BlankEmailBCC = tbBcc.Text

        _blankmail.BlankEmailAttachmentPath = ExportPath

        _blankmail.BlankEmailSubject = tbSubject.Text

        _blankmail.BlankEmailText = tbText.Text
        Me.Send(_blankmail)
    End Sub

#End Region

#Region "Class Init function"

    ''' <summary>
    ''' Reads the three caller-set properties, so assign them first. Calling Init again creates a
    ''' new connection and a new BlankEmail.
    ''' </summary>
    Public Sub Init()
        connection = New SqlConnection(Globals.ConnectionString)

        _blankmail = New BlankEmail(Me.connection, OfficeTechId, UserTechId)
        ' Must come before _blankmail.Init(), which reads this flag while building the BCC list.
        _blankmail.ActualUserToo = ActualUserToo
        _blankmail.Init()

        tbFrom.Text = _blankmail.BlankEmailFrom
        tbBcc.Text = _blankmail.BlankEmailBCC

    End Sub

#End Region

#Region "Class specific data handling functions"

    ''' <summary>
    ''' Created in Init and shared by BlankEmail's queries and EmailSender.Send.
    ''' </summary>
    Private connection As SqlConnection = Nothing

    Private Sub Send(ByVal email As BlankEmail)
        Try
            Dim eml As New Email
            eml.EmailFrom = email.BlankEmailFrom
            eml.EmailTo = email.BlankEmailTo
            eml.EmailBCC = email.BlankEmailBCC
            eml.EmailSubject = email.BlankEmailSubject
            eml.EmailBody = email.BlankEmailText
            eml.AttachmentPath = email.BlankEmailAttachmentPath

            CaltaVik.EmailSender.Send(eml, connection)
            MessageBox.Show(MSG_EMAIL_SENT, "Információ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting DialogResult closes a form shown with ShowDialog and hands the outcome to
            ' the caller.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            ' Line breaks are removed before the text is cut into log pieces.
            Dim errString As String = ex.ToString.Replace(vbCrLf, "")
            Dim eventExceptionParam1 As String = ""
            Dim eventExceptionParam2 As String = ""
            Dim eventExceptionParam3 As String = ""
            Dim eventExceptionParam4 As String = ""
            ' Pieces start at offsets 0, 200, 400 and 600 and hold at most 199 characters each.
            ' Example: a 450-character text gives 199 characters, then characters 200 to 398, then
            ' the 50 from 400.
            If errString.Length >= 200 Then
                eventExceptionParam1 = errString.Substring(0, 199)
                If errString.Length >= 400 Then
                    eventExceptionParam2 = errString.Substring(200, 199)
                    If errString.Length >= 600 Then
                        eventExceptionParam3 = errString.Substring(400, 199)
                        If errString.Length >= 800 Then
                            eventExceptionParam4 = errString.Substring(600, 199)
                        Else
                            eventExceptionParam4 = errString.Substring(600)
                        End If
                    Else
                        eventExceptionParam3 = errString.Substring(400)
                    End If
                Else
                    eventExceptionParam2 = errString.Substring(200)
                End If
            Else
                ' Under 200 characters, the whole text goes into the first piece and the rest stay
                ' empty.
                eventExceptionParam1 = errString
            End If
            Globals.WriteToLog(BlankEmail.EVENTTYPE_ID_ERROR, BlankEmail.EVENT_FUNCTIONNAME, eventExceptionParam1, eventExceptionParam2, eventExceptionParam3, eventExceptionParam4, Nothing)
            MessageBox.Show(MSG_SEND_FAILED, "Információ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.No
        End Try
    End Sub

#End Region
End Class

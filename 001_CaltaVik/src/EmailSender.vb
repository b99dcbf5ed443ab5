' Builds a plain-text, normal-priority MailMessage from an Email object and sends it over SMTP.
' Recipient lists and attachment paths arrive as semicolon-separated strings, which are split into
' the message's collections. SMTP settings are read from the database on every send. A row in
' istCenterInsuranceSending with a non-empty host takes precedence; otherwise the first
' istBlankMail row is used.
Imports System
Imports System.Text
Imports System.Net
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Data.SqlClient

Public Class EmailSender
#Region "Constants"
    Private Const SEPARATOR As String = ";"
    ''' <summary>
    ''' The columns are read later by name: blankmail_SMTPServer, blankmail_SMTPPort,
    ''' blankmail_SMTPUser, blankmail_SMTPPassword and blankmail_SMTPUseSSL. Only the first row
    ''' matters.
    ''' </summary>
    Private Const SQL_SELECT_BLANKMAIL As String = "SELECT * FROM istBlankMail"
    ''' <summary>
    ''' Only the first returned row is consulted, so any further rows have no effect.
    ''' </summary>
    Private Const SQL_SELECT_OWN_SMTP As String = "SELECT center_SMTPHost, center_SMTPPort, center_SMTPUser, center_SMTPPassword, center_SMTPSSL FROM istCenterInsuranceSending"
#End Region

#Region "Constructor"
    Sub New()
    End Sub

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' The Using blocks dispose the message, which releases the attachment file handles, and the
    ''' client, even when sending throws. Addresses are parsed before any database query, so an
    ''' invalid address fails before the SMTP settings are loaded.
    ''' </summary>
    Public Shared Sub Send(ByVal _email As Email, ByVal _conn As SqlConnection)
        Try
            Using email As New MailMessage()
                email.From = New MailAddress(_email.EmailFrom)
                email.Subject = _email.EmailSubject
                email.Body = _email.EmailBody
                email.Priority = MailPriority.Normal
                email.IsBodyHtml = False

                ' EmailTo, EmailCC, EmailBCC and AttachmentPath must not be Nothing, because Split
                ' is called on them. An empty string adds nothing.
                AddMailAddressesToCollection(email.To, _email.EmailTo)
                AddMailAddressesToCollection(email.CC, _email.EmailCC)
                AddMailAddressesToCollection(email.Bcc, _email.EmailBCC)

                AddAttachmentsToCollection(email.Attachments, _email.AttachmentPath)

                Using SMTPClient As SmtpClient = CreateSMTPClient(_conn)

                    SMTPClient.Send(email)
                End Using
            End Using
        Catch ex As Exception
            ' Rethrows with the original stack trace, so callers see every failure unchanged.
            Throw
        End Try
    End Sub

#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Létrehozza az SmtpClient-et, alapértelmezett blankmail paraméterekkel,
    '''  ha nincs egy saját beállítása a biztosítónak
    ''' </summary>
    ''' <remarks>Ezt hívtam külön meg a sendMail-ből, mert másba lett volna kevésbé átlátható a kód.</remarks>
    Private Shared Function CreateSMTPClient(ByVal conn As SqlConnection) As SmtpClient
        '############## Adatok beállítása ##############################################
        Dim MailTable As New DataTable("istBlankMail")
        ' Both tables are loaded on each call, even when the center settings end up being used.
        ExecuteReader(SQL_SELECT_BLANKMAIL, conn, MailTable, False, Nothing, -1)

        Dim CenterMailTable As New DataTable("istCenterInsuranceSending")
        ExecuteReader(SQL_SELECT_OWN_SMTP, conn, CenterMailTable, False, Nothing, -1)

        Dim SMTPUser As String = ""
        Dim SMTPPassword As String = ""
        Dim SMTPHost As String
        Dim SMTPPort As Integer
        Dim SMTPUseSSL As Boolean

        ' Convert.ToString turns a DBNull host into "". A null host and an empty host therefore
        ' both fall back to istBlankMail.
        If CenterMailTable.Rows.Count > 0 AndAlso Convert.ToString(CenterMailTable.Rows(0)("center_SMTPHost")) <> "" Then
            SMTPHost = Convert.ToString(CenterMailTable.Rows(0)("center_SMTPHost"))
            ' Once a center host is set, the port and the SSL flag must also be non-null, because
            ' converting DBNull to Int32 or Boolean throws.
            SMTPPort = Convert.ToInt32(CenterMailTable.Rows(0)("center_SMTPPort"))
            SMTPUser = Convert.ToString(CenterMailTable.Rows(0)("center_SMTPUser"))
            SMTPPassword = Convert.ToString(CenterMailTable.Rows(0)("center_SMTPPassword"))
            SMTPUseSSL = Convert.ToBoolean(CenterMailTable.Rows(0)("center_SMTPSSL"))
        Else
            If MailTable.Rows.Count > 0 Then
                SMTPHost = Convert.ToString(MailTable.Rows(0)("blankmail_SMTPServer"))
                SMTPPort = Convert.ToInt32(MailTable.Rows(0)("blankmail_SMTPPort"))
                If Not IsDBNull(MailTable.Rows(0)("blankmail_SMTPUser")) Then
                    ' The blankmail credentials are stored as bytes and decoded as UTF-16. A
                    ' DBNull value leaves the empty string set above.
                    SMTPUser = Encoding.Unicode.GetString(CType(MailTable.Rows(0)("blankmail_SMTPUser"), Byte()))
                End If
                If Not IsDBNull(MailTable.Rows(0)("blankmail_SMTPPassword")) Then
                    SMTPPassword = Encoding.Unicode.GetString(CType(MailTable.Rows(0)("blankmail_SMTPPassword"), Byte()))
                End If
                SMTPUseSSL = Convert.ToBoolean(MailTable.Rows(0)("blankmail_SMTPUseSSL"))
            Else
                Return Nothing
            End If
        End If

        '############## SMTP kliens létrehozása #######################################
        Dim SMTPClient As New SmtpClient(SMTPHost, SMTPPort)
        ' Táfol bejelentkezés

        SMTPClient.UseDefaultCredentials = False
        ' Credentials are set in both branches, even when the user and password are empty strings.
        Dim newCredentials As New NetworkCredential(SMTPUser, SMTPPassword)
        SMTPClient.Credentials = newCredentials

        SMTPClient.EnableSsl = SMTPUseSSL
        Return SMTPClient
    End Function

    Private Shared Sub AddMailAddressesToCollection(ByRef collection As MailAddressCollection, ByVal addresses As String)
        ' StringSplitOptions.None keeps empty entries, so "a;;b;" yields "a", "", "b" and "". The
        ' empty entries are skipped below. Entries are not trimmed.
        For Each address As String In addresses.Split(New String() {SEPARATOR}, StringSplitOptions.None)
            If address <> "" Then
                collection.Add(address)
            End If
        Next
    End Sub

    Private Shared Sub AddAttachmentsToCollection(ByRef collection As AttachmentCollection, ByVal attachmentpaths As String)
        For Each attachmentpath As String In attachmentpaths.Split(New String() {SEPARATOR}, StringSplitOptions.None)
            If attachmentpath <> "" Then
                ' Attachment opens the file here. A missing path throws, and the exception
                ' propagates out of Send.
                collection.Add(New Attachment(attachmentpath))
            End If
        Next
    End Sub

#End Region
End Class

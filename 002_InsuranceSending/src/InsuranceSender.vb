''' <summary>
''' Sends an insurer a data file, which a subclass builds and records in fileName, either as an
''' email attachment or by FTP upload. Initialize must run first to store the connection and company
''' and create the DataSet and list. The overridable members do nothing in this base class, and
''' subclasses fill them in. SendMail and SendFtp call AfterSendMail only after a successful send.
''' Both delete the file in their Finally block whether or not sending worked.
''' InsuranceCompanyFtpConfig supplies SendFtp with the company's FTP settings read from the
''' database.
''' </summary>
Public Class SenderInvocationException
    Inherits Exception
    Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class

'ftp settings of an insurance company, loaded from the database
Public Class InsuranceCompanyFtpConfig
    Inherits CaltaVik.FtpConfig

    ''' <summary>
    ''' Loads the active settings row for the company's numeric id. The constructor throws unless
    ''' exactly one row comes back, so having no active row or two of them both fail.
    ''' </summary>
    Sub New(ByVal insco_id As CaltaVik.Enums.Insurance.Company, ByVal conn As SqlClient.SqlConnection)

        Dim dt As New DataTable("istInsuranceCompany")

        CaltaVik.Globals.ExecuteReader("SELECT " & _
                                 " insco_FtpHost, insco_FtpPort, insco_FtpUser, " & _
                                 "insco_FtpPassword, insco_FtpServerKey " & _
                                 " FROM istInsuranceCompany " & _
                                 "WHERE insco_SysActive = 1 " & _
                                 "AND insco_TechId = " & CInt(insco_id), conn, dt, False, Nothing, -1)

        If dt.Rows.Count = 1 Then

            FtpHost = Convert.ToString(dt.Rows(0)("insco_FtpHost"))
            FtpPort = Convert.ToInt32(dt.Rows(0)("insco_FtpPort"))
            ' User and password are stored as bytes and decoded as UTF-16 text. A NULL column
            ' leaves the inherited property unset.
            If Not IsDBNull(dt.Rows(0)("insco_FtpUser")) Then _
                FtpUser = System.Text.Encoding.Unicode.GetString(CType(dt.Rows(0)("insco_FtpUser"), Byte()))
            If Not IsDBNull(dt.Rows(0)("insco_FtpPassword")) Then _
                FtpPassword = System.Text.Encoding.Unicode.GetString(CType(dt.Rows(0)("insco_FtpPassword"), Byte()))
            FtpServerKey = Convert.ToString(dt.Rows(0)("insco_FtpServerKey"))


        Else
            Throw New Exception("Ftp config load error!")
        End If

    End Sub

End Class

Public Class InsuranceSender

    Protected sqlConn As SqlClient.SqlConnection
    Protected daily As Boolean = False
    Protected monthly As Boolean = False
    Protected emailFrom, emailTo, emailSubject As String
    Protected lastRun, sqlNow As Date
    Protected ds As DataSet
    Protected fileName As String = ""
    Protected numbersDelivered As ArrayList

    Public InsuranceCompany As CaltaVik.Enums.Insurance.Company

    Sub New()

    End Sub

    ''' <summary>
    ''' Replaces the DataSet and the delivered-numbers list, so calling it again drops anything
    ''' loaded earlier.
    ''' </summary>
    Public Sub Initialize(ByVal sqlConn As SqlClient.SqlConnection, ByVal company As CaltaVik.Enums.Insurance.Company)

        Me.sqlConn = sqlConn
        ds = New DataSet
        numbersDelivered = New ArrayList
        InsuranceCompany = company

    End Sub

    Public Overridable Function Load() As Integer
        Return Nothing
    End Function

    Public Overridable Sub CheckEmptyData()
    End Sub


    Public Overridable Function SendMail() As String
        ' fileName starts as an empty string, so this guard fails until a subclass stores the
        ' exported file path.
        If fileName.Length = 0 Then Throw New SenderInvocationException("Please, run ExportText() method first.")

        Try

            Dim email As New CaltaVik.Email
            'delete file whatever the result

            With email
                .EmailFrom = Me.emailFrom
                .EmailTo = Me.emailTo
                .EmailSubject = Me.emailSubject
                .EmailBody = ""
                .AttachmentPath = Me.fileName
            End With

            CaltaVik.EmailSender.Send(email, sqlConn)
            ' Reached only when Send returns without throwing. The Finally block still removes the
            ' attachment either way.
            AfterSendMail()

            Return emailTo

        Catch ex As Exception
            Throw
        Finally
            DeleteFile()
        End Try

    End Function

    Public Overridable Function ExportFile(ByVal dir As String) As String
        Return Nothing
    End Function

    Protected Overridable Sub AfterSendMail()
        Return
    End Sub

    Public Overridable Function GetInsuranceCompanyName() As String
        Return Nothing
    End Function

    Private Sub DeleteFile()
        If System.IO.File.Exists(fileName) Then System.IO.File.Delete(fileName)
    End Sub

    Public Function SendFtp() As String
        Try

            ' FTP settings are read fresh on each call. A load failure throws before any upload,
            ' and the file is still deleted.
            Dim config As New InsuranceCompanyFtpConfig(Me.InsuranceCompany, Me.sqlConn)
            Dim ftp As New CaltaVik.FTPClient()
            ftp.UploadFile(config, Me.fileName)

            AfterSendMail()

            ' Returns the destination host, just as SendMail returns the recipient.
            Return config.FtpHost

        Catch ex As Exception
            Throw
        Finally
            DeleteFile()
        End Try

    End Function


End Class

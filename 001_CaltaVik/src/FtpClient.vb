' Uploads one local file over SFTP with WinSCP, using host, port, credentials and expected server
' key from an FtpConfig.
Imports WinSCP

Public Class FTPClient
    Public Sub UploadFile(ByVal ftpconfig As FtpConfig, ByVal filepath As String)
        Dim sessionOptions As SessionOptions = New SessionOptions
        With sessionOptions
            .Protocol = Protocol.Sftp
            .HostName = ftpconfig.FtpHost
            .PortNumber = ftpconfig.FtpPort
            .UserName = ftpconfig.FtpUser
            .Password = ftpconfig.FtpPassword
            ' The connection is refused unless the server's host key matches this fingerprint.
            .SshHostKeyFingerprint = ftpconfig.FtpServerKey
        End With

        Using session As Session = New Session
            ' Connect
            session.Open(sessionOptions)

            ' Upload files
            Dim transferOptions As TransferOptions = New TransferOptions

            ' Binary mode sends the bytes unchanged, with no line-ending conversion.
            transferOptions.TransferMode = TransferMode.Binary

            Dim transferResult As  _
                    TransferOperationResult
            ' The file goes to the remote root directory, and False keeps the local copy after
            ' upload.
            transferResult = _
                session.PutFiles(filepath, "/", False, transferOptions)

            ' Throw on any error
            transferResult.Check()
        End Using
    End Sub
End Class

Public Class FtpConfig
    Property FtpHost() As String = ""
    ''' <summary>
    ''' Zero lets WinSCP pick the protocol's default port.
    ''' </summary>
    Property FtpPort() As Integer = 0
    Property FtpUser() As String = ""
    Property FtpPassword() As String = ""
    Property FtpServerKey() As String = ""
End Class

''' <summary>
''' Runs an outside program of the agent (SMSSender.exe, CalendarSender.exe) from the program's own
''' folder and waits for it. A timeout of 0 waits without limit.
''' </summary>
Public Class ProcessCall

    ''' <summary>
    ''' True when the program ended in time with exit code 0; a missing program, one that ends with
    ''' another code, or one that runs past its time (it is then stopped) gives False.
    ''' </summary>
    Public Shared Function CallProcess(ByVal exe As String, ByVal timeout As Integer) As Boolean
        Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)
        If Not System.IO.File.Exists(path) Then Return False

        Dim info As New ProcessStartInfo(path)
        info.WorkingDirectory = System.IO.Path.GetDirectoryName(path)
        info.UseShellExecute = False
        Using p As Process = Process.Start(info)
            If timeout > 0 Then
                If Not p.WaitForExit(timeout) Then
                    p.Kill()
                    Return False
                End If
            Else
                p.WaitForExit()
            End If
            Return p.ExitCode = 0
        End Using
    End Function

End Class

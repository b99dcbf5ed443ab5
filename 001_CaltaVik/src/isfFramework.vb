''' <summary>
''' Lists the .NET Framework versions installed on this machine (Globals.CheckNetVersion).
''' </summary>
Public Class isfFramework
    Inherits System.Windows.Forms.Form

    Friend WithEvents VersionsRTB As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' With FillList False the box stays empty. The list is gathered only once, here, so a form
    ''' that stays open keeps showing the versions found when it was built.
    ''' </summary>
    Public Sub New(ByVal FillList As Boolean)
        MyBase.New()
        VersionsRTB = New System.Windows.Forms.RichTextBox
        VersionsRTB.Dock = DockStyle.Fill
        VersionsRTB.ReadOnly = True
        Me.Controls.Add(VersionsRTB)
        Me.Text = ".NET Framework"
        Me.StartPosition = FormStartPosition.CenterScreen
        If FillList Then FillVersions()
    End Sub

    ''' <summary>
    ''' One line per version: the version folders beside the running runtime and the installed
    ''' versions that the registry records.
    ''' </summary>
    Private Sub FillVersions()
        Dim versions As New List(Of String)
        ' Starts from the folder of the running runtime. Its parent folder is searched for
        ' subfolders matching v*, and each match adds one entry.
        Dim runtimeDir As String = System.Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory()
        Dim frameworkDir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(runtimeDir).Parent
        If frameworkDir IsNot Nothing AndAlso frameworkDir.Exists Then
            For Each d As System.IO.DirectoryInfo In frameworkDir.GetDirectories("v*")
                versions.Add(d.Name)
            Next
        End If
        ' Only a SecurityException is absorbed, which leaves just the folder names. A missing NDP
        ' key returns Nothing and is skipped by the check below.
        Try
            Using ndp As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP")
                If ndp IsNot Nothing Then
                    For Each name As String In ndp.GetSubKeyNames()
                        If name.StartsWith("v") AndAlso Not versions.Contains(name) Then versions.Add(name)
                    Next
                End If
            End Using
        Catch ex As System.Security.SecurityException
        End Try
        ' Added without the duplicate check, so the running runtime always ends the list and the
        ' joined text is never empty.
        versions.Add("v" & System.Environment.Version.ToString())
        VersionsRTB.Text = String.Join(Environment.NewLine, versions.ToArray())
    End Sub

End Class

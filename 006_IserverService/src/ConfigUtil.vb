Imports System.Configuration

''' <summary>
''' Reads the appSettings of the service's own config file (IserverService.exe.config). The
''' component tells which assembly's file is meant, because under installutil the running
''' program is the installer, not the service.
''' </summary>
Public Class ConfigUtil

    Private Shared Function AssemblyPath(ByVal component As Object) As String
        Return component.GetType().Assembly.Location
    End Function

    Public Shared Function IsConfigurationFileExists(ByVal component As Object) As Boolean
        Return IO.File.Exists(AssemblyPath(component) & ".config")
    End Function

    ''' <summary>
    ''' A key missing from appSettings gives Nothing.
    ''' </summary>
    Public Shared Function GetConfigurationValue(ByVal key As String, ByVal component As Object) As String
        Dim setting As KeyValueConfigurationElement = ConfigurationManager.OpenExeConfiguration(AssemblyPath(component)).AppSettings.Settings(key)
        If setting Is Nothing Then Return Nothing
        Return setting.Value
    End Function

End Class

' Registers a Windows service that runs as LocalSystem, together with an event log and source, for
' the .NET installer framework. The constructor first sets hard-coded names, then replaces them
' with configuration values when a configuration file exists.
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.ServiceProcess
<RunInstaller(True)> Public Class ProjectInstaller
    Inherits Installer

#Region " 组件设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是组件设计器所必需的。
        InitializeComponent()
        ' This must run after InitializeComponent, which creates the installer fields that it
        ' overwrites; before that call those fields are still Nothing.
        InitServiceInstaller()
    End Sub

    'Installer 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents ServiceProcessInstaller1 As System.ServiceProcess.ServiceProcessInstaller
    Friend WithEvents ServiceInstaller1 As System.ServiceProcess.ServiceInstaller
    Friend WithEvents EventLogInstaller1 As System.Diagnostics.EventLogInstaller

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ServiceProcessInstaller1 = New System.ServiceProcess.ServiceProcessInstaller
        Me.ServiceInstaller1 = New System.ServiceProcess.ServiceInstaller
        Me.EventLogInstaller1 = New System.Diagnostics.EventLogInstaller
        '
        'ServiceProcessInstaller1
        '
        Me.ServiceProcessInstaller1.Account = System.ServiceProcess.ServiceAccount.LocalSystem
        Me.ServiceProcessInstaller1.Password = Nothing
        Me.ServiceProcessInstaller1.Username = Nothing
        '
        'ServiceInstaller1
        '
        Me.ServiceInstaller1.ServiceName = "IserverService"
        '
        'EventLogInstaller1
        '
        Me.EventLogInstaller1.Log = "IserverLog"
        Me.EventLogInstaller1.Source = "IserverSource"
        '
        'ProjectInstaller
        '
        Me.Installers.AddRange(New System.Configuration.Install.Installer() {Me.ServiceProcessInstaller1, Me.ServiceInstaller1, Me.EventLogInstaller1})

    End Sub

#End Region

    Private Sub InitServiceInstaller()
        ' Without a configuration file, the names set in InitializeComponent stay in effect.
        If ConfigUtil.IsConfigurationFileExists(Me) Then
            Me.ServiceInstaller1.ServiceName = ConfigUtil.GetConfigurationValue("serviceName", Me)
            Me.EventLogInstaller1.Log = ConfigUtil.GetConfigurationValue("log", Me)
            Me.EventLogInstaller1.Source = ConfigUtil.GetConfigurationValue("source", Me)
        End If
    End Sub
End Class

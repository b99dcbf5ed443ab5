Imports System.Data.SqlClient
Imports CaltaVik
Imports System.ServiceProcess

''' <summary>
''' The agent, run as the Windows service IserverService (mono-service plays the host under Mono).
''' The update timer keeps the agent in step with Nutra; the job timer runs the background jobs
''' that the centre's settings switch on.
''' </summary>
Public Class AgentService
    Inherits ServiceBase

    ''' <summary>
    ''' The iAgent config file (iAgentConfig's NUSQL format) beside the service's exe.
    ''' </summary>
    Public Const AGENT_CONFIG_FILE As String = "iAgent.cfg"
    Private Const FALLBACK_UPDATE_INTERVAL As Integer = 1800 * 1000
    Private Const JOB_INTERVAL As Integer = 60 * 1000
    
    Private logName As String = "IserverLog"
    Private logSource As String = "IserverSource"
    Private conn As SqlConnection
    Private centerRow As DataRow
    Private logger As AgentLogger
    Private agentLog As EventLog
    Private nutra As NutraController
    Private updater As AgentUpdater
    Private tickets As FlightTicketController
    Private WithEvents updateTimer As Timers.Timer
    Private WithEvents jobTimer As Timers.Timer

    Public Sub New()
        Me.ServiceName = "IserverService"
        ' The names the installer used, where the service's config file gives them.
        If ConfigUtil.IsConfigurationFileExists(Me) Then
            Me.ServiceName = ConfigUtil.GetConfigurationValue("serviceName", Me)
            logName = ConfigUtil.GetConfigurationValue("log", Me)
            logSource = ConfigUtil.GetConfigurationValue("source", Me)
        End If
    End Sub

    Public Shared Sub Main()
        ServiceBase.Run(New AgentService())
    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)
        Dim execPath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Dim config As New CaltaVik.iAgentConfig(New iAgentConfigDS())
        config.FromString(IO.File.ReadAllText(IO.Path.Combine(execPath, AGENT_CONFIG_FILE)))
        Globals.ConnectionString = ConnectionStringOf(config)
        conn = New SqlConnection(Globals.ConnectionString)

        Dim centerDS As New CenterDS()
        Globals.ExecuteReader("SELECT * FROM istCenter, istCenterSettings WHERE center_SysActive = 1", conn, centerDS.Tables("istCenter"), True)
        centerRow = centerDS.Tables("istCenter").Rows(0)

        agentLog = New EventLog(logName, ".", logSource)
        logger = New AgentLogger(config.DebugMode, conn, agentLog, Nothing)
        updateTimer = New Timers.Timer(FALLBACK_UPDATE_INTERVAL)
        nutra = New NutraController(CStr(centerRow("center_NUraIP")), centerDS, updateTimer, logger, execPath)
        logger.NutraControl = nutra
        updater = New AgentUpdater(New SqlConnection(Globals.ConnectionString), Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(), logger, execPath)
        jobTimer = New Timers.Timer(JOB_INTERVAL)
        jobTimer.AutoReset = False

        logger.log("IserverService started.", "OnStart")
        ' Nutra out of reach does not stop the start: the timers log in again on their next run.
        Try
            nutra.InitiateLogin()
        Catch ex As Exception
            logger.log(ex.ToString, "OnStart", EventLogEntryType.Warning)
        End Try
        nutra.DownloadTimer()
        jobTimer.Start()
    End Sub

    ''' <summary>
    ''' The database connection the config names. The password stays in the string once a connection is open,
    ''' because the jobs make new connections from an open connection's ConnectionString.
    ''' </summary>
    Public Shared Function ConnectionStringOf(ByVal config As CaltaVik.iAgentConfig) As String
        Dim csb As New SqlConnectionStringBuilder()
        csb.DataSource = config.SQLHostname
        csb.InitialCatalog = config.SQLDatabase
        csb.UserID = config.SQLLogin
        csb.Password = config.GetSQLpassword()
        csb.Encrypt = config.SQLEncryption
        csb.PersistSecurityInfo = True
        If config.SQLTimeOut > 0 Then csb.ConnectTimeout = config.SQLTimeOut
        If config.SQLPacketSize > 0 Then csb.PacketSize = config.SQLPacketSize
        Return csb.ConnectionString
    End Function

    Protected Overrides Sub OnStop()
        updateTimer.Stop()
        jobTimer.Stop()
        logger.log("IserverService stopped.", "OnStop")
    End Sub

    ''' <summary>
    ''' Nutra login and config sync, updates, trunk tables, availability, upload, self-upgrade.
    ''' </summary>
    Private Sub updateTimer_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs) Handles updateTimer.Elapsed
        Try
            nutra.DownloadTimer()
            nutra.SyncCenterConfig()
            nutra.GetUpdates()
            nutra.SyncAllTrunkTables()
            nutra.GetObjAvail()
            nutra.UploadAllAllowedTable()
            updater.CheckForUpdates()
        Catch ex As Exception
            logger.log(ex.ToString, "UpdateTimer", EventLogEntryType.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each job runs when the centre's row switches it on or names its address; one failing job
    ''' does not stop the others.
    ''' </summary>
    Private Sub jobTimer_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs) Handles jobTimer.Elapsed
        ' The jobs share a connection of their own, apart from the logger's and the update timer's.
        Dim jobConn As New SqlConnection(Globals.ConnectionString)
        RunJob("BookkeepingSending", Function() CaltaVik.Globals.IsLibraBookkeepingEnabledByTravelAgency(), Sub() Call New BookkeepingSender(jobConn).SendBookkeeping(logger))
        RunJob("ObtevioSender", Function() centerRow("center_ObtevioInsuranceSending").Equals(True), Sub() Call New ObtevioSender(centerRow, jobConn, logger, Globals.EVENTTYPE_UNIID_OBTEVIO, "ObtevioSender").Send())
        RunJob("WebCashReceiptImport", Function() centerRow("center_WebCashReceiptReceiveURL").ToString() <> "", Sub() Call New WebCashReceiptImporter(jobConn, logger).WebCashReceiptImport())
        RunJob("WebReservationImport", Function() Globals.IsWebReservationImportAllowed() AndAlso centerRow("center_WebReservationReceiveURL").ToString() <> "", Sub() Call New WebCashReceiptImporter(jobConn, logger).WebReservationImport())
        RunJob("WebCashReceiptExport", Function() centerRow("center_WebCashreceiptSendURL").ToString() <> "", Sub() Call New WebReservationCashSending(jobConn, logger).WebCashReceiptExport())
        ' The invoices go to the tax authority where the centre has its technical user; the log is thinned out with them.
        RunJob("NavXmlInvoiceSending", Function() Not IsDBNull(centerRow("center_NavXmlLogin")), Sub() Call New NavXmlSender.NavXmlControllers.NavXmlManageInvoiceController(jobConn, agentLog).ProcessManageInvoice())
        RunJob("NavXmlLogPurge", Function() Not IsDBNull(centerRow("center_NavXmlLogin")), Sub() Call New NavXmlSender.NavXmlLog.NavXmlLogPurger(jobConn).PurgeLog())
        ' Last: ImportTickets turns the timer back on as it ends; one controller counts each file's failures from run to run.
        RunJob("FlightTicketImport", Function() centerRow("center_FlightTicketImport").Equals(True), Sub()
                                                                                                    If tickets Is Nothing Then tickets = New FlightTicketController(centerRow, New SqlConnection(Globals.ConnectionString), jobTimer, logger)
                                                                                                    tickets.ImportTickets()
                                                                                                End Sub)
        jobTimer.Start()
    End Sub

    Private Sub RunJob(ByVal name As String, ByVal enabled As Func(Of Boolean), ByVal job As Action)
        Try
            If enabled() Then job()
        Catch ex As Exception
            logger.log(ex.ToString, name, EventLogEntryType.Error)
        End Try
    End Sub

End Class

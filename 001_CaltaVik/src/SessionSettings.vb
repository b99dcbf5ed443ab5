' Holds the active istSessionSettings row in one shared instance and exposes timeout, update
' interval and maximum session count as integers. GetInstance builds the instance on its first
' call with its own connection, a fresh SessionDS table and command initializer, then Init loads
' rows with sessionsettings_SysActive = 1. Unless exactly one such row exists, an in-memory
' default row is used with TimeOut 10000, UpdateTimeInterval 5000 and MaxSession 1. Each value is
' stored as UTF-16 bytes of its decimal text and parsed back by the getters.
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Session Settings
''' </summary>
Public Class SessionSettings
    Inherits AbstractModel


#Region "declarations"

    ''' <summary>
    ''' Set on the first GetInstance call and then returned to every later caller.
    ''' </summary>
    Private Shared instance As SessionSettings
    Private sessionSettingsRow As SessionDS.istSessionSettingsRow ' Speicher für Spalten in istSessionSettings.

#End Region

#Region "properties"

    Public Property Timeout() As Integer
        Get
            ' The bytes are decoded as UTF-16 text and converted with CInt, e.g. the 10 bytes of
            ' "10000" give 10000. Text that is not a number throws.
            Return CInt(Encoding.Unicode.GetString(sessionSettingsRow.sessionsettings_TimeOut))
        End Get
        Set(ByVal value As Integer)
            sessionSettingsRow.BeginEdit()
            ' Changes only the row in memory, and nothing in this class saves it.
            sessionSettingsRow.sessionsettings_TimeOut = Encoding.Unicode.GetBytes(value.ToString)
            sessionSettingsRow.EndEdit()
        End Set
    End Property

    Public Property UpdateTimeInterval() As Integer
        Get
            Return CInt(Encoding.Unicode.GetString(sessionSettingsRow.sessionsettings_UpdateTimeInterval))
        End Get
        Set(ByVal value As Integer)
            sessionSettingsRow.BeginEdit()
            sessionSettingsRow.sessionsettings_UpdateTimeInterval = Encoding.Unicode.GetBytes(value.ToString)
            sessionSettingsRow.EndEdit()
        End Set
    End Property

    Public Property MaxSession() As Integer
        Get
            Return CInt(Encoding.Unicode.GetString(sessionSettingsRow.sessionsettings_MaxSession))
        End Get
        Set(ByVal value As Integer)
            sessionSettingsRow.BeginEdit()
            sessionSettingsRow.sessionsettings_MaxSession = Encoding.Unicode.GetBytes(value.ToString)
            sessionSettingsRow.EndEdit()
        End Set
    End Property

#End Region

#Region "constructor"

    ''' <summary>
    ''' constructor
    ''' </summary>
    Private Sub New(ByVal Connection As SqlClient.SqlConnection)
        MyBase.New(Connection)
    End Sub

#End Region

#Region "methods"

    Public Shared Function GetInstance() As SessionSettings
        If instance Is Nothing Then
            ' Uses its own connection from Globals.ConnectionString, not a caller's connection.
            instance = New SessionSettings(New SqlConnection(Globals.ConnectionString))

            Dim ds As New SessionDS
            instance.Table = ds.istSessionSettings
            instance.DbCommandInitializer = New SqlCommandInitializer(instance.Table)

            instance.Init()
        End If

        Return instance
    End Function

    ''' <summary>
    ''' init
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        FilteredLoad("sessionsettings_SysActive = 1")

        ' Zero active rows and several active rows both fall through to the defaults.
        If Table.Rows.Count = 1 Then
            sessionSettingsRow = CType(Table.Rows(0), SessionDS.istSessionSettingsRow)
        Else
            sessionSettingsRow = CType(Table.DataSet, SessionDS).istSessionSettings.NewistSessionSettingsRow()

            sessionSettingsRow.BeginEdit()
            sessionSettingsRow.sessionsettings_SysActive = True
            sessionSettingsRow.sessionsettings_TimeOut = Encoding.Unicode.GetBytes("10000")
            sessionSettingsRow.sessionsettings_UpdateTimeInterval = Encoding.Unicode.GetBytes("5000")
            sessionSettingsRow.sessionsettings_MaxSession = Encoding.Unicode.GetBytes("1")
            sessionSettingsRow.EndEdit()

            Table.Rows.Add(sessionSettingsRow)
            ' AcceptChanges marks the default row unchanged, so a later adapter update would not
            ' insert it into the database.
            Table.AcceptChanges()
        End If
    End Sub

#End Region
End Class

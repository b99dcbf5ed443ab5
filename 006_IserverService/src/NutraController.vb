Imports System.Net
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports CaltaVik.hu.caltavik
Imports CaltaVik
Imports CaltaVik.Globals
Imports System.Timers


''' <summary>
''' Wraps one client of the remote Nutra service, `s`, and keeps the local SQL Server tables at
''' `Globals.ConnectionString` in step with it. Most remote calls follow the same pattern: call
''' once, and if the result is Nothing, run InitiateLogin and retry once. After a successful
''' exchange, NutraCommOccured stamps LastAccess. Downloads (GetUpdates, GetObjAvail, SyncTable)
''' write into local ist tables. Uploads (UploadTable) send fresh local rows back. Both are driven
''' by the tables held in syncDS.
''' </summary>
Public Class NutraController

    Private Const SQL_IS_UPDATE_INSERTED As String = "SELECT COUNT(*) FROM istUpdate WHERE update_UniId=@update_UniId"
    ''' <summary>
    ''' Only the first returned row is consulted by IsDenyUpdate.
    ''' </summary>
    Private Const SQL_SESSIONSETTINGS_SELECT As String = "SELECT * FROM istSessionSettings"

    Private Const FN_SESSIONSETTINGS_DENYUPDATE As String = "sessionsettings_DenyUpdate"

    Private Const MSG_UPDATE_DENIED As String = "Update download denied!"

    ''' <summary>
    ''' Event type passed to s.LogEvent when GetUpdates stops because updates are denied locally.
    ''' </summary>
    Private Const EVENTTYPE_UNIID_UPDATE_DENIED As Integer = 131

    Private Logger As AgentLogger
    Private s As hu.caltavik.nutra.NutraService

    ''' <summary>
    ''' A single container is handed to the service client in the constructor. Cookies received
    ''' during RegisterOnliner are therefore sent again with every later call made through `s`.
    ''' </summary>
    Private cookies As New System.Net.CookieContainer()
    ''' <summary>
    ''' Set by InitiateLogin to mirror whether the last login produced a dataset.
    ''' </summary>
    Private isConnected As Boolean = False
    ''' <summary>
    ''' Dataset sent to the server on every login.
    ''' </summary>
    Private CenterDS1 As CenterDS
    ''' <summary>
    ''' First row of istCenter, read for center_UpdateDir by GetUpdates and DeletePreviousUpdates.
    ''' </summary>
    Private CenterRow As DataRow
    ''' <summary>
    ''' Replaced by InitiateLogin and by the UpdateSyncDS refreshes. Its SyncTable rows drive
    ''' SyncAllTrunkTables and SyncCenterConfig, and its AllowedUploadTable rows drive the uploads.
    ''' </summary>
    Private syncDS As DataSet
    ''' <summary>
    ''' Local time of the last successful exchange with the service, written only through
    ''' NutraCommOccured.
    ''' </summary>
    Private LastAccess As DateTime
    ''' <summary>
    ''' Timer owned by the caller. DownloadTimer pauses it while asking the server and then sets its
    ''' Interval.
    ''' </summary>
    Private UpdateTimer As Timers.Timer
    ''' <summary>
    ''' Folder that receives agent update files, as opposed to program update files, which go to
    ''' center_UpdateDir.
    ''' </summary>
    Private ExecutingPath As String

    ''' <summary>
    ''' Exposes the configured client so callers can invoke service methods this class does not
    ''' wrap, sharing the same cookies, proxy and timeout.
    ''' </summary>
    Public ReadOnly Property ns() As hu.caltavik.nutra.NutraService
        Get
            Return s
        End Get
    End Property

    ''' <summary>
    ''' Current synchronisation dataset. It may be Nothing until a login succeeds.
    ''' </summary>
    Public ReadOnly Property SyncDS1() As DataSet
        Get
            Return syncDS
        End Get
    End Property

    ''' <summary>
    ''' Requires CenterDS to contain an istCenter table with at least one row, otherwise Rows(0)
    ''' throws here. The timer is only stored: neither started nor stopped.
    ''' </summary>
    Public Sub New(ByVal _url As String, ByVal _centerds As CenterDS, ByVal _updatetimer As Timers.Timer, ByVal _logger As AgentLogger, ByVal _exec_path As String)
        s = New hu.caltavik.nutra.NutraService
        s.Url = _url
        s.CookieContainer = cookies
        CenterDS1 = _centerds
        CenterRow = CenterDS1.Tables("istCenter").Rows(0)
        UpdateTimer = _updatetimer
        Logger = _logger
        ExecutingPath = _exec_path
    End Sub

    ''' <summary>
    ''' Applies to all subsequent calls made through `s`, including the login retries inside every
    ''' method here.
    ''' </summary>
    Public Sub SetProxy(ByVal wp As System.Net.WebProxy)
        s.Proxy = wp
    End Sub

    ''' <summary>
    ''' The value is passed straight to the client's Timeout property.
    ''' </summary>
    Public Sub SetTimeout(ByVal _to As Integer)
        s.Timeout = _to
    End Sub

    ''' <summary>
    ''' The adapter's Fill opens and closes a closed connection by itself, so GetUpdates can call
    ''' this before opening myconnection. The result is False when the column is absent, the table
    ''' is empty or the first row holds DBNull.
    ''' </summary>
    Private Function IsDenyUpdate(ByVal connection As SqlConnection) As Boolean

        Dim da As New SqlDataAdapter(SQL_SESSIONSETTINGS_SELECT, connection)
        Dim dt As New DataTable("nutSessionSettings")

        da.Fill(dt)

        If dt.Columns.Contains(FN_SESSIONSETTINGS_DENYUPDATE) AndAlso dt.Rows.Count > 0 AndAlso Not Convert.IsDBNull(dt.Rows(0)(FN_SESSIONSETTINGS_DENYUPDATE)) Then
            Return Convert.ToBoolean(dt.Rows(0)(FN_SESSIONSETTINGS_DENYUPDATE))
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The login is a RegisterOnliner call carrying CenterDS1. Any non-Nothing dataset counts as
    ''' success and becomes the new syncDS. On failure syncDS keeps whatever value it had before.
    ''' Expect100Continue is a process-wide ServicePointManager setting, so turning it off here
    ''' affects every later HTTP request in the process, not just this client.
    ''' </summary>
    Public Function InitiateLogin() As Boolean
        Dim isok As Boolean = False

        isConnected = False
        ServicePointManager.Expect100Continue = False
        Dim ds As DataSet = s.RegisterOnliner(CenterDS1)
        If Not IsNothing(ds) Then
            syncDS = ds
            Logger.log("Connection to Nutra established.", "InitiateLogin", EventLogEntryType.Information)
            isConnected = True
            isok = True
        Else
            Logger.log("Connection to Nutra failed.", "InitiateLogin", EventLogEntryType.Warning)
            isConnected = False
            isok = False
        End If
        Return isok
    End Function

    ''' <summary>
    ''' Asks the server how often the agent should run and applies the answer to UpdateTimer.
    ''' </summary>
    Public Function DownloadTimer() As Boolean
        Dim updateinseconds As Integer
        Dim bAllOk As Boolean = False

        Try
            ' The timer is disabled for the duration of the server calls. The Finally block
            ' re-enables it even if a call throws, so the timer keeps running after a failure.
            UpdateTimer.Enabled = False

            updateinseconds = s.UpdateTimer()

            ' A non-positive answer is treated as a lost session. The code logs in once and asks
            ' again, and it accepts the second answer only if it is positive.
            If updateinseconds <= 0 Then
                If InitiateLogin() Then
                    updateinseconds = s.UpdateTimer()

                    If updateinseconds > 0 Then
                        bAllOk = True
                    End If
                End If
            Else
                bAllOk = True
            End If
        Catch ex As Exception
            Logger.log(ex.ToString(), "DownloadTimer", EventLogEntryType.Warning)
        Finally
            UpdateTimer.Enabled = True
        End Try

        ' Any failure, exception or non-positive answer ends with an 1800-second interval, i.e. 30
        ' minutes.
        If bAllOk = False Then ' if agent was unable to configure itself, continue operating with a hardcoded value
            updateinseconds = 1800
            Logger.log("Cannot update timer, falling back to hardcoded value.", "DownloadTimer", EventLogEntryType.Warning)
        End If

        ' Interval is in milliseconds. For example, a server answer of 600 gives 600000 ms, logged
        ' below as 10 min, because `/` is floating-point division in VB.
        UpdateTimer.Interval = 1000 * updateinseconds

        ' Called on both the success and the fallback path, so LastAccess moves even when the
        ' server could not be reached.
        NutraCommOccured()
        Logger.log("Timer updated: " + (updateinseconds / 60).ToString() + " min.", "DownloadTimer", EventLogEntryType.Information)

        Return bAllOk
    End Function

    ''' <summary>
    ''' Downloads the list of updates, fetches and verifies their files, and mirrors the rows into
    ''' the local istUpdate table. A local deny flag stops everything before the server is
    ''' contacted. Returns True only after SyncTableEnd has reported success. A failed file download
    ''' returns False from inside the loop without calling SyncTableEnd.
    ''' </summary>
    Public Function GetUpdates() As Boolean
        Dim query As String
        Dim p As String = "AgentGetUpdates"
        Dim myconnection As New SqlConnection(Globals.ConnectionString)
        Dim myummary As Integer = 0
        Dim removed As Integer = 0
        Dim sha1 As New SHA1CryptoServiceProvider
        Logger.log("Downloading new updates...", "GetUpdates", EventLogEntryType.Information, True)

        ' The deny check is logged to the server through LogEvent, and no download is attempted.
        If IsDenyUpdate(myconnection) Then
            Logger.log(MSG_UPDATE_DENIED, "GetUpdates", EventLogEntryType.Information)
            s.LogEvent(EVENTTYPE_UNIID_UPDATE_DENIED, "sessionsettings_DenyUpdate=true")
            Return False
        End If

        Dim temppath As String = Environment.GetEnvironmentVariable("temp")
        If String.IsNullOrEmpty(temppath) Then
            temppath = Environment.CurrentDirectory
        End If

        ' A missing update directory does not stop processing. File downloads are skipped, but
        ' istUpdate rows are still inserted or deleted.
        Dim update_dir As String = CenterRow("center_UpdateDir")

        If Not Directory.Exists(update_dir) Then
            Logger.log("Update directory not exists. File downloading disabled.", "GetUpdates", EventLogEntryType.Warning)
        End If

        ' Same pattern as elsewhere: one retry after a fresh login. A second Nothing ends the
        ' method without touching the database.
        Dim ds = s.GetUpdatesStart()

        If IsNothing(ds) Then
            If Not InitiateLogin() Then
                Return False
            End If
            ds = s.GetUpdatesStart()
            If IsNothing(ds) Then
                Logger.log("Error downloading updates", "GetUpdates", EventLogEntryType.Warning)
                Return False
            End If
        End If

        NutraCommOccured()
        ' The connection is opened only once server data is in hand. The Finally block below
        ' closes it on every exit from the Try block.
        If myconnection.State = ConnectionState.Closed Then
            myconnection.Open()
        End If

        ' One command object is reused for every statement. Each insert or delete gets its own
        ' transaction, committed at once, so rows handled before a later failure stay committed.
        Dim mycommand As SqlCommand = myconnection.CreateCommand
        mycommand.Connection = myconnection

        Try
            If ds.Tables("nutUpdate").Rows.Count > 0 Then
                Logger.log(ds.Tables("nutUpdate").Rows.Count.ToString() + " updates downloaded", "GetUpdates", EventLogEntryType.Information)

                For Each dr As DataRow In ds.Tables("nutUpdate").Rows
                    ' Active rows have up to two files. The agent file goes to ExecutingPath and
                    ' the program file goes to update_dir. Each is fetched only when its version
                    ' field is non-empty. `And` evaluates both operands, so the version length is
                    ' read even when the directory is missing.
                    If CType(dr.Item("update_SysActive"), Boolean) Then
                        If Directory.Exists(update_dir) And dr.Item("update_AgentVersion").length > 0 Then
                            If Not DownloadUpdateFile(dr.Item("update_AgentURL"), dr.Item("update_AgentHash"), ExecutingPath, dr.Item("update_Desc")) Then
                                Return False
                            End If
                        End If

                        If Directory.Exists(update_dir) And dr.Item("update_ProgramVersion").length > 0 Then
                            If Not DownloadUpdateFile(dr.Item("update_ProgramURL"), dr.Item("update_ProgramHash"), update_dir, dr.Item("update_Desc")) Then
                                Return False
                            End If

                            ' After a successful program download, every other .rar file in the
                            ' update folder is removed, leaving only the file just fetched.
                            DeletePreviousUpdates(dr.Item("update_ProgramURL"))
                        End If


                        ' Rows whose update_UniId already exists locally are only logged. Either
                        ' way the row counts toward myummary.
                        If IsUpdateInserted(dr.Item("update_UniId"), mycommand) Then
                            Logger.log("(" + dr.Item("update_Desc") + ") Update already inserted", "GetUpdates", EventLogEntryType.Information)
                        Else
                            ' Builds the column list from the downloaded table, skipping
                            ' update_Date. IDENTITY_INSERT lets the server's id values be written
                            ' into the identity column. For example, with columns update_UniId,
                            ' update_Date and update_Desc, the list becomes
                            ' "(update_UniId,update_Desc".
                            query = "SET IDENTITY_INSERT istUpdate ON INSERT INTO istUpdate ("
                            For Each dc As DataColumn In ds.Tables("nutUpdate").Columns
                                If dc.ColumnName <> "update_Date" Then query &= dc.ColumnName & ","
                            Next
                            ' Cuts the trailing comma left by the column loop. The same cut after
                            ' the value loop removes the separator that follows the last
                            ' DCtoSQLcol fragment.
                            query = query.Substring(0, query.Length - 1) & ") VALUES ("
                            For Each dc As DataColumn In ds.Tables("nutUpdate").Columns
                                If dc.ColumnName <> "update_Date" Then query &= DCtoSQLcol(dr, dc)
                            Next
                            query = query.Substring(0, query.Length - 1) & ") SET IDENTITY_INSERT istUpdate OFF"
                            mycommand.CommandText = query

                            ' The transaction must be set before executing, because
                            ' IsUpdateInserted replaced the command's Transaction with its own,
                            ' already committed one.
                            mycommand.Transaction = myconnection.BeginTransaction(p)
                            mycommand.ExecuteNonQuery()
                            mycommand.Transaction.Commit()

                            Logger.log("(" + dr.Item("update_Desc") + ") Update inserted", "GetUpdates", EventLogEntryType.Information)
                        End If
                        myummary += 1
                    Else
                        If dr.Item("update_ProgramVersion").length > 0 Then
                            Dim filename As String = IO.Path.Combine(update_dir, dr.Item("update_ProgramURL").ToString)
                            If IsInsideFolder(update_dir, filename) Then
                                File.Delete(filename)
                            Else
                                Logger.log("(" + dr.Item("update_Desc") + ") Update file name rejected: " + dr.Item("update_ProgramURL").ToString, "GetUpdates", EventLogEntryType.Warning)
                            End If
                        End If

                        ' The database row is removed even when the file name was rejected or
                        ' update_ProgramVersion is empty.
                        query = "DELETE FROM istUpdate WHERE update_UniId = " & dr.Item("update_UniId").ToString
                        mycommand.CommandText = query

                        mycommand.Transaction = myconnection.BeginTransaction(p)
                        mycommand.ExecuteNonQuery()
                        mycommand.Transaction.Commit()

                        removed += 1

                        Logger.log("(" + dr.Item("update_Desc") + ") Update removed", "GetUpdates", EventLogEntryType.Information)
                    End If
                Next

                If myummary > 0 Then Logger.log("(Updates) " + myummary.ToString + " updates on fire", "GetUpdates", EventLogEntryType.Information)
                If removed > 0 Then Logger.log("(Updates) " + removed.ToString + " updates removed", "GetUpdates", EventLogEntryType.Information)
            Else
                Logger.log("No new updates available.", "GetUpdates", EventLogEntryType.Information, True)
            End If

            ' Reports the count of active rows (inserted or already present) as the synchronised
            ' record count for nutUpdate.
            s.SyncTableEnd("nutUpdate", True, myummary, "Ok")
            Logger.log("Update download done.", "GetUpdates", EventLogEntryType.Information)
            Return True
        Catch ex As Exception
            s.SyncTableEnd("nutUpdate", False, myummary, "Error: " + ex.ToString)
            If mycommand.Transaction IsNot Nothing Then mycommand.Transaction.Rollback()
            Logger.log(query, "GetUpdates", EventLogEntryType.Warning)
            Logger.log(ex.ToString(), "GetUpdates", EventLogEntryType.Warning)
            Return False
        Finally
            If Not myconnection.State = ConnectionState.Closed Then
                myconnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Substitutes the id into the COUNT query and runs it inside a transaction of its own,
    ''' committed immediately. The command's Transaction is left pointing at that committed
    ''' transaction, so callers must assign a new one before their next statement. The scalar is
    ''' narrowed to Int16 before comparing with zero.
    ''' </summary>
    Private Function IsUpdateInserted(ByVal update_UniId As Integer, ByVal sqlc As SqlCommand) As Boolean
        Dim counted As Int16

        Dim sql As String = SQL_IS_UPDATE_INSERTED
        sql = sql.Replace("@update_UniId", update_UniId)
        sqlc.CommandText = sql
        sqlc.Transaction = sqlc.Connection.BeginTransaction("IsUpdateInserted")

        counted = sqlc.ExecuteScalar()
        sqlc.Transaction.Commit()

        Return counted > 0
    End Function

    ''' <summary>
    ''' Deletes every *.rar file directly in center_UpdateDir whose name differs from currentFile.
    ''' The test is an exact, case-sensitive comparison on the bare file name, and subfolders are
    ''' not searched.
    ''' </summary>
    Private Sub DeletePreviousUpdates(ByVal currentFile As String)
        Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(CenterRow("center_UpdateDir"))
        Dim fileList As IO.FileInfo() = di.GetFiles("*.rar")

        For Each fi As IO.FileInfo In fileList
            If fi.Name <> currentFile Then fi.Delete()
        Next
    End Sub

#Region "Download Data"

    ''' <summary>
    ''' Pulls objAvail rows changed since the server's avail_ts marker and merges each one locally
    ''' through the objAvailSP_Sync procedure. Values are passed positionally in the downloaded
    ''' column order, with avail_UniId and avail_ts left out. Rows merged before an error are not
    ''' undone here. The failure is reported to the server with the count merged so far.
    ''' </summary>
    Public Function GetObjAvail() As Boolean
        Dim objAvailDS As DataSet
        Dim query As String = ""
        Dim records As Integer = 0

        Try
            Logger.log("Downloading avails...", "GetObjAvail", EventLogEntryType.Information, True)
            objAvailDS = s.SyncTableStart("objAvail", "avail_ts")

            If IsNothing(objAvailDS) Then
                If Not InitiateLogin() Then Return False
                objAvailDS = s.SyncTableStart("objAvail", "avail_ts")
                If IsNothing(objAvailDS) Then
                    Logger.log("Error: GetObjAvail", "GetObjAvail", EventLogEntryType.Information)
                    Return False
                End If
            End If

            NutraCommOccured()
            Logger.log(objAvailDS.Tables("objAvail").Rows.Count.ToString() & " record(s) downloaded", "GetObjAvail", EventLogEntryType.Information, True)


            For Each dr As DataRow In objAvailDS.Tables("objAvail").Rows
                query = "EXEC objAvailSP_Sync "
                For Each dc As DataColumn In objAvailDS.Tables("objAvail").Columns
                    If (dc.ColumnName <> "avail_UniId" And dc.ColumnName <> "avail_ts") Then
                        Dim value As String = DCtoSQLcol(dr, dc)

                        ' The foreign table name arrives with the server's prefix. Substring(4)
                        ' drops the leading quote plus three prefix characters, and "'ist" is put
                        ' back. For example, "'nutProduct'," becomes "'istProduct',", pointing the
                        ' procedure at the local table.
                        If dc.ColumnName = "avail_ForeignTable" Then
                            query &= "'ist" & value.Substring(4)
                        Else
                            query &= value
                        End If
                    End If
                Next
                ' Removes the separator after the last argument so the EXEC statement ends
                ' cleanly.
                query = query.Substring(0, query.Length - 1)
                Logger.log(query, "GetObjAvail", EventLogEntryType.Information, True)
                ExecuteNonQurey(query, Nothing, True)
                records += 1
            Next

            s.SyncTableEnd("objAvail", True, records, "Ok")

            Logger.log("Table merge done. (" & records.ToString & " record(s) merged)", "GetObjAvail", EventLogEntryType.Information)
            Return True
        Catch ex As Exception
            ' Logs the last statement only when the loop had begun building one.
            If query.Length > 0 Then Logger.log(query, "GetObjAvail", EventLogEntryType.Warning)

            ' A failure while reporting the error to the server is swallowed, so the original
            ' exception is still logged and the method still returns False.
            Try
                s.SyncTableEnd("objAvail", False, records, "Error: " + ex.ToString)
            Catch exu As Exception
            End Try

            Logger.log(ex.ToString, "GetObjAvail", EventLogEntryType.Warning)
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Marks the time of the last successful exchange with the server. Every download path calls it
    ''' after its first successful reply.
    ''' </summary>
    Public Sub NutraCommOccured()

        LastAccess = DateTime.Now
    End Sub

    Private Function IsInsideFolder(ByVal folder As String, ByVal filePath As String) As Boolean
        Dim baseFull As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(folder), ".", folder))
        If Not baseFull.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) AndAlso Not baseFull.EndsWith(IO.Path.AltDirectorySeparatorChar.ToString()) Then
            baseFull &= IO.Path.DirectorySeparatorChar
        End If
        Dim fileFull As String = IO.Path.GetFullPath(filePath)
        Return fileFull.Length > baseFull.Length AndAlso fileFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Fetches one update file by name, checks its SHA-1 against the expected hash and writes it to
    ''' the destination folder. The file is written only after the hashes match, so a mismatched
    ''' download never touches disk. FileMode.Create overwrites an existing file of the same name.
    ''' Log2Nutra is called with one code for a mismatch and a different code for a match.
    ''' </summary>
    Private Function DownloadUpdateFile(ByVal filename As String, ByVal f_hash As Byte(), ByVal destination_folder As String, ByVal desc As String) As Boolean
        Dim sha1 As New SHA1CryptoServiceProvider
        ' The folder is made to end in a separator because the destination path is built by plain
        ' concatenation, not Path.Combine.
        If Not destination_folder.EndsWith("\") And Not destination_folder.EndsWith("/") Then
            destination_folder &= "\"
        End If
        Dim destfile As String = destination_folder & filename

        ' Checked before any network call, so a rejected name costs no download.
        If Not IsInsideFolder(destination_folder, destfile) Then
            Logger.log("(" & desc & ") Update file name rejected: " & filename, "GetUpdates", EventLogEntryType.Warning)
            Return False
        End If

        Logger.log("(" & desc & ") Downloading update file: " & destfile, "GetUpdates", EventLogEntryType.Information)

        Dim bytes() As Byte = s.GetUpdateFile(filename)

        If IsNothing(bytes) Then
            Logger.log("(" & desc & ") Error downloading update file: " & destfile, "GetUpdates", EventLogEntryType.Warning)
            Return False
        End If

        Dim f_crc As Byte() = sha1.ComputeHash(bytes)

        ' Both hashes go through Hash2Str and the resulting strings are compared, not the byte
        ' arrays themselves.
        Dim s_crc As String = Hash2Str(f_crc)
        Dim s_crcu As String = Hash2Str(f_hash)

        If s_crc <> s_crcu Then
            Logger.log("(" & desc & ") " & destfile & ": CRC error", "GetUpdates", EventLogEntryType.Warning)
            Logger.Log2Nutra(44, filename)
            Return False
        Else
            Logger.Log2Nutra(45, filename)
            Logger.log("(" & desc & ") " & destfile & ": CRC OK", "GetUpdates", EventLogEntryType.Information)
            Using w As IO.FileStream = New IO.FileStream(destfile, IO.FileMode.Create)
                w.Write(bytes, 0, bytes.Length)
            End Using
            Return True
        End If
    End Function

#Region "Trunk datasync"




    ''' <summary>
    ''' Refreshes syncDS and runs SyncTable for each row of its SyncTable table. An empty or Nothing
    ''' tablename syncs every row. Otherwise only the row whose synctable_Name matches, ignoring
    ''' case, is synced. The run stops at the first table that fails. Earlier tables have already
    ''' committed their own transactions.
    ''' </summary>
    Public Function SyncAllTrunkTables(Optional ByVal tablename As String = "") As Boolean
        Logger.log("Starting trunk data synchronization ...", "SyncAllTrunkTables", EventLogEntryType.Information, True)
        ' Without a usable syncDS, a login both authenticates and supplies the dataset. Otherwise
        ' UpdateSyncDS refreshes it. When that refresh returns Nothing, a successful login
        ' replaces syncDS instead.
        If IsNothing(syncDS) OrElse syncDS.Tables.Count < 1 Then
            If Not InitiateLogin() Then Return False
        Else
            Dim uds As DataSet = s.UpdateSyncDS()
            If IsNothing(uds) Then
                If Not InitiateLogin() Then
                    Logger.log("Update of SyncDS failed. Table sync abort.", "SyncAllTrunkTables", EventLogEntryType.Error)
                    Return False
                End If
            End If
            If Not IsNothing(uds) Then
                syncDS = uds
                Logger.log("SyncDS updated.", "SyncAllTrunkTables", EventLogEntryType.Information, True)
            End If
        End If

        For Each sdr As DataRow In syncDS.Tables("SyncTable").Rows
            If IsNothing(tablename) OrElse tablename.Length = 0 OrElse _
            tablename.ToUpper.Equals(sdr.Item("synctable_Name").toupper()) Then
                Logger.log("Syncing: " & sdr.Item("synctable_Name").ToString, "SyncAllTrunkTables", EventLogEntryType.Information, True)
                If Not SyncTable(sdr.Item("synctable_Name").ToString, sdr.Item("synctable_Prefix").ToString, CByte(sdr.Item("synctable_Delete"))) Then
                    Logger.log("Error at tablesync: " & sdr.Item("synctable_Name").ToString, "SyncAllTrunkTables", EventLogEntryType.Warning)
                    Return False
                End If
            End If
        Next

        Logger.log("Trunk data sync done.", "SyncAllTrunkTables", EventLogEntryType.Information)
        Return True
    End Function

    ''' <summary>
    ''' Downloads rows changed since the server's `_ts` marker for one table and applies them to the
    ''' local copy inside a single transaction. Names come from the arguments: tablename "Product"
    ''' with prefix "prod" gives nutProduct, istProduct, prod_ts, prod_UniId and prod_SysActive.
    ''' deleteType 0 keeps inactive rows and updates them. deleteType 1 deletes inactive rows and
    ''' leaves the SysActive column out of inserts and updates. Any exception rolls back every
    ''' change made for this table.
    ''' </summary>
    Public Function SyncTable(ByVal tablename As String, ByVal prefix As String, ByVal deleteType As Byte) As Boolean
        Dim myconnection As New SqlConnection(Globals.ConnectionString)
        Dim insertedcount As Integer = 0
        Dim deletecount As Integer = 0
        Dim cleanupcount As Integer = 0
        Dim newDS As DataSet
        Dim query As String = ""
        Dim command As SqlCommand
        Dim transaction As SqlTransaction
        Dim updatedcount As Integer = 0
        Dim t_nut, t_ist As String
        Dim ts, UniId, SysActive As String

        t_nut = "nut" + tablename
        t_ist = "ist" + tablename
        ts = prefix + "_ts"
        UniId = prefix + "_UniId"
        SysActive = prefix + "_SysActive"

        newDS = s.SyncTableStart(t_nut, ts)

        If IsNothing(newDS) Then
            If Not InitiateLogin() Then Return False
            newDS = s.SyncTableStart(t_nut, ts)
            If IsNothing(newDS) Then
                Logger.log("Error at tablesync: " + tablename, "", EventLogEntryType.Information)
                Return False
            End If
        End If

        NutraCommOccured()
        myconnection.Open()

        command = myconnection.CreateCommand
        ' The transaction spans the row loop and the nutCenterConnect cleanup, so both commit
        ' together at the end.
        transaction = myconnection.BeginTransaction("AgentSyncTable")
        command.Connection = myconnection
        command.Transaction = transaction

        Try
            If newDS.Tables(t_nut).Rows.Count > 0 Then
                Logger.log("(" & tablename & ") " & newDS.Tables(t_nut).Rows.Count.ToString & " record(s) downloaded", "SyncTable", EventLogEntryType.Information)

                For Each dr As DataRow In newDS.Tables(t_nut).Rows
                    Dim foundUniId As Integer = 0

                    ' The local lookup runs for active rows, and for inactive rows when deleteType
                    ' is 0. `Not` binds tighter than `And`, which binds tighter than `Or`. When no
                    ' row exists, ExecuteScalar returns Nothing, which becomes 0 in foundUniId, so
                    ' 0 means "not present locally".
                    If dr.Item(SysActive) Or Not dr.Item(SysActive) And deleteType = 0 Then
                        query = "SELECT " + UniId + " FROM " + t_ist + " WHERE " + UniId + "=" + dr.Item(UniId).ToString
                        Logger.log(query, "SyncTable", EventLogEntryType.Information, True)

                        command.CommandText = query
                        foundUniId = command.ExecuteScalar()
                    End If

                    ' Decision per row: active and absent leads to INSERT; active and present, or
                    ' inactive with deleteType 0, leads to UPDATE; inactive with deleteType 1
                    ' leads to DELETE. An inactive row that does not exist locally under
                    ' deleteType 0 produces an UPDATE matching nothing, which adds 0 to
                    ' updatedcount.
                    If dr.Item(SysActive) And foundUniId <> dr.Item(UniId) Then
                        query = "SET IDENTITY_INSERT " & t_ist & " ON INSERT INTO " & t_ist & " ("
                        For Each dc As DataColumn In newDS.Tables(t_nut).Columns
                            ' The `_ts` column is never written locally. SysActive is written only
                            ' when deleteType is 0.
                            If dc.ColumnName <> ts And (dc.ColumnName <> SysActive Or deleteType = 0) Then query &= dc.ColumnName & ","
                        Next
                        query = query.Substring(0, query.Length - 1) & ") VALUES ("
                        For Each dc As DataColumn In newDS.Tables(t_nut).Columns
                            If dc.ColumnName <> ts And (dc.ColumnName <> SysActive Or deleteType = 0) Then query &= DCtoSQLcol(dr, dc)
                        Next
                        query = query.Substring(0, query.Length - 1) & ") SET IDENTITY_INSERT " & t_ist & " OFF"

                        Logger.log(query, "SyncTable", EventLogEntryType.Information, True)
                        command.CommandText = query
                        insertedcount += command.ExecuteNonQuery
                    ElseIf ((dr.Item(SysActive) And foundUniId = dr.Item(UniId)) Or (Not dr.Item(SysActive) And deleteType = 0)) Then
                        query = "UPDATE " + t_ist + " SET "
                        For Each dc As DataColumn In newDS.Tables(t_nut).Columns
                            ' Same column rules as the insert, and the key is also excluded
                            ' because it is used in the WHERE clause.
                            If dc.ColumnName <> UniId And dc.ColumnName <> ts And (dc.ColumnName <> SysActive Or deleteType = 0) Then
                                query += dc.ColumnName & "=" & DCtoSQLcol(dr, dc)
                            End If
                        Next
                        query = query.Substring(0, query.Length - 1) & " WHERE " & UniId & "=" & dr.Item(UniId).ToString
                        Logger.log(query, "SyncTable", EventLogEntryType.Information, True)
                        command.CommandText = query
                        updatedcount += command.ExecuteNonQuery
                    ElseIf Not dr.Item(SysActive) And deleteType = 1 Then
                        query = "DELETE FROM " + t_ist + " WHERE " + UniId + "=" + dr.Item(UniId).ToString
                        Logger.log(query, "SyncTable", EventLogEntryType.Information, True)
                        command.CommandText = query
                        deletecount += command.ExecuteNonQuery
                    End If
                Next

            End If

            ' The same dataset must contain nutCenterConnect, otherwise this throws and the whole
            ' table rolls back. Each inactive connection row deactivates or deletes the local row
            ' named by centerconn_table_UniId, following deleteType.
            For Each dr As DataRow In newDS.Tables("nutCenterConnect").Rows
                If Not dr("centerconn_SysActive") Then
                    If deleteType = 0 Then
                        query = "UPDATE " + t_ist + " SET " + SysActive + "=0 WHERE " + UniId + "=" + dr.Item("centerconn_table_UniId").ToString
                    Else
                        query = "DELETE FROM " + t_ist + " WHERE " + UniId + "=" + dr.Item("centerconn_table_UniId").ToString
                    End If
                    command.CommandText = query
                    cleanupcount += command.ExecuteNonQuery
                End If
            Next

            transaction.Commit()

            If insertedcount > 0 Then
                Logger.log("(" + tablename + ") " & insertedcount.ToString + " record(s) inserted", "SyncTable", EventLogEntryType.Information)
            End If
            If updatedcount > 0 Then
                Logger.log("(" + tablename + ") " & updatedcount.ToString + " record(s) updated", "SyncTable", EventLogEntryType.Information)
            End If
            If deletecount > 0 Then
                Logger.log("(" + tablename + ") " & deletecount.ToString + " record(s) deleted", "SyncTable", EventLogEntryType.Information)
            End If

            If cleanupcount > 0 Then
                Logger.log("(" + tablename + ") " & cleanupcount.ToString + " record(s) cleaned", "SyncTable", EventLogEntryType.Information)
            End If

            ' Cleanup rows are logged locally but are not included in the count reported to the
            ' server.
            s.SyncTableEnd(t_nut, True, insertedcount + updatedcount + deletecount, "Ok")

            Return True
        Catch ex As Exception
            Logger.log(query + Environment.NewLine + _
                       ex.ToString, "SyncTable", EventLogEntryType.Error)
            Try
                ' Rollback can itself throw InvalidOperationException, for example when the
                ' transaction is already completed. That exception is ignored so that the failure
                ' is still reported to the server and False is returned.
                transaction.Rollback()
            Catch exol As InvalidOperationException
            End Try

            s.SyncTableEnd(t_nut, False, insertedcount + updatedcount + deletecount, "Error: " + ex.ToString)

            Return False
        Finally
            If Not myconnection.State = ConnectionState.Closed Then
                myconnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs SyncTable only for the CenterConfig entry of syncDS, logging in first if no dataset is
    ''' held. Unlike SyncAllTrunkTables, an existing syncDS is used without refreshing it. Every
    ''' failure is turned into a logged warning and a False result.
    ''' </summary>
    Public Function SyncCenterConfig() As Boolean
        Dim sdr As DataRow = Nothing
        Dim bValidData = True

        Try
            If IsNothing(syncDS) OrElse syncDS.Tables.Count < 1 Then
                If Not Me.InitiateLogin Then Throw New FallbackException("Login failed.")
            End If

            Dim bConfigFound As Boolean = False
            For Each sdr In syncDS.Tables("SyncTable").Rows
                ' If no row matches, sdr is left on the last row visited, so the bConfigFound
                ' flag, not sdr, decides whether the loop found the entry.
                If sdr.Item("synctable_Name") = "CenterConfig" Then
                    bConfigFound = True
                    Exit For
                End If
            Next
            If Not bConfigFound Then Throw New FallbackException("Unable to find istCenterConfig table in SyncDS.")

            If Not SyncTable(sdr.Item("synctable_Name").ToString, sdr.Item("synctable_Prefix").ToString, CByte(sdr.Item("synctable_Delete"))) Then
                Throw New FallbackException("Unable to update istCenterConfig table.")
            End If
        Catch ex As Exception
            Logger.log(ex.ToString, "SyncCenterConfig", EventLogEntryType.Warning)
            bValidData = False
        End Try

        Return bValidData
    End Function

#End Region

#Region "Trunck datasend"

    ''' <summary>
    ''' Uploads every table listed in AllowedUploadTable, then passes the collected UniId-only
    ''' tables to GenerateServices. A failure on one table is logged and the loop moves on. Once the
    ''' loop is reached, the result is True even if some or all uploads failed. The early Exit
    ''' Function paths return False, the Boolean default.
    ''' </summary>
    Public Function UploadAllAllowedTable() As Boolean
        Dim uds As DataSet = Nothing
        Dim uploadedDs As DataSet
        Dim bAllOk As Boolean = False
        Logger.log("Starting ALL table upload...", "UploadAllAllowedTable", EventLogEntryType.Information, True)

        ' When the upload list is missing, the login's RegisterOnliner result becomes syncDS. uds
        ' stays Nothing, so the replacement below is skipped.
        If IsNothing(syncDS) OrElse IsNothing(syncDS.Tables("AllowedUploadTable")) Then
            If Not InitiateLogin() Then
                bAllOk = False
                Exit Function
            End If
        Else
            uds = s.UpdateSyncDS()
            If IsNothing(uds) Then
                If Not InitiateLogin() Then
                    Logger.log("Update of SyncDS failed. Table upload abort.", "UploadAllAllowedTable", EventLogEntryType.Error)
                    bAllOk = False
                    Exit Function
                End If
            End If
        End If

        If Not IsNothing(uds) Then
            syncDS = uds
            Logger.log("SyncDS updated.", "UploadAllAllowedTable", EventLogEntryType.Information, True)
        End If

        uploadedDs = New DataSet
        For Each dr As DataRow In syncDS.Tables("AllowedUploadTable").Rows
            Try
                Logger.log("Uploading " + dr.Item("utable_Name") + " ...", "UploadAllAllowedTable", EventLogEntryType.Information, True)

                ' Each successful upload adds its trimmed table to uploadedDs. Failed uploads add
                ' nothing.
                UploadTable(dr, uploadedDs)
            Catch ex As Exception
                Logger.log(ex.ToString, "UploadAllAllowedTable", EventLogEntryType.Warning)
            End Try
        Next

        ' GenerateServices is called only if at least one table was uploaded. Its errors are
        ' logged and do not affect the returned value.
        If uploadedDs.Tables.Count > 0 Then
            Try

                If s.GenerateServices(uploadedDs) Then
                    Logger.log("GenerateServices() successfully invoked.", "UploadAllAllowedTable", EventLogEntryType.Information)
                Else
                    Logger.log("GenerateServices() returned error.", "UploadAllAllowedTable", EventLogEntryType.Warning)
                End If

            Catch ex As Exception
                Logger.log(ex.ToString, "UploadAllAllowedTable", EventLogEntryType.Warning)
            End Try
        End If

        bAllOk = True
        Logger.log("Table upload done.", "UploadAllAllowedTable", EventLogEntryType.Information)

        Return bAllOk
    End Function

    ''' <summary>
    ''' Finds the AllowedUploadTable row with this exact utable_Name and uploads it without
    ''' collecting upload info. Returns False when no row matches or an exception occurs. The "done"
    ''' message is logged only on those paths.
    ''' </summary>
    Public Function UploadTable(ByVal tablename As String) As Boolean
        Logger.log("Starting " + tablename + " table upload...", "UploadTable", EventLogEntryType.Information, True)

        Try
            For Each dr As DataRow In syncDS.Tables("AllowedUploadTable").Rows
                If dr.Item("utable_Name") = tablename Then
                    Return UploadTable(dr)
                End If
            Next
        Catch ex As Exception
            Logger.log(ex.ToString, "UploadTable", EventLogEntryType.Warning)
        End Try

        Logger.log("Table upload done: " + tablename, "UploadAllAllowedTable", EventLogEntryType.Information)

        Return False
    End Function


    ''' <summary>
    ''' Sends local rows changed since the last recorded upload to the server. First it asks the
    ''' server which ids it already holds, then reads the previous upload time through
    ''' istNutraSynchronizeSP_Update with arguments 1, 0. Next it drops unwanted new rows, uploads
    ''' the rest and checks the processed count. The Finally block always calls the same procedure
    ''' again, with 0, 1 on success and 0, 0 otherwise. Names ending in "View" read from an isv
    ''' object instead of an ist table.
    ''' </summary>
    Public Function UploadTable(ByVal tabledr As DataRow, Optional ByVal uploadInfoDS As DataSet = Nothing) As Boolean

        Dim t_ist As String
        Dim query As String
        Dim tablename As String = tabledr("utable_Name")
        Dim local_prefix As String = tabledr("utable_Prefix")

        Dim data As DataTable
        Dim nut_UniIds As DataSet
        Dim prev_st_update As DateTime

        Dim foundTable As Boolean = False

        Try
            If tablename.EndsWith("View") Then
                t_ist = "isv" & tablename
            Else
                t_ist = "ist" & tablename
            End If

            Logger.log("(" & tablename & ") Initiating table upload...", "UploadTable", EventLogEntryType.Information, True)

            ' get nut-id-list
            nut_UniIds = s.GetUploadedUniIds(tablename)

            If IsNothing(nut_UniIds) Then
                If Not InitiateLogin() Then
                    foundTable = False
                    Exit Try
                End If

                nut_UniIds = s.GetUploadedUniIds(tablename)
                if isnothing(nut_UniIds) Then
                    Logger.log("Error at querying Nutra for table nut" & tablename, tablename, EventLogEntryType.Warning)
                    foundTable = False
                    Exit Try
                End If
            End If

            ' The answer must contain a table named "nut" plus tablename. An empty dataset, or one
            ' with differently named tables, ends the upload as a failure.
            If nut_UniIds.Tables.Count < 1 Or IsNothing(nut_UniIds.Tables("nut" & tablename)) Then
                Logger.log("Answer from Nutra is not acceptable for table: nut" & tablename, tablename, EventLogEntryType.Warning)
                foundTable = False
                Exit Try
            End If

            Logger.log("(" & tablename & ") Nutra has " & nut_UniIds.Tables("nut" & tablename).Rows.Count.ToString & " record(s).", "UploadTable", EventLogEntryType.Information, True)

            query = "EXEC istNutraSynchronizeSP_Update '" & t_ist & "', 1, 0"
            Dim prev_st_obj As Object = ExecuteScalar(query)

            If Not IsNothing(prev_st_obj) AndAlso Not Convert.IsDBNull(prev_st_obj) Then
                prev_st_update = CDate(prev_st_obj)
                ' Selects the configured column list for rows whose `_ts` is later than the
                ' previous upload time, formatted by DateTime2SQL.
                query = "SELECT " & tabledr("utable_Select") & " FROM " & t_ist & " WHERE " & local_prefix & "_ts > '" + DateTime2SQL(prev_st_update) + "'"

                Logger.log("(" & tablename & ") Executing SQL: " & query, "UploadTable", EventLogEntryType.Information, True)

                data = ExecuteReader(query)
                Logger.log("(" & tablename & ") Fresh records in the table: " & data.Rows.Count.ToString, "UploadTable", EventLogEntryType.Information, True)

                If Not IsNothing(data) Then
                    For Each dr As DataRow In data.Rows
                        ' Filtering applies only to rows the server does not yet know. For
                        ' example, with prefix "prod" and prod_UniId 17, the server table is
                        ' searched with "prod_orig_UniId=17". Rows already known to the server are
                        ' always uploaded, active or not.
                        If (nut_UniIds.Tables("nut" & tablename).Select(local_prefix & "_orig_UniId=" & dr.Item(local_prefix & "_UniId").ToString).Length = 0) Then

                            If Not dr.Item(local_prefix & "_SysActive") Then
                                Logger.log("(" & tablename & ") Deleting record because not SysActive: " & dr.Item(local_prefix & "_UniId").ToString(), "UploadTable", EventLogEntryType.Information, True)
                                dr.Delete()
                            Else
                                If tabledr("utable_B2B2C") Then
                                    Dim b2bcol As DataColumn = data.Columns(local_prefix & "_B2B")
                                    ' The B2B column may be an integer or a boolean. Integers
                                    ' count as unset at 0, and booleans count as unset when False.
                                    ' A row is removed only when both B2B and B2C are unset.
                                    If Type.GetTypeCode(b2bcol.DataType) = TypeCode.Int32 Then
                                        If dr.Item(local_prefix & "_B2B") = 0 And dr.Item(local_prefix & "_B2C") = 0 Then
                                            Logger.log("(" & tablename & ") Deleting record because not B2x: " & dr.Item(local_prefix & "_UniId").ToString(), "UploadTable", EventLogEntryType.Information, True)
                                            dr.Delete()
                                        End If
                                    Else
                                        If Not dr.Item(local_prefix & "_B2B") And Not dr.Item(local_prefix & "_B2C") Then
                                            Logger.log("(" & tablename & ") Deleting record because not B2x: " & dr.Item(local_prefix & "_UniId").ToString(), "UploadTable", EventLogEntryType.Information, True)
                                            dr.Delete()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' Rows marked by Delete are physically removed here, so the counts below
                    ' reflect only the rows that will be sent.
                    data.AcceptChanges()

                    Logger.log("(" & tablename & ") Number of records after cleaning: " & data.Rows.Count.ToString, "UploadTable", EventLogEntryType.Information, True)

                    If data.Rows.Count > 0 Then
                        Logger.log("Uploading " & data.Rows.Count.ToString & " row(s) to Nutra...", tablename, EventLogEntryType.Information, True)

                        ' The id dataset is no longer needed, so the variable is reused as the
                        ' upload wrapper. The table is renamed to the bare table name before
                        ' sending.
                        nut_UniIds = New DataSet
                        data.TableName = tablename
                        nut_UniIds.Tables.Add(data)

                        Dim cu As Integer

                        cu = s.UploadTable(nut_UniIds)

                        ' A result of 0 means the server failed. A different non-zero count also
                        ' fails, returning at once. The Finally block still runs with foundTable
                        ' False in both cases.
                        If cu = 0 Then
                            Logger.log("Nutra table upload failure. See Nutra's eventlog. ", tablename, EventLogEntryType.Warning)
                            foundTable = False
                            Exit Try
                        End If

                        If cu <> data.Rows.Count Then
                            Logger.log("Nutra processed wrong number of records: " + cu.ToString, tablename, EventLogEntryType.Warning)
                            foundTable = False
                            Return False
                        End If


                        foundTable = True

                        Logger.log("Nutra successfully received and processed " + cu.ToString + " record(s)", tablename, EventLogEntryType.Information)

                        If Not IsNothing(uploadInfoDS) Then
                            ' A DataTable can belong to only one DataSet, so it is detached from
                            ' the wrapper before being added to uploadInfoDS.
                            nut_UniIds.Tables.Remove(data)
                            Dim colCount As Integer = 0
                            ' Keeps only the `_UniId` column. The index advances only when a
                            ' column is kept, because RemoveAt shifts the remaining columns left.
                            While colCount < data.Columns.Count
                                If (data.Columns(colCount).ColumnName <> local_prefix & "_UniId") Then
                                    data.Columns.RemoveAt(colCount)
                                Else
                                    colCount += 1
                                End If
                            End While

                            data.AcceptChanges()
                            uploadInfoDS.Tables.Add(data)
                        End If
                    End If
                End If
            Else
                Logger.log("Cannot lookup last Nutra-upload timestamp for table " & t_ist, tablename, EventLogEntryType.Warning)
                foundTable = False
                Exit Try
            End If
        Catch ex As Exception
            ' Rethrows with the last SQL text as the message and the original exception inside.
            ' The Finally block still records the outcome first.
            Throw New Exception(query, ex)
        Finally
            Try
                If foundTable Then
                    query = "EXEC istNutraSynchronizeSP_Update '" & t_ist & "', 0, 1"
                Else
                    query = "EXEC istNutraSynchronizeSP_Update '" & t_ist & "', 0, 0"
                End If
                ' Errors while recording the outcome are ignored, so they never replace the
                ' method's own result or exception.
                Globals.ExecuteNonQurey(query)
            Catch ex As Exception
            End Try
        End Try


        Return foundTable
    End Function

#End Region

#Region "Recompile"

    ''' <summary>
    ''' Returns Nothing when neither the first call nor the retry after a fresh login produced a
    ''' password.
    ''' </summary>
    Public Function GetControlChannelPassword() As Byte()
        Dim password As Byte() = s.GenerateControlChannelPassword()

        If IsNothing(password) Then
            If Not InitiateLogin() Then
                Return Nothing
            End If
            password = s.GenerateControlChannelPassword()
            If IsNothing(password) Then
                Return Nothing
            End If
        End If

        NutraCommOccured()
        Return password
    End Function

#End Region

#Region "WebMethods"

    ''' <summary>
    ''' Passes straight through to the service, with no login retry and no LastAccess update.
    ''' </summary>
    Public Sub UnsuccessfulReservationMessage(ByVal addressee As String)
        s.UnsuccessfulReservationMessage(addressee)
    End Sub

#End Region
End Class

' Holds shared application state and static helpers for the program's forms. The ExecuteNonQurey,
' ExecuteScalar and ExecuteReader helpers take ConnectionString and DataAdapterTimeout from this
' class, and many other methods here use them to reach SQL Server. When a query fails, those
' helpers pass the exception to the Log overloads, which show an error dialog. LoadPermissions
' caches rule IDs that GetAccess checks, and OpenCloseInput uses GetAccess when it enables tagged
' controls; GenCmd walks the same tag convention to turn filled search controls into a parameter
' string. The remaining helpers format dates, numbers and text, spell numbers in Hungarian words,
' encode enabled modules, and assemble finance, ticket, bank-account and reservation-status data;
' ConnectionString, Version and emailmsg need values before the query and logging helpers run.
Imports System.Text.RegularExpressions
Imports C1.Win.C1Input

Public Class Globals

    Private Const PHONE_NUMBER_REGEX As String = "^\+[0-9]{1,3} [0-9]{1,5} [0-9][0-9\-]+/?[0-9]{0,4}$"
    ''' <summary>
    ''' The pattern accepts a local part of letters, digits, underscores, dots or hyphens, then @,
    ''' then one or more domain labels each ending in a dot, then a final label of letters only. A
    ''' host with no dot, or a final label containing digits, does not match.
    ''' </summary>
    Private Const INTERNET_EMAIL_REGEX As String = "^([a-zA-Z0-9_\.\-]+)\@(([a-zA-Z0-9_\-]+\.)+)([a-zA-Z]+)$"

    Public Shared MyParams() As String
    Public Shared MyDir As String

    Public Shared RunTime As Boolean
    Public Shared ConnectionString As String
    Public Shared Version As Version
    Public Shared VersionInReport As String
    ''' <summary>
    ''' Per-process cache of message rows. LoadMessages appends one form's rows at a time and
    ''' GetMessage reads them, so a message is only found after its form has been loaded.
    ''' </summary>
    Private Shared MessageTable As New BaseDataSet.istMessageDataTable
    ''' <summary>
    ''' Holds the rule_UniId values granted to the current user. LoadPermissions fills it and
    ''' GetAccess reads it; it stays empty until LoadPermissions runs.
    ''' </summary>
    Private Shared PermissionTable As New BaseDataSet.istRuleDataTable
    Public Shared MainForm As Object
    ''' <summary>
    ''' Email body template for the error dialog. The Log overload for plain exceptions copies it
    ''' and substitutes %DETAILS%, so it must not be Nothing when an exception is logged.
    ''' </summary>
    Public Shared emailmsg As String
    ''' <summary>
    ''' Table name spliced as written into the LoadMessages query.
    ''' </summary>
    Public Shared MessageTableName As String = "istMessage"

    Public Shared NewUpdate As Boolean

    Public Shared ReportDate1 As DateTime
    Public Shared ReportDate2 As DateTime
    Public Shared OfficeTechID_Client As Integer
    ''' <summary>
    ''' Never assigned, so it keeps the default Date value, DateTime.MinValue.
    ''' </summary>
    Public Shared ReadOnly DEFAULT_DATETIMEVALUE As Date
    ''' <summary>
    ''' Module flags in the same ProgramModulesStruct shape that EncodeModulesCode and
    ''' DecodeModulesCode convert to and from an integer code.
    ''' </summary>
    Public Shared EnabledModules As ProgramModulesStruct
    ''' <summary>
    ''' A value of 1 makes GetAccess grant every rule, whatever PermissionTable holds.
    ''' </summary>
    Public Shared UserTechIdLogged As Integer
    ''' <summary>
    ''' Command timeout in seconds that the Execute helpers apply when no explicit timeout is
    ''' passed; for SqlCommand a value of 0 means no time limit.
    ''' </summary>
    Public Shared DataAdapterTimeout As Integer
    Public Shared Session As SessionControl
    Public Shared ConfigFileName As String

    ''' <summary>
    ''' Recursively enables or disables the tagged controls of a form or container. A tag is read as
    ''' an optional numeric rule ID before the first hyphen, followed by keywords. Controls tagged
    ''' with kontrol are switched opposite to TurnOn, controls tagged with KeyWord follow TurnOn,
    ''' and a numeric prefix also requires GetAccess for that rule. For example, with TurnOn True
    ''' and KeyWord "EDIT", tag "12-CONTROL" disables the control, while "12-EDIT" enables it only
    ''' if rule 12 is granted. Members are late-bound, so any object with a Controls collection can
    ''' be passed.
    ''' </summary>
    Public Shared Sub OpenCloseInput(ByVal Obj As Object, ByVal TurnOn As Boolean, ByVal KeyWord As String, Optional ByVal kontrol As String = "CONTROL")
        Dim c As Object
        For Each c In Obj.Controls
            Dim tagcontrol As String = ""
            ' Labels and untagged controls are never touched; Continue For also keeps IndexOf from
            ' being called on a Nothing tag.
            If (c.GetType.Name = "Label") OrElse IsNothing(c.Tag) Then Continue For
            If c.Tag.IndexOf("CONTAINER") <> -1 Then
                ' Without a hyphen the Substring length is 0, so tagcontrol is empty, IsNumeric
                ' fails and no rule check applies.
                tagcontrol = c.Tag.Substring(0, IIf(c.Tag.IndexOf("-") > -1, c.Tag.IndexOf("-"), 0))
                ' A container whose rule is denied is disabled as a whole and its children are not
                ' visited. Otherwise the recursion passes "CONTROL" rather than the caller's
                ' kontrol value.
                If (IsNumeric(tagcontrol)) AndAlso (Not GetAccess(CInt(tagcontrol))) Then
                    c.enabled = False
                Else
                    OpenCloseInput(c, TurnOn, KeyWord, "CONTROL")
                End If
            Else
                If c.Tag <> "" Then
                    tagcontrol = c.Tag.Substring(0, IIf(c.Tag.IndexOf("-") > -1, c.Tag.IndexOf("-"), 0))
                    If IsNumeric(tagcontrol) Then
                        ' The KeyWord test below runs after this one, so when a tag contains both
                        ' words, the KeyWord result is the one that stays.
                        If c.Tag.IndexOf(kontrol) <> -1 Then
                            c.Enabled = (Not TurnOn) And GetAccess(CInt(tagcontrol))
                            ' DataGrid scrollbars are child controls, so they are switched
                            ' separately to match the grid's new state.
                            If c.GetType.Name = "DataGrid" Then EnableDatagridScrollbars(c, Not TurnOn)
                        End If
                        If c.Tag.IndexOf(KeyWord) <> -1 Then
                            c.Enabled = TurnOn And GetAccess(CInt(tagcontrol))
                            If c.GetType.Name = "DataGrid" Then EnableDatagridScrollbars(c, TurnOn)
                            ' In search mode the back colour marks searchable fields:
                            ' PaleGoldenrod when enabled, LightYellow when disabled. A control
                            ' without a settable BackColor raises an exception, which the empty
                            ' Catch ignores.
                            Try
                                If KeyWord = "SEARCH" Then
                                    If c.enabled Then
                                        c.backcolor = Color.PaleGoldenrod
                                    Else
                                        c.backcolor = Color.LightYellow
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    Else
                        ' Tags without a numeric prefix are switched by keyword alone, with no
                        ' permission check.
                        If c.Tag.IndexOf(kontrol) <> -1 Then
                            c.Enabled = Not TurnOn
                            If c.GetType.Name = "DataGrid" Then EnableDatagridScrollbars(c, Not TurnOn)
                        End If
                        If c.Tag.IndexOf(KeyWord) <> -1 Then
                            c.Enabled = TurnOn
                            If c.GetType.Name = "DataGrid" Then EnableDatagridScrollbars(c, TurnOn)
                            Try
                                If KeyWord = "SEARCH" Then
                                    If c.enabled Then
                                        c.backcolor = Color.PaleGoldenrod
                                    Else
                                        c.backcolor = Color.LightYellow
                                    End If
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs a text command that returns no rows on a new connection built from ConnectionString.
    ''' That connection is opened here and closed and disposed in Finally, whether or not the
    ''' command succeeds.
    ''' </summary>
    Public Shared Sub ExecuteNonQurey(ByVal CommandText As String, Optional ByVal Connection As SqlClient.SqlConnection = Nothing, Optional ByVal NoCatch As Boolean = False)
        Dim SqlCommand As New SqlClient.SqlCommand(CommandText, New SqlClient.SqlConnection(Globals.ConnectionString))
        SqlCommand.CommandType = CommandType.Text
        SqlCommand.CommandTimeout = DataAdapterTimeout
        Try
            SqlCommand.Connection.Open()
            SqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' With NoCatch the original exception reaches the caller. Otherwise the error dialog
            ' shows the command text and the call returns without an exception.
            If NoCatch Then
                Throw
            Else
                Log(ex, "Hiba lekérdezés közben!", "Globals.vb", CommandText)
            End If
        Finally
            SqlCommand.Connection.Close()
            SqlCommand.Connection.Dispose()
            SqlCommand.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Queries the database for a form's messages only when the shared cache is empty or holds none
    ''' for that form, so repeated calls for the same form query once. Rows are appended, so earlier
    ''' forms' messages stay cached, and single quotes in FormName are doubled inside the literal.
    ''' </summary>
    Public Shared Sub LoadMessages(ByVal FormName As String, ByVal Connection As SqlClient.SqlConnection)
        If (MessageTable.Rows.Count = 0) OrElse (MessageTable.Select("mess_Form = '" & Replace(FormName, "'", "''") & "'").Length = 0) Then
            Globals.ExecuteReader("SELECT mess_UniId, mess_Form, mess_NameHUN, mess_NameENG, mess_NameGER FROM " & MessageTableName & " WHERE mess_Form = '" & Replace(FormName, "'", "''") & "'", Connection, MessageTable)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds PermissionTable for one user. The table is cleared first; user 1 receives every
    ''' rule in istRule, and a positive ID receives the distinct rules of all its groups. Zero or
    ''' negative IDs end with no rules. GetAccess checks UserTechIdLogged, not this parameter, for
    ''' the user-1 shortcut, so both should refer to the same user.
    ''' </summary>
    Public Shared Sub LoadPermissions(ByVal UserTechId As Integer)
        PermissionTable.Rows.Clear()
        If UserTechId = 1 Then
            ExecuteReader("SELECT rule_UniId FROM istRule", Nothing, PermissionTable)
        ElseIf UserTechId > 0 Then
            ExecuteReader("SELECT DISTINCT grouprule_rule_UniId AS rule_UniId FROM istusergroup, istgroup, istgrouprule where usergroup_group_uniid=group_uniid and grouprule_group_uniid=group_uniid and usergroup_user_techid=" + UserTechId.ToString(), Nothing, PermissionTable)
        End If
    End Sub

#Region "Log"

    ''' <summary>
    ''' Shows the error dialog for the application's own exception type. The email text, affected
    ''' form and user message come from the exception itself instead of the shared emailmsg
    ''' template.
    ''' </summary>
    Public Shared Sub Log(ByVal ex As Exceptions.CaltaVikException)
        Dim form As New ErrorForm
        form.affected_form = ex.AffectedForm
        form.emailmsg = ex.Email
        form.emailmsg = form.emailmsg.Replace("%DETAILS%", ex.ToString)
        form.MsgL.Text = ex.UserMessage
        form.DetailTB.Text = ex.ToString
        form.ShowDialog()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Core error dialog. It combines the shared emailmsg template (with %DETAILS% replaced by the
    ''' exception text), the user message, the program Version and an optional SQL command. It then
    ''' shows the form modally and on top, and disposes it. Version must be set beforehand because
    ''' its ToString is always called. ex may be Nothing: the placeholder is then left as it is and
    ''' no exception text is added.
    ''' </summary>
    Public Shared Sub Log(ByVal ex As System.Exception, ByVal errmsg As String, ByVal affected_form As String, ByVal sql As String)
        Dim form As New ErrorForm
        form.affected_form = affected_form
        form.emailmsg = emailmsg
        If Not IsNothing(ex) Then form.emailmsg = form.emailmsg.Replace("%DETAILS%", ex.ToString)
        form.MsgL.Text = errmsg
        form.DetailTB.Text = ""
        form.DetailTB.Text += "Version: " & Version.ToString() & Environment.NewLine
        ' Only a Nothing sql skips the SQL section. The shorter overloads pass an empty string, so
        ' their dialog still shows an empty "SQL:" line and the email gets an empty last-command
        ' block.
        If Not IsNothing(sql) Then
            form.emailmsg += Environment.NewLine & "Last SQL command:" & Environment.NewLine & sql
            form.DetailTB.Text += "SQL: " & sql & Environment.NewLine
        End If
        If Not IsNothing(ex) Then form.DetailTB.Text += ex.ToString
        form.TopMost = True
        form.Focus()
        form.ShowDialog()
        form.Dispose()
    End Sub

    Public Shared Sub Log(ByVal ex As System.Exception, ByVal errmsg As String, ByVal affected_form As String)
        Log(ex, errmsg, affected_form, "")
    End Sub

    Public Shared Sub Log(ByVal ex As System.Exception, ByVal errmsg As String)
        Log(ex, errmsg, "", "")
    End Sub

    Public Shared Sub Log(ByVal ex As System.Exception)
        ' The user message is derived from the exception's type through Ex2Msg.
        Log(ex, Globals.Ex2Msg(ex), "", "")
    End Sub

#End Region

    ''' <summary>
    ''' Fills a late-bound list control, which needs ClearItems, AddItem and SelectedIndex, from the
    ''' city table. With PostCode True, Value is a postcode and the control receives the matching
    ''' city names; with False, Value is a city name and it receives that city's postcodes. Only
    ''' active rows flagged Hungarian are used, the results are distinct and sorted, and the first
    ''' item is selected when any exist.
    ''' </summary>
    Public Shared Sub GetPostCodeOrCity(ByVal Control As Object, ByVal PostCode As Boolean, ByVal Value As String, Optional ByVal CityTable As String = "istCity")
        Dim DataTable As New DataTable
        DataTable.Rows.Clear()
        Control.ClearItems()
        ' Value has its quotes doubled, but CityTable is inserted as written, so it must be a
        ' known table name.
        If PostCode Then ExecuteReader("SELECT DISTINCT city_Name FROM " & CityTable & " WHERE city_sysactive=1 AND city_Hungarian=1 AND city_PostCode='" & Value.Replace("'", "''") & "' ORDER BY city_Name", Nothing, DataTable) Else ExecuteReader("SELECT DISTINCT city_PostCode FROM " & CityTable & " WHERE city_sysactive=1 AND city_Hungarian=1 AND city_Name='" & Value.Replace("'", "''") & "' ORDER BY city_PostCode", Nothing, DataTable)
        For i As Short = CShort(0) To CShort(DataTable.Rows.Count - 1)
            If PostCode Then
                Control.AddItem(DataTable.Rows(i).Item("city_Name"))
            Else
                Control.AddItem(DataTable.Rows(i).Item("city_PostCode"))
            End If
        Next
        If DataTable.Rows.Count > 0 Then Control.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Same lookup as the overload above, without a control. The loop returns on its first pass, so
    ''' the result is the first match in sort order, or an empty string when nothing matches.
    ''' </summary>
    Public Shared Function GetPostCodeOrCity(ByVal PostCode As Boolean, ByVal Value As String, Optional ByVal CityTable As String = "istCity") As String
        Dim DataTable As New DataTable
        DataTable.Rows.Clear()
        If PostCode Then ExecuteReader("SELECT DISTINCT city_Name FROM " & CityTable & " WHERE city_sysactive=1 AND city_Hungarian=1 AND city_PostCode='" & Value.Replace("'", "''") & "' ORDER BY city_Name", Nothing, DataTable) Else ExecuteReader("SELECT DISTINCT city_PostCode FROM " & CityTable & " WHERE city_sysactive=1 AND city_Hungarian=1 AND city_Name='" & Value.Replace("'", "''") & "' ORDER BY city_PostCode", Nothing, DataTable)
        For i As Short = CShort(0) To CShort(DataTable.Rows.Count - 1)
            If PostCode Then
                Return DataTable.Rows(i).Item("city_Name")
            Else
                Return DataTable.Rows(i).Item("city_PostCode")
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes an audit entry for an event type and form. The four text parameters are capped to fit
    ''' the log columns, and the host and IP text from GetHostnameAndIpAddress is appended to
    ''' Param4. The statement depends on MainForm: a main form named nufMain uses a stored
    ''' procedure, any other main form supplies office and user IDs, and with no main form both IDs
    ''' are 0. When sqlc is given, the statement runs on it and so shares the caller's connection
    ''' and any transaction, which must already be open.
    ''' </summary>
    Public Shared Sub WriteToLog(ByVal EventTypeId As Integer, ByVal FormName As String, Optional ByVal Param1 As String = "", Optional ByVal Param2 As String = "", Optional ByVal Param3 As String = "", Optional ByVal Param4 As String = "", Optional ByVal sqlc As SqlClient.SqlCommand = Nothing)
        Dim sql As String

        Dim hostnameString As String = Globals.GetHostnameAndIpAddress
        Dim hostnameLength As Integer = hostnameString.Length

        ' Texts of 200 or more characters are cut to 199.
        If Param1.Length >= 200 Then Param1 = Param1.Substring(0, 199)
        If Param2.Length >= 200 Then Param2 = Param2.Substring(0, 199)
        If Param3.Length >= 200 Then Param3 = Param3.Substring(0, 199)
        ' Param4 is cut so that it and the host text stay below 200 characters. For example, a
        ' 40-character host text and a 170-character Param4 total 210, so Param4 is cut to 158 and
        ' the combined text is 198 long.
        If Param4.Length + hostnameLength >= 200 Then Param4 = Param4.Substring(0, 198 - hostnameLength)
        Param4 += hostnameString

        If Not MainForm Is Nothing Then
            ' The stored procedure gets the first local IP, the machine name and the program
            ' version instead of office and user IDs. The MainForm members used here and below are
            ' late-bound.
            If MainForm.name = "nufMain" Then
                Dim param As String = Globals.GetIPAddress() + " (" + System.Environment.MachineName + ":" + Globals.Version.ToString + ")"
                sql = "EXEC [dbo].[nutAdminLogSP_Insert] " + EventTypeId.ToString() + ",'" + param + "','" + Replace(FormName, "'", "''") + "', '" + Param1.Replace("'", "''") + "','" + Param2.Replace("'", "''") + "','" + Param3.Replace("'", "''") + "','" + Param4.Replace("'", "''") + "'"
            Else
                sql = "INSERT INTO istEventLog (eventlog_eventtype_UniId, eventlog_office_TechId, eventlog_user_TechId, eventlog_Form, eventlog_Param1, eventlog_Param2, eventlog_Param3, eventlog_Param4) VALUES (" & EventTypeId.ToString & "," & MainForm.OfficeTechID_Client.ToString & "," & MainForm.User_View.TechId.ToString & ",'" & Replace(FormName, "'", "''") & "', '" & Param1.Replace("'", "''") & "','" & Param2.Replace("'", "''") & "','" & Param3.Replace("'", "''") & "','" & Param4.Replace("'", "''") & "')"
            End If
        Else
            sql = "INSERT INTO istEventLog (eventlog_eventtype_UniId, eventlog_office_TechId, eventlog_user_TechId, eventlog_Form, eventlog_Param1, eventlog_Param2, eventlog_Param3, eventlog_Param4) VALUES (" & EventTypeId.ToString & ",0,0,'" & Replace(FormName, "'", "''") & "', '" & Param1.Replace("'", "''") & "','" & Param2.Replace("'", "''") & "','" & Param3.Replace("'", "''") & "','" & Param4.Replace("'", "''") & "')"
        End If
        If Not IsNothing(sqlc) Then
            sqlc.CommandText = sql
            sqlc.ExecuteNonQuery()
        Else
            ExecuteNonQurey(sql)
        End If
    End Sub

    ''' <summary>
    ''' Builds a diagnostic text of the form "Host: name / IP: addr; addr; " from DNS. Each part
    ''' falls back to " --- " when its lookup throws, so the result always has both sections.
    ''' </summary>
    Public Shared Function GetHostnameAndIpAddress() As String
        Dim output As String = ""
        output += "Host: "
        Try
            output += System.Net.Dns.GetHostName
        Catch ex As Exception
            output += " --- "
        End Try
        output += " / "
        output += "IP: "
        Try
            Dim hostinfo As System.Net.IPHostEntry = _
                System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName)

            Dim address As System.Net.IPAddress
            For i As Short = 0 To hostinfo.AddressList.Length - 1
                address = hostinfo.AddressList(i)
                output += address.ToString() & "; "
            Next
        Catch ex As Exception
            output += " --- "
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Sets Enabled on the grid's own scrollbar child controls and forces them visible; other child
    ''' controls are left alone.
    ''' </summary>
    Public Shared Sub EnableDatagridScrollbars(ByVal MyDataGrid As DataGrid, ByVal enabled As Boolean)
        Dim o As Control
        For Each o In MyDataGrid.Controls
            If o.GetType() Is GetType(VScrollBar) Or o.GetType() Is GetType(HScrollBar) Then
                o.Enabled = enabled
                o.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Convenience overload that disables the scrollbars.
    ''' </summary>
    Public Shared Sub EnableDatagridScrollbars(ByVal MyDataGrid As DataGrid)
        EnableDatagridScrollbars(MyDataGrid, False)
    End Sub

    Public Shared Sub FillResTicketTable(ByVal res_TechId As Integer, ByVal conn As SqlClient.SqlConnection, ByVal table As DataTable)
        table.Clear()
        Dim c As String

        c = SQL_RESTICKET_SELECT

        c = c.Replace("@res_TechId", res_TechId.ToString)
        Globals.ExecuteReader(c, conn, table)

    End Sub

    ''' <summary>
    ''' Derives a reservation's status from its arrears and payable amounts and writes it to both
    ''' the database and the in-memory row; rows in status 6 are never changed. The tolerance is 2
    ''' for currency 1 and 0 otherwise. Arrears within tolerance give status 5; otherwise, arrears
    ''' within tolerance of the full payable give 10; otherwise the status is 4. For example, with
    ''' currency 1 and payable 10000, arrears of 1 give 5, 9999 give 10 and 5000 give 4.
    ''' </summary>
    Public Shared Sub SetReservationStatus(ByVal ReservationRow As DataRow, ByVal res_Arrears As Decimal, ByVal res_Payable As Decimal)
        If ReservationRow.Item("res_resstat_UniId") <> 6 Then
            Dim Elteres As Decimal = 0
            If ReservationRow.Item("res_curr_UniId") = 1 Then Elteres = 2

            If res_Arrears <= Elteres Then
                ExecuteNonQurey("UPDATE istReservation SET res_resstat_UniId=5 WHERE res_UniId=" & ReservationRow.Item("res_UniId").ToString)
                ReservationRow.Item("res_resstat_UniId") = 5
            ElseIf Math.Abs(res_Arrears - res_Payable) <= Elteres Then
                ExecuteNonQurey("UPDATE istReservation SET res_resstat_UniId=10 WHERE res_UniId=" & ReservationRow.Item("res_UniId").ToString)
                ReservationRow.Item("res_resstat_UniId") = 10
            ElseIf res_Arrears > Elteres Then
                ExecuteNonQurey("UPDATE istReservation SET res_resstat_UniId=4 WHERE res_UniId=" & ReservationRow.Item("res_UniId").ToString)
                ReservationRow.Item("res_resstat_UniId") = 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the full fixed list by passing key 0.
    ''' </summary>
    Public Shared Sub FillObtevioSubProduct(ByVal table As DataTable)
        Globals.FillObtevioSubProduct(table, 0, "")
    End Sub

    ''' <summary>
    ''' Fills a three-column table (key, text, number) with fixed rows. When key is 0 or value is
    ''' empty, it gets a placeholder row plus three tiers; otherwise it gets one row with the given
    ''' key and text and 2 in the third column. Rows.Add maps values by position, so the table must
    ''' already have three compatible columns in that order.
    ''' </summary>
    Public Shared Sub FillObtevioSubProduct(ByVal table As DataTable, ByVal key As Integer, ByVal value As String)
        table.Clear()
        If (key = 0) OrElse (value = "") Then
            table.Rows.Add(0, "--- Üres ---", 0)
            table.Rows.Add(1, "Exclusive/Platina", 3)
            table.Rows.Add(2, "Basic/Ezüst", 1)
            table.Rows.Add(3, "Extra/Arany", 2)
        Else
            table.Rows.Add(key, value, 2)
        End If
        ' AcceptChanges marks the added rows as unchanged, so later change tracking does not treat
        ' them as inserts.
        table.AcceptChanges()
    End Sub

#Region "Restricted company functions"

    ''' <summary>
    ''' Reads the manual-status flag from istCenterSettings. A failed query returns Nothing, which
    ''' CBool turns into False.
    ''' </summary>
    Private Shared Function IsSetOrganizationStatusManually() As Boolean
        Return CBool(Globals.ExecuteScalar("SELECT center_IsSetOrganizationStatusManually FROM istCenterSettings"))
    End Function

    ''' <summary>
    ''' Sets the reservation's organization status to 8 unless the settings say statuses are kept
    ''' manually.
    ''' </summary>
    Public Shared Sub UpdateOrganizationStatusByReservationUniId(ByVal res_UniId As Integer)
        If Not IsSetOrganizationStatusManually() Then
            Globals.ExecuteNonQurey("UPDATE istReservation SET res_orgstatus_UniId = 8 WHERE res_UniId=" & res_UniId.ToString)
        End If
    End Sub

    Public Shared Sub UpdateOrganizationStatusByReservationTechId(ByVal res_TechId As Integer)
        If Not IsSetOrganizationStatusManually() Then
            ' Resolves the active reservation's UniId from its TechId. With no match,
            ' ExecuteScalar returns Nothing, CInt gives 0 and the update then targets UniId 0.
            Dim res_UniId As Integer = CInt(Globals.ExecuteScalar("SELECT res_UniId FROM istReservation WHERE res_SysActive = 1 AND res_TechId = " & res_TechId.ToString))
            UpdateOrganizationStatusByReservationUniId(res_UniId)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Turns user wildcards into SQL LIKE wildcards: ? becomes _ and * becomes %, so "ab*" becomes
    ''' "ab%".
    ''' </summary>
    Public Shared Function ReplaceJokerCharacters(ByVal text As String) As String
        Return text.Replace("?", "_").Replace("*", "%")
    End Function

    ''' <summary>
    ''' Returns the server's date from dbo.GetDateOnly on the caller's connection. The connection is
    ''' opened only if it was closed, and closed again only in that case, so an open connection
    ''' stays open for the caller.
    ''' </summary>
    Public Shared Function GetDate(ByVal connection As SqlClient.SqlConnection) As Date
        Dim scalar As New SqlClient.SqlCommand("SELECT dbo.GetDateOnly(GETDATE())", connection)
        Dim previousState As ConnectionState = connection.State
        If connection.State = ConnectionState.Closed Then connection.Open()
        GetDate = CType(scalar.ExecuteScalar, Date)
        If previousState = ConnectionState.Closed Then connection.Close()
    End Function

    ''' <summary>
    ''' Rebuilds the value without seconds and milliseconds, so 10:15:59.900 becomes 10:15:00.
    ''' </summary>
    Public Shared Function RemoveSecondFromTime(ByVal timeValue As Date) As Date
        RemoveSecondFromTime = New Date(timeValue.Year, timeValue.Month, timeValue.Day, timeValue.Hour, timeValue.Minute, 0)
    End Function

    ''' <summary>
    ''' Keeps only the calendar date, at midnight.
    ''' </summary>
    Public Shared Function RemoveTimeFromDateTime(ByVal dateimeValue As Date) As Date
        RemoveTimeFromDateTime = New Date(dateimeValue.Year, dateimeValue.Month, dateimeValue.Day, 0, 0, 0)
    End Function

    ''' <summary>
    ''' Rounds to the nearest multiple of 5. Math.Round on a Decimal rounds halves to even, so 12
    ''' gives 10, 12.5 gives 10 (2.5 rounds to 2) and 17.5 gives 20 (3.5 rounds to 4).
    ''' </summary>
    Public Shared Function CustomRound(ByVal number As Decimal) As Decimal
        Return Math.Round(number / 5, 0) * 5
    End Function

    ''' <summary>
    ''' Builds year-month-day without zero padding, so a single-digit month or day appears as one
    ''' digit.
    ''' </summary>
    Public Shared Function DateToSqlDateString(ByVal d As Date) As String
        Return d.Year & "-" & d.Month & "-" & d.Day
    End Function

    ''' <summary>
    ''' Flattens text to one line: CRLF becomes two spaces, and any remaining CR, LF, tab or
    ''' semicolon becomes one space, so the length is unchanged. Empty input is returned as it is.
    ''' </summary>
    Public Shared Function RemoveEnterAndTab(ByVal s As String) As String
        If s <> "" Then
            s = s.Replace(Chr(13) + Chr(10), "  ")
            s = s.Replace(Chr(9), " ")
            s = s.Replace(Chr(13), " ")
            s = s.Replace(Chr(10), " ")
            s = s.Replace(";", " ")
        End If

        Return s
    End Function

#Region "Str process"

    ''' <summary>
    ''' Concatenates year, month and day with no separators or padding, so a four-digit year yields
    ''' 6 to 8 characters.
    ''' </summary>
    Public Shared Function RemoveSeparatorsFromDate(ByVal d As Date) As String
        Dim output As String = ""
        output += d.Year.ToString
        output += d.Month.ToString
        output += d.Day.ToString
        Return output
    End Function

    ''' <summary>
    ''' Formats with a .NET date format string in the current culture.
    ''' </summary>
    Public Shared Function CreateStringFromDate(ByVal d As Date, ByVal template As String) As String
        Return d.ToString(template)
    End Function

    ''' <summary>
    ''' Overwrites characters of str from index start with substr, never growing the string.
    ''' ReplaceString(1, "abcd", "XY") gives "aXYd" and ReplaceString(3, "abcd", "XY") gives "abcX".
    ''' </summary>
    Public Shared Function ReplaceString(ByVal start As Integer, ByVal str As String, ByVal substr As String) As String
        Dim c() As Char = str.ToCharArray
        Dim stridx As Integer = 0
        While (start < str.Length) And (stridx < substr.Length)
            c(start) = substr.Chars(stridx)
            start += 1
            stridx += 1
        End While
        Return CStr(c)
    End Function

    ''' <summary>
    ''' Pads text to the given length with c. Left alignment appends on the right; any other
    ''' alignment prepends on the left. With truncate True, a longer text is first cut to length;
    ''' otherwise it is returned unchanged. ("ab", 5, a non-Left alignment, "0"c, True) gives
    ''' "000ab".
    ''' </summary>
    Public Shared Function FillRemainders(ByVal text As String, ByVal length As Integer, ByVal alignment As Enums.AlignmentType, ByVal c As Char, ByVal truncate As Boolean) As String
        If (truncate AndAlso (length < text.Length)) Then text = text.Substring(0, length)
        While text.Length < length
            If alignment = Enums.AlignmentType.Left Then
                text += c
            Else
                text = c & text
            End If
        End While
        Return text
    End Function

    ''' <summary>
    ''' Space-padded, truncating form with a chosen alignment.
    ''' </summary>
    Public Shared Function FillRemainders(ByVal text As String, ByVal length As Integer, ByVal alignment As Enums.AlignmentType) As String
        Return FillRemainders(text, length, alignment, " "c, True)
    End Function

    ''' <summary>
    ''' Space-padded, truncating, left-aligned form.
    ''' </summary>
    Public Shared Function FillRemainders(ByVal text As String, ByVal length As Integer) As String
        Return FillRemainders(text, length, Enums.AlignmentType.Left, " "c, True)
    End Function

#End Region

    ''' <summary>
    ''' Reads the bookkeeper setting from the active center row. A failed or empty query gives 0,
    ''' through CInt(Nothing).
    ''' </summary>
    Public Shared Function GetBookkeeper(ByVal Connection As SqlClient.SqlConnection) As Integer
        Return CInt(ExecuteScalar("SELECT center_Bookkeeper_UniId FROM istCenter WHERE (center_SysActive = 1)", Connection))
    End Function

    Public Shared Function GetPaySupplierAfterConfirmed(ByVal Connection As SqlClient.SqlConnection) As Integer
        Return CInt(ExecuteScalar("SELECT center_PaySupplierAfterConfirmed FROM istCenter WHERE (center_SysActive = 1)", Connection))
    End Function

    ''' <summary>
    ''' Builds report page margins from the active center row's four margin columns. An empty result
    ''' makes Rows(0) throw.
    ''' </summary>
    Public Shared Function GetReportMargins(ByVal Connection As SqlClient.SqlConnection) As CrystalDecisions.Shared.PageMargins
        Dim pm As New CrystalDecisions.Shared.PageMargins
        Dim DT As DataTable = Globals.ExecuteReader("SELECT center_TopMargin, center_BottomMargin, center_LeftMargin, center_RightMargin FROM istCenter WHERE center_SysActive=1", Connection)
        pm.topMargin = CInt(DT.Rows(0).Item("center_TopMargin"))
        pm.bottomMargin = CInt(DT.Rows(0).Item("center_BottomMargin"))
        pm.leftMargin = CInt(DT.Rows(0).Item("center_LeftMargin"))
        pm.rightMargin = CInt(DT.Rows(0).Item("center_RightMargin"))
        Return pm
    End Function

    ''' <summary>
    ''' Left-pads with zeros to NewLength. For 42 and NewLength 5, the loop runs for i = 2 to 4 and
    ''' adds three zeros, giving "00042". When the number is already long enough the loop does not
    ''' run, Output stays Nothing and the digits are returned alone; a minus sign counts toward the
    ''' length.
    ''' </summary>
    Public Shared Function FillNumberWithZero(ByVal Number As Integer, ByVal NewLength As Integer) As String
        Dim NumberS As String = Number.ToString
        Dim ZeroLength As Integer = NewLength - 1
        Dim Output As String
        For i As Integer = NumberS.Length To ZeroLength
            Output += "0"
        Next
        Return Output + NumberS
    End Function

    ''' <summary>
    ''' Title-cases a name or address word by word. Words are split on spaces, so repeated spaces
    ''' collapse, and each word is further split on hyphens and dots. In each piece the first
    ''' character that IsAlpha accepts is upper-cased and the rest lower-cased; leading digits or
    ''' symbols are kept. Words in exceptions stay lower case unless they come first, and with
    ''' IsAddress the words in exceptions_big always stay lower case. For example, "és a HÁZ" gives
    ''' "És a Ház".
    ''' </summary>
    Public Shared Function CapitalizeString(ByVal ss As String, Optional ByVal IsAddress As Boolean = False) As String
        Dim s As String()
        Dim s2 As String
        Dim exceptions() As String = {"és", "a", "az", "and"}
        Dim exceptions_big() As String = {"utca", "út", "ut", "u.", "em.", "fszt.", "hrsz.", "tér", "krt.", "fszt.", "sétány", "félemelet", "ép."}
        Dim WordIdx As Integer
        Dim i As Integer
        Dim DotIdx As Integer

        ss = ss.Trim
        s = ss.Split(" "c)
        s2 = ""
        WordIdx = 0
        For Each s1 As String In s
            ' Elem-elem feldolgozása
            s1 = s1.Trim
            If s1.Length > 0 Then
                ' A word is capitalized when it is not in exceptions (or is the first word) and,
                ' for addresses, is not in exceptions_big.
                If ((System.Array.IndexOf(Of String)(exceptions, s1.ToLower) = -1) _
                   Or (WordIdx = 0)) _
                   And ((Not IsAddress) Or (System.Array.IndexOf(Of String)(exceptions_big, s1.ToLower) = -1)) _
                Then
                    ' Ha több-fokozatú az írásmód (xxx-xxx), akkor a két oldal külön-külön keresődik
                    Dim DashParts As String() = s1.Split("-"c)
                    i = 0
                    For Each s3 As String In DashParts
                        s3 = s3.Trim
                        ' Utolsó tag kérdésének eldöntése
                        Dim Last As Boolean = (i = UBound(DashParts))
                        If s3.Length > 0 Then
                            Dim DotParts As String() = s3.Split("."c)
                            DotIdx = 0
                            For Each s4 As String In DotParts
                                s4 = s4.Trim
                                ' Utolsó tag kérdésének eldöntése
                                Dim BigLast As Boolean = (DotIdx = UBound(DotParts))
                                ' An empty dot piece is skipped together with its dot. "u." splits
                                ' into "u" and "" and becomes "U.", and a doubled dot collapses to
                                ' one.
                                If s4.Length > 0 Then
                                    Dim j As Integer = 0
                                    While (j < s4.Length) AndAlso (Not Globals.IsAlpha(s4.Chars(j)))
                                        j += 1
                                    End While
                                    ' Leading non-letters are kept and the first letter is raised,
                                    ' so "3a" gives "3A".
                                    If (j < s4.Length) Then s4 = s4.Substring(0, j) & s4.Substring(j, 1).ToUpper & s4.Substring(j + 1).ToLower
                                    If Not BigLast Then
                                        s2 += s4 & "."
                                    Else
                                        s2 += s4
                                    End If
                                End If
                                DotIdx += 1
                            Next
                        End If
                        If Not Last Then s2 += "-"
                        i += 1
                    Next
                Else
                    ' Words in the exception lists are lower-cased as a whole, without hyphen or
                    ' dot handling.
                    s2 += s1.ToLower
                End If
                s2 += " "
                WordIdx += 1
            End If
        Next
        Return s2.Trim
    End Function

    ''' <summary>
    ''' Counts A to Z in either case as alphabetic, plus the accented capitals listed in excpet_str.
    ''' That string also contains a space, so a space counts as alphabetic too.
    ''' </summary>
    Public Shared Function IsAlpha(ByVal s As Char) As Boolean
        Dim excpet_str As String = "ÁRVÍZTŰRŐ TÜKÖRFÚRÓGÉP"
        Return (CStr(UCase(s)) >= "A" And CStr(UCase(s)) <= "Z") Or (excpet_str.IndexOf(UCase(s)) <> -1)
    End Function

    ' Konvertálja a Rendszerben-töltött-idő (TimeSpan) típust...
    Public Shared Function CalculateUptime(ByVal diff As TimeSpan) As String
        ' Uses the Days, Hours and Minutes components, not the totals, and reports only the
        ' largest non-zero unit. 1 day 23 hours gives "1 nap", and 59 seconds gives "0 perc".
        If diff.Days >= 1 Then
            ' Ha több, mint egy nap (vagyis maga a TimeSpan.Days, nem összesített idő (Totaldays) értéket
            Return diff.Days.ToString & " nap"
        ElseIf diff.Hours >= 1 Then
            ' ...órásra!
            Return diff.Hours.ToString & " óra"
        Else
            ' ...percesre!
            Return diff.Minutes.ToString & " perc"
        End If
    End Function

    ''' <summary>
    ''' Takes the year difference from DateDiff and subtracts one when this year's birthday is still
    ''' ahead. Someone born in June, on a day in May thirty calendar years later, gets DateDiff 30
    ''' and an age of 29. A 29 February birthday in a non-leap year is compared as 1 March, because
    ''' DateSerial rolls the extra day forward.
    ''' </summary>
    Public Shared Function CalculateAge(ByVal Today As Date, ByVal DateOfBirth As Date) As Integer
        Dim Age As Integer = CInt(DateDiff(DateInterval.Year, DateOfBirth, Today))
        Age -= IIf(Today < DateSerial(Year(Today), Month(DateOfBirth), DateOfBirth.Day), 1, 0)
        Return Age
    End Function

    Public Shared Function GenCmd(ByVal Obj As Object) As String
        Dim c As String = ""
        Dim curr As Object
        For Each curr In Obj.Controls
            If (curr.GetType.Name = "Label") OrElse IsNothing(curr.Tag) Then Continue For
            If curr.Tag.IndexOf("CONTAINER") <> -1 Then
                c += GenCmd(curr)
            Else
                If curr.Tag <> "" Then
                    If curr.Tag.IndexOf("SEARCH") <> -1 Then
                        If Not IsEmpty(curr) Then
                            c += WhichControl(curr)
                        End If
                    End If
                End If
            End If
        Next
        Return c
    End Function

    ''' <summary>
    ''' Decides whether a search control was left blank. A ComboBox counts as empty at index 0 as
    ''' well as -1, so its first item acts as a no-selection entry. A DateTimePicker showing the
    ''' fixed sentinel text counts as empty. Types not listed fall to Case Else, keeping the default
    ''' False, so they count as filled.
    ''' </summary>
    Private Shared Function IsEmpty(ByVal Control As Object) As Boolean
        Select Case Control.GetType.Name
            Case "TextBox", "C1TextBox"
                If Control.Text.Length > 0 Then
                    IsEmpty = False
                Else
                    IsEmpty = True
                End If
            Case "ComboBox"
                If (Control.SelectedIndex = -1) Or (Control.SelectedIndex = 0) Then
                    IsEmpty = True
                Else
                    IsEmpty = False
                End If
            Case "DateTimePicker"
                If Control.Text = "1900.01.01." Then
                    IsEmpty = True
                Else
                    IsEmpty = False
                End If
            Case "CheckBox", "RadioButton"
                If Control.Checked Then
                    IsEmpty = False
                Else
                    IsEmpty = True
                End If
            Case "C1DateEdit"
                If Control.Text.Length = 0 Then
                    IsEmpty = True
                Else
                    IsEmpty = False
                End If
            Case Else
                ' Egyéb más input típus. 
        End Select
    End Function

    Private Shared Function WhichControl(ByVal Control As Object) As String
        Dim c As String
        Select Case Control.GetType.Name
            Case "TextBox"
                Select Case Left(Control.Name, 2)
                    Case "c_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Text.Replace("'", "''") & "'"
                    Case "n_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = " & NumericSqlLiteral(CStr(Control.Text))
                End Select
            Case "ComboBox"
                c = Left(Control.Name, 2)
                Select Case c
                    Case "c_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Text.Replace("'", "''") & "'"
                    Case "n_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = " & Control.SelectedValue.ToString
                    Case "i_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = " & Control.SelectedIndex.ToString
                End Select
            Case "ListBox"
                c = Left(Control.Name, 2)
                Select Case c
                    Case "c_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Text.Replace("'", "''") & "'"
                    Case "n_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = " & Control.SelectedValue.ToString
                End Select
            Case "DateTimePicker"
                c = Left(Control.Name, 2)
                Select Case c
                    Case "t_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Value.ToLongTimeString & "'"
                    Case "d_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Value.ToShortDateString & "'"
                End Select
            Case "CheckBox"
                ' Checked.ToString yields "True" or "False".
                WhichControl += ", @" & Control.Name & " = " & Control.Checked.ToString
            Case "RadioButton"
                WhichControl += ", @" & Control.Name & " = " & Control.Checked.ToString
            Case "NumericUpDown"
                ' The decimal comma is swapped for a dot so the value reads as a SQL number.
                WhichControl += ", @" & Control.Name & " = " & Control.Value.ToString.Replace(",", ".")
            Case "C1DateEdit"
                c = Left(Control.Name, 2)
                Select Case c
                    Case "t_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Value.ToLongTimeString & "'"
                    Case "d_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Value.ToShortDateString & "'"
                End Select
            Case "C1TextBox"
                Select Case Left(Control.Name, 2)
                    Case "c_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = '" & Control.Text.Replace("'", "''") & "'"
                    Case "n_"
                        WhichControl += ", @" & Right(Control.Name, Control.Name.Length - 2) & " = " & NumericSqlLiteral(CStr(Control.Text))
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Turns typed text into a SQL numeric literal. Commas become dots and the result is parsed
    ''' with the invariant culture, so "1,5" gives 1.5. Text that does not parse, such as "1.234,5"
    ''' (which becomes "1.234.5"), is emitted instead as a quoted string with doubled quotes.
    ''' </summary>
    Private Shared Function NumericSqlLiteral(ByVal text As String) As String
        Dim value As Decimal
        Dim normalized As String = text.Replace(",", ".")
        If Decimal.TryParse(normalized, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, value) Then
            Return value.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "'" & normalized.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Spells the integer part of a number in Hungarian words. The fraction is dropped with Fix,
    ''' zero gives "nulla", a leading minus adds "mínusz ", and more than 12 digits is rejected;
    ''' errors come back as message text rather than exceptions. Digits are handled from the highest
    ''' power of ten down. The tens place uses a combining or standalone form, "száz" follows a
    ''' non-zero hundreds digit, and a group word such as "ezer-" follows each non-empty thousands
    ''' group. For example, "1234" gives "egyezer-kettőszázharmincnégy".
    ''' </summary>
    Public Shared Function ConvertWord(ByVal Number As String) As String
        Try
            ' Non-numeric text makes CDbl throw, and the not-a-number message is returned. 12.9
            ' becomes "12".
            Number = Fix(CDbl(Number)).ToString
        Catch ex As Exception
            ConvertWord = "A megadott karaktersorozat nem szám!"
            Exit Function
        End Try

        If Math.Floor(CType(Number, Double)) = 0 Then
            ConvertWord = "nulla"
            Exit Function
        End If

        Try
            Dim Negative As Boolean = Left(Number, 1) = "-"
            ' Ha negatív, akkor ezt levágjuk.
            If Negative Then
                Number = Right(Number, Number.Length - 1)
                ConvertWord = "mínusz "
            End If

            '[Invariant: |pénzösszeg| < 10^12]
            If Number.Length > 12 Then
                ConvertWord = "A megadott szám túl nagy!"
                Exit Function
            End If

            Dim seged As Short
            Dim seged2 As Short
            Dim Onesm As String() = {"", "egy", "kettő", "három", "négy", "öt", "hat", "hét", "nyolc", "kilenc"}
            Dim Tensm As String() = {"", "tizen", "huszon", "harminc", "negyven", "ötven", "hatvan", "hetven", "nyolcvan", "kilencven"}
            Dim Tens As String() = {"", "tíz", "húsz", "harminc", "negyven", "ötven", "hatvan", "hetven", "nyolcvan", "kilencven"}
            'Ezrek, milliók, milliárdok tagolása
            Dim Batyuk As String() = {"", "ezer-", "millió-", "milliárd-"}
            Dim Levonas As Boolean = False

            ' i is the power of ten of the current digit. Number.Substring(Number.Length - (i +
            ' 1)) is the suffix starting at that digit, and integer division by 10^i leaves only
            ' that digit: for "1234" and i = 2, "234" \ 100 = 2.
            For i As Short = CShort(Number.Length - 1) To 0 Step -1
                ' At the tens place of each group, a following ones digit of 0 selects the
                ' standalone form, such as "húsz"; otherwise the combining form, such as "huszon",
                ' comes before the ones word.
                If (i Mod 3 = 1) Then
                    'Ha egyes számjegye is nulla, akkor a szám HUSZ, stb-re végződik, s nincs mit hozzáEGYEZTETNI.
                    If Number.Substring(Number.Length - i, 1) = "0" Then
                        ConvertWord += Tens(Number.Substring(Number.Length - (i + 1)) \ (10 ^ i))
                    Else
                        'Ha viszont nem nulla, akkor: TIZEN-valahány.
                        ConvertWord += Tensm(Number.Substring(Number.Length - (i + 1)) \ (10 ^ i))
                        '\ -... egész osztás.
                        '^-... Hatvány.
                    End If
                Else
                    ' Ones and hundreds places use the plain digit word, which is empty for 0.
                    ConvertWord += Onesm(Number.Substring(Number.Length - (i + 1)) \ (10 ^ i))
                End If

                If i > 0 Then
                    ' "száz" is appended after a non-zero hundreds digit.
                    If Number.Substring(Number.Length - 1 - i, 1) <> "0" Then
                        If i Mod 3 = 2 Then ConvertWord += "száz"
                    End If
                End If

                ' At the ones place of each higher group, the group's digits are checked. The
                ' leading group may have fewer than three, hence seged2 = (Length - 1) Mod 3. Only
                ' a group with a non-zero digit gets its word from Batyuk, so "1000000" yields
                ' "egymillió-" with no "ezer-" for the all-zero thousands group.
                If (i Mod 3 = 0) And (i > 0) Then
                    ' Megállapítjuk azt, hogy, van-e a csoportban legalább egy nem nulla szám.
                    ' Ha van, akkor a csoport után ezer-, millió- vagy milliárd- kerül.
                    If ((Number.Length - 1) \ 3) = (i \ 3) Then
                        seged2 = CShort((Number.Length - 1) Mod 3)
                    Else
                        seged2 = 2
                    End If
                    For seged = 0 To seged2
                        If Number.Substring(Number.Length - 1 - i - seged, 1) <> "0" Then
                            Levonas = True
                            Exit For
                        End If
                    Next
                    If Levonas Then
                        ConvertWord += Batyuk(CInt(i / 3))
                        Levonas = False
                    End If
                End If
            Next
        Catch ex As Exception
            ConvertWord = "Hiba a konvertáláskor! " & ex.ToString
            Exit Function
        End Try
        ' Drops the trailing hyphen that remains when a group word ends the number, as in
        ' "egymillió-".
        If Right(ConvertWord, 1) = "-" Then ConvertWord = Left(ConvertWord, ConvertWord.Length - 1)
        ConvertWord = ConvertWord
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when there is no row. The connection
    ''' is built from ConnectionString and closed in Finally, and adapterTimeout -1 means
    ''' DataAdapterTimeout is used. On a caught error the dialog is shown and Nothing is returned,
    ''' which callers' CInt or CBool turn into 0 or False.
    ''' </summary>
    Public Shared Function ExecuteScalar(ByVal CommandText As String, Optional ByVal Connection As SqlClient.SqlConnection = Nothing, Optional ByVal NoCatch As Boolean = False, Optional ByVal adapterTimeout As Integer = -1) As Object
        Dim SqlCommand As New SqlClient.SqlCommand(CommandText, New SqlClient.SqlConnection(Globals.ConnectionString))
        SqlCommand.CommandType = CommandType.Text
        If adapterTimeout = -1 Then
            SqlCommand.CommandTimeout = DataAdapterTimeout
        Else
            SqlCommand.CommandTimeout = adapterTimeout
        End If
        Try
            SqlCommand.Connection.Open()
            ExecuteScalar = SqlCommand.ExecuteScalar
        Catch ex As Exception
            If NoCatch Then
                Throw
            Else
                Log(ex, "Hiba lekérdezés közben!", "Globals.vb", CommandText)
            End If
        Finally
            SqlCommand.Connection.Close()
            SqlCommand.Connection.Dispose()
            SqlCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reduces a name to an upper-case key of digits and unaccented letters. Accented capitals map
    ''' to their plain letter, and every other character, including spaces and punctuation, is
    ''' dropped. For example, "Ab-É1" gives "ABE1".
    ''' </summary>
    Public Shared Function NameCompression(ByVal Name As String) As String
        Dim t(), NonAccentChars() As String
        Dim i As Integer
        t = New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Ö", "Ü", "Ó", "Q", "W", "E", "R", "T", "Z", "U", "I", "O", "P", "Ő", "Ú", "A", "S", "D", "F", "G", "H", "J", "K", "L", "É", "Á", "Ű", "Í", "Y", "X", "C", "V", "B", "N", "M"}
        NonAccentChars = New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "O", "U", "O", "Q", "W", "E", "R", "T", "Z", "U", "I", "O", "P", "O", "U", "A", "S", "D", "F", "G", "H", "J", "K", "L", "E", "A", "U", "I", "Y", "X", "C", "V", "B", "N", "M"}
        Name = Name.ToUpper
        For i = 0 To Name.Length - 1
            If (System.Array.IndexOf(Of String)(t, Name.Substring(i, 1))) > -1 Then
                ' Replace swaps every occurrence of the character at once, one character for one,
                ' so the length stays constant and later indexes stay valid.
                Name = Name.Replace(t(Array.IndexOf(t, Name.Substring(i, 1))), NonAccentChars(Array.IndexOf(t, Name.Substring(i, 1))))
            Else
                ' Unknown characters become spaces so the length is kept during the loop; all
                ' spaces are removed at the end.
                Name = Name.Replace(Name.Substring(i, 1), " ")
            End If
        Next
        Return Name.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Fills and returns a DataTable: the caller's table when one is given (rows are appended, not
    ''' cleared), otherwise a new one. With a transaction, the command runs on the transaction's
    ''' connection and joins it. Otherwise it uses a new connection from ConnectionString, which the
    ''' data adapter opens and closes itself.
    ''' </summary>
    Public Shared Function ExecuteReader(ByVal CommandText As String, Optional ByVal Connection As SqlClient.SqlConnection = Nothing, Optional ByVal DataTable As DataTable = Nothing, Optional ByVal NoCatch As Boolean = False, Optional ByVal MyTransAction As SqlClient.SqlTransaction = Nothing, Optional ByVal adapterTimeout As Integer = -1) As DataTable
        Dim SqlCommand As SqlClient.SqlCommand
        If Not IsNothing(MyTransAction) Then
            SqlCommand = New SqlClient.SqlCommand(CommandText, MyTransAction.Connection)
            SqlCommand.Transaction = MyTransAction
        Else
            SqlCommand = New SqlClient.SqlCommand(CommandText, New SqlClient.SqlConnection(Globals.ConnectionString))
        End If
        If adapterTimeout = -1 Then
            SqlCommand.CommandTimeout = DataAdapterTimeout
        Else
            SqlCommand.CommandTimeout = adapterTimeout
        End If

        Dim SqlDataAdapter As New SqlClient.SqlDataAdapter(SqlCommand)
        Try
            ' The result is assigned before Fill, so after a caught error the caller still gets
            ' the table, possibly partly filled, rather than Nothing.
            If IsNothing(DataTable) Then
                ExecuteReader = New DataTable
            Else
                ExecuteReader = DataTable
            End If
            SqlDataAdapter.Fill(ExecuteReader)
        Catch ex As Exception
            If NoCatch Then
                Throw
            Else
                Log(ex, "Hiba lekérdezés közben!", "Globals.vb", CommandText)
            End If
        Finally
        End Try
    End Function

    ''' <summary>
    ''' SHA-1 hash of the string's UTF-16 bytes from Encoding.Unicode; the result is 20 bytes.
    ''' </summary>
    Public Shared Function GetDolphyHash(ByVal inputstr As String) As Byte()
        Dim HashCSP As New System.Security.Cryptography.SHA1CryptoServiceProvider
        GetDolphyHash = HashCSP.ComputeHash(System.Text.Encoding.Unicode.GetBytes(inputstr))
    End Function

    ''' <summary>
    ''' Renders bytes as a SQL binary literal: "0x" followed by two upper-case hex digits per byte,
    ''' so bytes 10 and 255 give "0x0AFF". The array has 2 + 2n slots because VB array bounds are
    ''' inclusive.
    ''' </summary>
    Public Shared Function Hash2Str(ByVal inputhash() As Byte) As String
        Dim t(1 + inputhash.Length * 2) As Char
        Dim codevalue As String
        Dim idx As Integer = 2
        t(0) = "0"c
        t(1) = "x"c
        For Each chrCode As Byte In inputhash
            codevalue = Hex(chrCode)
            ' Hex drops the leading zero for values below 16, so it is added back to keep two
            ' digits per byte.
            If (codevalue.Length = 1) Then
                t(idx) = "0"c
                t(idx + 1) = codevalue.Chars(0)
            Else
                t(idx) = codevalue.Chars(0)
                t(idx + 1) = codevalue.Chars(1)
            End If
            idx += 2
        Next
        Return CStr(t)
    End Function

    ''' <summary>
    ''' Looks up a cached message by ID in MessageTable and returns its Hungarian text. A missing
    ''' row, or a blank language column, falls back to a fixed "no error message" text in that
    ''' language.
    ''' </summary>
    Public Shared Function GetMessage(ByVal Message_UniId As Integer) As String
        Dim r() As DataRow = MessageTable.Select("mess_UniId = " & Message_UniId.ToString)
        Dim m As Message
        If r.Length > 0 Then
            With r(0)
                m = New Message( _
                    IIf(.Item("mess_NameHUN").ToString.Trim.Length > 0, .Item("mess_NameHUN"), "Nincs hibaüzenet!"), _
                    IIf(.Item("mess_NameGER").ToString.Trim.Length > 0, .Item("mess_NameGER"), "Keine Fehlermeldung!"), _
                    IIf(.Item("mess_NameENG").ToString.Trim.Length > 0, .Item("mess_NameENG"), "No error message!"))
            End With
        Else
            m = New Message("Nincs hibaüzenet!", "Keine Fehlermeldung!", "No error message!")
        End If
        Return m.Hungarian
    End Function

    ''' <summary>
    ''' Maps an exception to a short Hungarian user message by its exact type name, so derived types
    ''' such as ArgumentNullException get the generic message.
    ''' </summary>
    Public Shared Function Ex2Msg(ByVal ex As System.Exception) As String
        If ex.GetType.ToString.Equals("System.Data.SqlClient.SqlException") Then
            Return "SQL hiba."
        ElseIf ex.GetType.ToString.Equals("System.InvalidCastException") Then
            Return "Illegális konverzióra történt kísérlet."
        ElseIf ex.GetType.ToString.Equals("System.ArgumentException") Then
            Return "Hibás paraméterezés."
        Else
            Return "Ismeretlen hiba történt."
        End If
    End Function

#Region "Convert Str"
    ''' <summary>
    ''' Replaces Hungarian accented vowels with plain ones in both cases. Each Replace swaps all
    ''' occurrences one character for one, so the loop index stays valid.
    ''' </summary>
    Public Shared Function WithoutAccent(ByVal Str As String) As String
        Dim AccentChars() As String = New String() {"Ö", "Ü", "Ó", "Ő", "Ú", "É", "Á", "Ű", "Í", "ö", "ü", "ó", "ő", "ú", "é", "á", "ű", "í"}
        Dim NonAccentChars() As String = New String() {"O", "U", "O", "O", "U", "E", "A", "U", "I", "o", "u", "o", "o", "u", "e", "a", "u", "i"}
        For i As Int16 = 0 To (Str.Length - 1)
            If (System.Array.IndexOf(Of String)(AccentChars, Str.Substring(i, 1))) > -1 Then
                Str = Str.Replace(Str.Substring(i, 1), NonAccentChars(System.Array.IndexOf(Of String)(AccentChars, Str.Substring(i, 1))))
            End If
        Next
        Return Str
    End Function

    ''' <summary>
    ''' Formats as month/day/year hour:minute:second.millisecond. Only the milliseconds are
    ''' zero-padded, to three digits.
    ''' </summary>
    Public Shared Function DateTime2SQL(ByVal dt As DateTime) As String
        Return dt.Month.ToString & "/" & dt.Day.ToString & "/" & dt.Year.ToString & " " & dt.Hour.ToString & ":" & dt.Minute.ToString & ":" & dt.Second.ToString & "." & dt.Millisecond.ToString.PadLeft(3, "0"c)
    End Function

    ''' <summary>
    ''' Builds a display table of financial documents for a form and record ID. Depending on
    ''' FormName, it loads cash receipts, plus invoices and supplier bills for isfReservation. Each
    ''' row gets a type label, a number with a two-digit year suffix, a signed price with its
    ''' currency, and a base price suffixed with PriceBaseCurrencyName. Receipts with cashrec_storno
    ''' set are excluded. An unlisted form name yields an empty table that still has its columns.
    ''' </summary>
    Public Shared Function GetFinanceTableFor(ByVal FormName As String, ByVal ID As Integer, ByVal PriceBaseCurrencyName As String, Optional connection As SqlClient.SqlConnection = Nothing) As DataTable
        Dim CashRegisterTable As New DataTable
        Dim InvoiceTable As New DataTable
        Dim SupplierTable As New DataTable
        Dim FinanceTable As New DataTable("Finance")
        FinanceTable.Columns.Add("cashrec_UniId", GetType(Integer))
        FinanceTable.Columns.Add("inv_UniId", GetType(Integer))
        FinanceTable.Columns.Add("supp_UniId", GetType(Integer))
        FinanceTable.Columns.Add("Type", GetType(String))
        FinanceTable.Columns.Add("Number", GetType(String))
        FinanceTable.Columns.Add("Price", GetType(String))
        FinanceTable.Columns.Add("PriceBase", GetType(String))
        FinanceTable.Columns.Add("Date", GetType(String))
        FinanceTable.Columns.Add("cashrec_BankReceiptNumber", GetType(String))
        Dim Sign As Short
        Select Case FormName
            ' Selects receipts paid on the invoice itself or on invoices that point to it through
            ' inv_inv_UniId_Advance.
            Case "isfInvoice"
                ExecuteReader("SELECT tokentype_Name, cashreg_cashregtype_UniId, cashreg_InOut, cashrec_UniId, cashrec_Number, cashrec_Date, cashrec_PriceSum, cashrec_PriceBase, cashrec_Storno, curr_Name, cashrec_BankReceiptNumber " & _
                    "FROM  istCashRegister, istCurrency, istInvoice, istCashReceipt LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId " & _
                    "WHERE cashrec_inv_UniId=inv_UniId AND cashrec_storno=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId AND " & _
                    "(cashrec_inv_UniId=" & ID.ToString & " OR inv_inv_UniId_Advance=" & ID.ToString & ") ORDER BY cashrec_Date", connection, CashRegisterTable)
                Sign = 1
            ' Supplier receipts use sign -1, so their amounts appear with the opposite sign to the
            ' invoice case.
            Case "isfSupplier"
                Sign = -1
                ExecuteReader("SELECT tokentype_Name, cashreg_cashregtype_UniId, cashreg_InOut, cashrec_UniId, cashrec_Number, cashrec_Date, cashrec_PriceSum, cashrec_PriceBase, cashrec_Storno, curr_Name, cashrec_BankReceiptNumber " & _
                    "FROM  istCashRegister, istCurrency,istCashReceipt LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId " & _
                    "WHERE cashrec_storno=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId AND cashrec_supp_UniId=" & ID.ToString & " ORDER BY cashrec_Date", connection, CashRegisterTable)
            ' No query runs and Sign stays 0, so this form name yields an empty table.
            Case "isfInsuranceInvoice"
            Case "isfReservation"
                ExecuteReader("SELECT tokentype_Name, cashreg_cashregtype_UniId, cashreg_InOut, cashrec_UniId, cashrec_Number, cashrec_Date, cashrec_PriceSum, cashrec_PriceBase, cashrec_Storno, curr_Name, cashrec_BankReceiptNumber " & _
                    "FROM istCashRegister, istCurrency,istCashReceipt LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId " & _
                    "WHERE cashrec_storno=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId AND cashrec_res_TechId=" & ID.ToString & " ORDER BY cashrec_Date", connection, CashRegisterTable)
                ExecuteReader("SELECT inv_UniId, invtype_Name, inv_Number, inv_Price, inv_MakeOutDate, curr_Name  FROM istInvoice, istInvoiceType, istCurrency WHERE inv_invtype_UniId=invtype_UniId AND curr_UniId=inv_curr_UniId AND inv_res_TechId=" & ID.ToString & " ORDER BY inv_MakeOutDate", connection, InvoiceTable)
                ' Both supplier queries append to the same table: first the bills tied directly to
                ' the reservation, then the bills whose detail lines carry the reservation's
                ' number.
                ExecuteReader("SELECT supp_UniId, supptype_Name, supp_Number, supp_Price, supp_MakeOutDate, curr_Name  FROM istSupplier, istSupplierType, istCurrency WHERE supp_supptype_UniId=supptype_UniId AND curr_UniId=supp_curr_UniId AND supp_res_TechId=" & ID.ToString & " ORDER BY supp_MakeOutDate", Nothing, SupplierTable)
                ExecuteReader("SELECT supp_UniId, supptype_Name, supp_Number, suppdet_NetPrice+suppdet_VATPrice AS supp_Price, supp_MakeOutDate, curr_Name FROM istSupplier, istSupplierType, istCurrency, istSupplierDetail WHERE supp_supptype_UniId=supptype_UniId AND curr_UniId=supp_curr_UniId AND CAST(suppdet_reservationnumber as bigint) IN (SELECT CAST(res_Number AS bigint) from istReservation WHERE res_TechId=" & ID.ToString & ") AND suppdet_supp_UniId=supp_uniid ORDER BY supp_MakeOutDate", Nothing, SupplierTable)
                Sign = 1
            ' Selects receipts for the reservation that are tied to no invoice, supplier bill or
            ' insurance invoice.
            Case "Reservation"
                ExecuteReader("SELECT tokentype_Name, cashreg_cashregtype_UniId, cashreg_InOut, cashrec_UniId, cashrec_Number, cashrec_Date, cashrec_PriceSum, cashrec_PriceBase, cashrec_Storno, curr_Name, cashrec_BankReceiptNumber " & _
                    "FROM  istCashRegister, istCurrency,istCashReceipt LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId " & _
                    "WHERE cashrec_inv_UniId=0 AND cashrec_supp_UniId=0 AND cashrec_insinv_UniId=0 AND cashrec_storno=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId AND cashrec_res_TechId=" & ID.ToString & " ORDER BY cashrec_Date", connection, CashRegisterTable)
                Sign = 1
        End Select
        If CashRegisterTable.Rows.Count > 0 Then
            Dim i As Short
            For i = CShort(0) To CShort(CashRegisterTable.Rows.Count - (1))
                Dim MinusValue As Short = Sign
                Dim rowNEW As DataRow = FinanceTable.NewRow
                rowNEW.Item("cashrec_UniId") = CashRegisterTable.Rows(i).Item("cashrec_UniId")
                rowNEW.Item("inv_UniId") = 0
                rowNEW.Item("supp_UniId") = 0
                ' Only cash-register type 1 distinguishes direction: an incoming receipt keeps
                ' Sign and an outgoing one flips it. On isfSupplier, for example, an outgoing
                ' receipt gets -1 * -1 = 1. Other types keep Sign, and an unlisted type leaves
                ' Type unset.
                Select Case CashRegisterTable.Rows(i).Item("cashreg_cashregtype_UniId")
                    Case 1
                        If CBool(CashRegisterTable.Rows(i).Item("cashreg_InOut")) Then
                            rowNEW.Item("Type") = "Bevételi pénztárbizonylat"
                            MinusValue = Sign
                        Else
                            rowNEW.Item("Type") = "Kiadási pénztárbizonylat"
                            MinusValue = CShort(-1 * Sign)
                        End If
                    Case 2
                        rowNEW.Item("Type") = "Átutalás"
                    Case 3
                        rowNEW.Item("Type") = CashRegisterTable.Rows(i).Item("tokentype_Name")
                    Case 4
                        rowNEW.Item("Type") = "Hitelkártya"
                    Case 5
                        rowNEW.Item("Type") = "Hitelkártya CRS"
                    Case 9
                        rowNEW.Item("Type") = "Hitelkártya fapad"
                    Case 10
                        rowNEW.Item("Type") = "Kézi pénztár"
                End Select
                ' The number gets a two-digit year suffix, because Remove(0, 2) drops the first
                ' two digits of a four-digit year.
                rowNEW.Item("Number") = CashRegisterTable.Rows(i).Item("cashrec_Number") + "/" + CDate(CashRegisterTable.Rows(i).Item("cashrec_Date")).Year.ToString.Remove(0, 2)
                rowNEW.Item("Date") = CDate(CashRegisterTable.Rows(i).Item("cashrec_Date")).ToShortDateString
                rowNEW.Item("Price") = (MinusValue * CashRegisterTable.Rows(i).Item("cashrec_PriceSum")).ToString + " " + CashRegisterTable.Rows(i).Item("curr_Name")
                rowNEW.Item("PriceBase") = (MinusValue * CashRegisterTable.Rows(i).Item("cashrec_PriceBase")).ToString & " " & PriceBaseCurrencyName
                rowNEW.Item("cashrec_BankReceiptNumber") = CashRegisterTable.Rows(i).Item("cashrec_BankReceiptNumber")
                FinanceTable.Rows.Add(rowNEW)
            Next
        End If
        If FormName = "isfReservation" Then
            If InvoiceTable.Rows.Count > 0 Then
                Dim i As Short
                For i = CShort(0) To CShort(InvoiceTable.Rows.Count - (1))
                    Dim rowNEW As DataRow = FinanceTable.NewRow
                    rowNEW.Item("cashrec_UniId") = 0
                    rowNEW.Item("supp_UniId") = 0
                    rowNEW.Item("inv_UniId") = InvoiceTable.Rows(i).Item("inv_UniId")
                    rowNEW.Item("Type") = InvoiceTable.Rows(i).Item("invtype_Name")
                    rowNEW.Item("Number") = InvoiceTable.Rows(i).Item("inv_Number") + "/" + CDate(InvoiceTable.Rows(i).Item("inv_MakeOutDate")).Year.ToString.Remove(0, 2)
                    rowNEW.Item("Date") = CDate(InvoiceTable.Rows(i).Item("inv_MakeOutDate")).ToShortDateString
                    rowNEW.Item("Price") = InvoiceTable.Rows(i).Item("inv_Price").ToString + " " + InvoiceTable.Rows(i).Item("curr_Name")
                    ' Invoice and supplier rows repeat their own-currency price in PriceBase; no
                    ' conversion is applied.
                    rowNEW.Item("PriceBase") = InvoiceTable.Rows(i).Item("inv_Price").ToString + " " + InvoiceTable.Rows(i).Item("curr_Name")
                    rowNEW.Item("cashrec_BankReceiptNumber") = ""
                    FinanceTable.Rows.Add(rowNEW)
                Next
            End If
            If SupplierTable.Rows.Count > 0 Then
                Dim i As Short
                For i = CShort(0) To CShort(SupplierTable.Rows.Count - (1))
                    Dim rowNEW As DataRow = FinanceTable.NewRow
                    rowNEW.Item("cashrec_UniId") = 0
                    rowNEW.Item("inv_UniId") = 0
                    rowNEW.Item("supp_UniId") = SupplierTable.Rows(i).Item("supp_UniId")
                    rowNEW.Item("Type") = SupplierTable.Rows(i).Item("supptype_Name")
                    rowNEW.Item("Number") = SupplierTable.Rows(i).Item("supp_Number")
                    rowNEW.Item("Date") = CDate(SupplierTable.Rows(i).Item("supp_MakeOutDate")).ToShortDateString
                    rowNEW.Item("Price") = SupplierTable.Rows(i).Item("supp_Price").ToString + " " + SupplierTable.Rows(i).Item("curr_Name")
                    rowNEW.Item("PriceBase") = SupplierTable.Rows(i).Item("supp_Price").ToString + " " + SupplierTable.Rows(i).Item("curr_Name")
                    rowNEW.Item("cashrec_BankReceiptNumber") = ""
                    FinanceTable.Rows.Add(rowNEW)
                Next
            End If
        End If

        Return FinanceTable
    End Function

    ''' <summary>
    ''' DBNull becomes 0; any other value must convert with CDec.
    ''' </summary>
    Public Shared Function DBNull2Zero(ByVal Value As Object) As Decimal
        If Value Is DBNull.Value Then
            Return Decimal.Zero
        Else
            Return CDec(Value)
        End If
    End Function

#End Region

    ''' <summary>
    ''' Formats one column of a row as a SQL value followed by a comma, for building a VALUES list.
    ''' DBNull becomes NULL, text is quoted with doubled quotes, dates go through DateTime2SQL,
    ''' booleans become 1 or 0, decimals get a dot, and other values use ToString.
    ''' </summary>
    Public Shared Function DCtoSQLcol(ByVal dr As DataRow, ByVal dc As DataColumn) As String
        If IsDBNull(dr.Item(dc.ColumnName)) Then
            Return "NULL,"
        ElseIf Type.GetTypeCode(dc.DataType) = TypeCode.String Then
            Return "'" & dr.Item(dc.ColumnName).ToString.Replace("'", "''") & "',"
        ElseIf Type.GetTypeCode(dc.DataType) = TypeCode.DateTime Then
            Return "'" & DateTime2SQL(CType(dr.Item(dc.ColumnName), DateTime)) & "',"
        ElseIf Type.GetTypeCode(dc.DataType) = TypeCode.Boolean Then
            Return IIf(CBool(dr.Item(dc.ColumnName)), "1,", "0,")
        ElseIf Type.GetTypeCode(dc.DataType) = TypeCode.Decimal Then
            Return dr.Item(dc.ColumnName).ToString.Replace(",", ".") & ","
        ElseIf dr.Item(dc.ColumnName).ToString.Equals("System.Byte[]") Then
            Return Hash2Str(CType(dr.Item(dc.ColumnName), Byte())) & ","
        Else
            Return dr.Item(dc.ColumnName).ToString & ","
        End If
    End Function

    ''' <summary>
    ''' True when the rule is in PermissionTable or the logged-in user ID is 1. The lookup is in
    ''' memory, so it reflects the last LoadPermissions call.
    ''' </summary>
    Public Shared Function GetAccess(ByVal RuleID As Integer, Optional ByVal Connection As SqlClient.SqlConnection = Nothing) As Boolean
        If (PermissionTable.Select("rule_UniId = " & RuleID.ToString).Length > 0) Or (UserTechIdLogged = 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when a membership row exists. ExecuteScalar returns Nothing both when there is no row
    ''' and after a logged failure, and both count as not in the group.
    ''' </summary>
    Public Shared Function UserIsInGroup(ByVal UserTechId As Integer, ByVal GroupID As Integer) As Boolean
        Dim IsInGroup As Boolean
        Try
            IsInGroup = Not IsNothing(ExecuteScalar("SELECT usergroup_group_UniId FROM istUserGroup WHERE usergroup_user_TechId=" + UserTechId.ToString + " AND usergroup_group_UniId=" + GroupID.ToString))
        Catch
            IsInGroup = False
        End Try
        Return IsInGroup
    End Function

    ''' <summary>
    ''' Returns a quoted month/day/year literal without padding or time. DBNull and
    ''' DateTime.MinValue both become SQL null.
    ''' </summary>
    Public Shared Function Date2SqlStr(ByVal [Date] As Object) As String
        If Not IsDBNull([Date]) AndAlso CDate([Date]) <> DateTime.MinValue Then
            Dim DateValue As Date = CDate([Date])
            Return "'" & DateValue.Month.ToString & "/" & DateValue.Day.ToString & "/" & DateValue.Year.ToString & "'"
        Else
            Return "null"
        End If
    End Function

    ''' <summary>
    ''' Same layout as Date2SqlStr, but month and day are zero-padded to two digits and there is no
    ''' null handling.
    ''' </summary>
    Public Shared Function Date2SqlStrExact(ByVal d As Date) As String
        Dim nday As String = Right("0" & d.Day.ToString(), 2)
        Dim nmonth As String = Right("0" & d.Month.ToString(), 2)
        Dim year As String = d.Year.ToString
        Return "'" + nmonth + "/" + nday + "/" + year + "'"
    End Function

    ''' <summary>
    ''' Optimistic concurrency check: counts rows with the key whose timestamp column differs from
    ''' the value read earlier, which is rendered as a 0x literal. True means the row changed after
    ''' it was read; a deleted row or a failed query gives False.
    ''' </summary>
    Public Shared Function CheckConcurrencyForUniId(ByVal TableName As String, ByVal TSField As String, ByVal TSValue() As Byte, ByVal KeyField As String, ByVal KeyValue As Integer) As Boolean
        Return ExecuteScalar("SELECT ISNULL(COUNT(*),0) FROM " & TableName & " WHERE " & TSField & "<>" & Hash2Str(TSValue) & " AND " & KeyField & "=" & KeyValue.ToString) > 0
    End Function

    ''' <summary>
    ''' True when a row with the same TechId has a UniId greater than the one given; a failed query
    ''' gives False.
    ''' </summary>
    Public Shared Function CheckConcurrencyForTechId(ByVal TableName As String, ByVal TechIdField As String, ByVal TechIdValue As Integer, ByVal UniIdField As String, ByVal UniIdValue As Integer) As Boolean
        Return ExecuteScalar("SELECT ISNULL(COUNT(*),0) FROM " & TableName & " WHERE " & TechIdField & "=" & TechIdValue.ToString & " AND " & UniIdField & ">" & UniIdValue.ToString) > 0
    End Function

    ''' <summary>
    ''' Splits a line of double-quoted, comma-separated fields. Each "," boundary is reduced to one
    ''' quote, the outer quotes are removed, and the text is split on quotes. "a","b" gives a and b,
    ''' and an empty field stays as an empty element. Commas inside a field are kept, but a quote
    ''' inside a field would split it.
    ''' </summary>
    Public Shared Function ParseRefDataLine(ByVal line As String) As String()
        line = line.Replace(Chr(34) + "," + Chr(34), Chr(34))
        If line.StartsWith(Chr(34)) Then line = line.Remove(0, 1)
        If line.EndsWith(Chr(34)) Then line = line.Remove(line.Length - 1, 1)
        Return line.Split(Chr(34))
    End Function

    ''' <summary>
    ''' Packs the 13 module flags into bits 12 (Complaint) down to 0 (Reservation), then XORs them
    ''' with a seed derived from the center ID, (ID * 10000) Mod 8192. Center ID 1 gives seed 1808,
    ''' so Reservation plus Finance (bits 0 and 1, value 3) encode as 3 Xor 1808 = 1811. IDs above
    ''' 214748 overflow the Integer multiplication and throw.
    ''' </summary>
    Public Shared Function EncodeModulesCode(ByVal mods As ProgramModulesStruct, ByVal center_nutra_UniId As Integer) As Integer
        Dim seed As Integer
        Dim enc As Integer

        seed = (center_nutra_UniId * 10000) Mod CInt(2 ^ 13)

        enc = 0
        If mods.Complaint Then enc += CInt(2 ^ 12)
        If mods.HR Then enc += CInt(2 ^ 11)
        If mods.Stock Then enc += CInt(2 ^ 10)
        If mods.B2C Then enc += CInt(2 ^ 9)
        If mods.B2B Then enc += CInt(2 ^ 8)
        If mods.LeadersInfo Then enc += CInt(2 ^ 7)
        If mods.Insurance Then enc += CInt(2 ^ 6)
        If mods.BookKeeping Then enc += CInt(2 ^ 5)
        If mods.FlightTickets Then enc += CInt(2 ^ 4)
        If mods.Travelin Then enc += CInt(2 ^ 3)
        If mods.Travelmaking Then enc += CInt(2 ^ 2)
        If mods.Finance Then enc += CInt(2 ^ 1)
        If mods.Reservation Then enc += CInt(2 ^ 0)

        Return enc Xor seed
    End Function

    ''' <summary>
    ''' Reverses EncodeModulesCode with the same seed, since XOR restores the bit pattern: 1811 Xor
    ''' 1808 = 3 for center ID 1. A code of 0 always returns a struct with every flag False, without
    ''' applying the seed.
    ''' </summary>
    Public Shared Function DecodeModulesCode(ByVal code As Integer, ByVal center_NUtra_UniId As Integer) As ProgramModulesStruct
        Dim seed As Integer
        Dim dec As Integer
        Dim ret As New ProgramModulesStruct

        seed = (center_NUtra_UniId * 10000) Mod CInt(2 ^ 13)

        dec = code Xor seed

        If Not (code = 0) Then
            ret.Reservation = ((dec And CInt(2 ^ 0)) <> 0)
            ret.Finance = ((dec And CInt(2 ^ 1)) <> 0)
            ret.Travelmaking = ((dec And CInt(2 ^ 2)) <> 0)
            ret.Travelin = ((dec And CInt(2 ^ 3)) <> 0)
            ret.FlightTickets = ((dec And CInt(2 ^ 4)) <> 0)
            ret.BookKeeping = ((dec And CInt(2 ^ 5)) <> 0)
            ret.Insurance = ((dec And CInt(2 ^ 6)) <> 0)
            ret.LeadersInfo = ((dec And CInt(2 ^ 7)) <> 0)
            ret.B2B = ((dec And CInt(2 ^ 8)) <> 0)
            ret.B2C = ((dec And CInt(2 ^ 9)) <> 0)
            ret.Stock = ((dec And CInt(2 ^ 10)) <> 0)
            ret.HR = ((dec And CInt(2 ^ 11)) <> 0)
            ret.Complaint = ((dec And CInt(2 ^ 12)) <> 0)
        End If


        Return ret
    End Function

    ''' <summary>
    ''' Returns the first address DNS gives for this host. Unlike GetHostnameAndIpAddress, a failed
    ''' lookup or an empty list throws.
    ''' </summary>
    Public Shared Function GetIPAddress() As String
        Dim hostinfo As System.Net.IPHostEntry = _
        System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName)

        Return hostinfo.AddressList(0).ToString()
    End Function

    ''' <summary>
    ''' Creates the NutraService web-service client for a center row, with its URL taken from
    ''' center_NUraIP. A fresh cookie container keeps session cookies across calls on this instance,
    ''' and the timeout is 300000 ms, which is five minutes.
    ''' </summary>
    Public Shared Function SetUpNutraService(ByVal CenterRow As DataRow) As CaltaVik.hu.caltavik.nutra.NutraService
        Dim ns As New CaltaVik.hu.caltavik.nutra.NutraService
        Dim cookies As New System.Net.CookieContainer

        ns.Url = CenterRow.Item("center_NUraIP")
        Dim ProxyHost As String
        Dim ProxyPort As Integer
        Dim ProxyUser As String
        Dim ProxyPass As String
        ' An explicit proxy is built only when a host and a positive port are set, with
        ' credentials added only if a login is given. Otherwise the system default proxy is used.
        If (CenterRow.Item("center_ProxyHost").Length > 0) And (CenterRow.Item("center_ProxyPort") > 0) Then
            ProxyHost = CenterRow.Item("center_ProxyHost")
            ProxyPort = CenterRow.Item("center_ProxyPort")
            ProxyUser = CenterRow.Item("center_ProxyLogin")
            ProxyPass = CenterRow.Item("center_ProxyPassword")
            Dim wp As New System.Net.WebProxy(ProxyHost, ProxyPort)
            If ProxyUser.Length > 0 Then
                wp.Credentials = New System.Net.NetworkCredential(ProxyUser, ProxyPass)
            End If
            ns.Proxy = wp
        Else
            ns.Proxy = System.Net.WebProxy.GetDefaultProxy
        End If
        If ns.Proxy.GetProxy(New Uri(ns.Url)).ToString <> ns.Url Then
            Dim Message As String = "Using "
            If Not IsNothing(ns.Proxy.Credentials) Then Message += "auth"
        End If

        ns.CookieContainer = cookies
        ns.Timeout = 300000
        Return ns

    End Function

    ''' <summary>
    ''' Returns the VAT entry valid on the fulfilment date. When a change is recorded from this
    ''' VAT's TechId and the date is on or after the change date, the newest UniId of the target
    ''' TechId is returned; otherwise the given ID comes back. Only the first change row returned is
    ''' considered.
    ''' </summary>
    Public Shared Function GetVATUniId(ByVal vat_UniId As Integer, ByVal FulFilmentDate As DateTime) As Integer
        Dim dt As New DataTable
        ExecuteReader("SELECT * FROM istVATChange, istVAT WHERE vatchange_vat_TechId_From=vat_TechId AND vat_UniId=" & vat_UniId.ToString, Nothing, dt)
        If (dt.Rows.Count = 0) Then Return vat_UniId
        If FulFilmentDate >= dt.Rows(0).Item("vatchange_Date") Then
            Return CInt(ExecuteScalar("SELECT TOP 1 vat_UniId FROM istVAT WHERE vat_TechId=" & dt.Rows(0).Item("vatchange_vat_TechId_To").ToString & " ORDER BY vat_UniId DESC"))
        Else
            Return vat_UniId
        End If
    End Function

#Region "String to number"

    ''' <summary>
    ''' Parses with en-US rules (dot for decimals, comma for thousands), so "1,234.5" gives 1234.5;
    ''' any failure gives 0.
    ''' </summary>
    Public Shared Function str2dbl(ByVal s As String) As Double
        Try
            Return Double.Parse(s, System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Parses an integer in the current culture; any failure gives 0.
    ''' </summary>
    Public Shared Function str2int32(ByVal s As String) As Integer
        Try
            Return Integer.Parse(s)
        Catch ex As Exception
            Return 0
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Builds a filter that matches any pay mode in the table: types 1 and 3 give "paymode_UniId=1
    ''' OR paymode_UniId=3". The trailing four-character " OR " is trimmed, and an empty table gives
    ''' an empty filter.
    ''' </summary>
    Public Shared Function GetPaymodeFilter(ByVal _CashRegisterTable As DataTable) As String
        Dim filter As String = ""
        For Each row As DataRow In _CashRegisterTable.Rows
            filter += "paymode_UniId=" & row("cashreg_cashregtype_UniId").ToString & " OR "
        Next
        If filter.Length > 0 Then
            filter = filter.Substring(0, filter.Length - 4)
        End If
        Return filter
    End Function

    ''' <summary>
    ''' Returns active insurance companies with at least one active card range covering the server's
    ''' current time; a null start or end date leaves that side open.
    ''' </summary>
    Public Shared Function GetAvailableInsuranceCompanies() As DataTable
        Dim sql As String

        sql = "select distinct insco_TechId, insco_Name, insco_CompanyName " & _
              "from istInsuranceCompany, istInsuranceCardRange " & _
              "where insco_SysActive=1 and inscardrange_SysActive=1 and insco_TechId=inscardrange_insco_TechId and ((inscardrange_DateFrom<=GETDATE() or inscardrange_DateFrom is null) and (GETDATE()<=inscardrange_DateTo or inscardrange_DateTo IS NULL))"

        Return Globals.ExecuteReader(sql)
    End Function


    ''' <summary>
    ''' Counts controls under obj that carry an ErrorProvider message, recursing into children
    ''' first. With a filter on, a hidden or disabled control is skipped together with its whole
    ''' subtree. With blink True, each error is cleared and set again, so the provider treats it as
    ''' newly set.
    ''' </summary>
    Public Shared Function GetObjectErrorCounter(obj As Object, errorprov As Windows.Forms.ErrorProvider, blink As Boolean, OnlyVisible As Boolean, OnlyEnabled As Boolean) As Integer
        Dim c As Integer = 0
        For Each ctl As Object In obj.Controls
            If (Not OnlyVisible Or ctl.visible) And (Not OnlyEnabled Or ctl.enabled) Then
                c += Globals.GetObjectErrorCounter(ctl, errorprov, blink, OnlyVisible, OnlyEnabled)
                If errorprov.GetError(ctl).Length > 0 Then
                    If blink Then
                        Dim err As String = errorprov.GetError(ctl)
                        errorprov.SetError(ctl, "")
                        errorprov.SetError(ctl, err)
                    End If
                    c += 1
                End If
            End If
        Next
        Return c
    End Function

    ''' <summary>
    ''' Clears every ErrorProvider message under obj, with the same visibility and enabled filtering
    ''' as GetObjectErrorCounter, and returns how many were cleared.
    ''' </summary>
    Public Shared Function ClearErrorsRecursive(obj As Object, errorprov As Windows.Forms.ErrorProvider, OnlyVisible As Boolean, OnlyEnabled As Boolean) As Integer
        Dim c As Integer = 0
        For Each ctl As Object In obj.Controls
            If (Not OnlyVisible Or ctl.visible) And (Not OnlyEnabled Or ctl.enabled) Then
                c += Globals.ClearErrorsRecursive(ctl, errorprov, OnlyVisible, OnlyEnabled)
                If errorprov.GetError(ctl).Length > 0 Then
                    errorprov.SetError(ctl, "")
                    c += 1
                End If
            End If
        Next
        Return c
    End Function

    ''' <summary>
    ''' Returns the server time from GETDATE. A failed query gives CDate(Nothing), the default Date
    ''' value.
    ''' </summary>
    Public Shared Function SqlGetdate() As Date
        Return CDate(ExecuteScalar("SELECT GETDATE()"))
    End Function

    ''' <summary>
    ''' Rewrites a filter so that ~ becomes LIKE and the quoted value right after it is wrapped in %
    ''' wildcards: name~'abc' gives name LIKE '%abc%'. State 1 means a ~ was just seen and state 2
    ''' means inside the quoted value. Any character other than a quote right after ~ resets to
    ''' state 0, so name~ 'abc' gives name LIKE  'abc' with no wildcards.
    ''' </summary>
    Public Shared Function MakeQueryStringLikeSQL(ByVal input As String) As String
        Dim output As String = ""
        Dim idx As Integer
        Dim state As Byte = 0
        Dim condition As Boolean = False

        idx = 0
        While idx < input.Length
            If input.Substring(idx).StartsWith("~") Then
                condition = False
                output += " LIKE "
                idx += 1
                state = 1
            ElseIf (input.Substring(idx).StartsWith("'")) And state > 0 Then
                If state = 1 Then
                    If condition Then
                        output += "'"
                    Else
                        output += "'%"
                    End If
                ElseIf state = 2 Then
                    If condition Then
                        output += "'"
                    Else
                        output += "%'"
                    End If
                End If
                idx += 1
                ' State 1 becomes 2 at the opening quote, and 2 becomes 0 at the closing quote.
                state = CType((state + 1) Mod 3, Byte)
            Else
                output += input.Chars(idx)
                idx += 1
                If (state = 1) Then state = 0
            End If
        End While
        Return output
    End Function

    ''' <summary>
    ''' Strips comparison and filter operator characters from user input and doubles single quotes
    ''' so the text can sit inside a SQL literal; "&gt;=O'B" gives "O''B".
    ''' </summary>
    Public Shared Function ClearInputBoxText(ByVal input As String) As String
        input = input.Replace("<=", "")
        input = input.Replace(">=", "")
        input = input.Replace("~", "")
        input = input.Replace("#", "")
        input = input.Replace("=", "")
        input = input.Replace("<", "")
        input = input.Replace(">", "")

        input = input.Replace("'", "''")

        Return input
    End Function

    ''' <summary>
    ''' Currency 1 is rounded to whole units, every other currency to two decimals. Decimal
    ''' Math.Round rounds halves to even, so 2.5 gives 2.
    ''' </summary>
    Public Shared Function RoundPrice(ByVal price As Decimal, ByVal curr_UniId As Integer) As Decimal
        If curr_UniId = 1 Then
            Return Math.Round(price)
        Else
            Return Math.Round(price, 2)
        End If
    End Function

    ''' <summary>
    ''' Swaps dot and comma to match the current culture's currency decimal separator before
    ''' parsing, so "12.5" and "12,5" both parse to the same value; a parse failure gives 0.
    ''' </summary>
    Public Shared Function String2Decimal(ByVal str As String) As Decimal
        Try
            If System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator = "," Then
                Return Decimal.Parse(str.Replace(".", ","))
            ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator = "." Then
                Return Decimal.Parse(str.Replace(",", "."))
            Else
                Return Decimal.Parse(str)
            End If
        Catch ex As Exception
            Return Decimal.Zero
        End Try
    End Function

    ''' <summary>
    ''' Parses an integer in the current culture; any failure gives 0.
    ''' </summary>
    Public Shared Function String2Integer(ByVal str As String) As Integer
        Try
            Return (Integer.Parse(str))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function CheckPhoneNumberFormat(ByVal number As String) As Boolean
        Dim regex As New Regex(PHONE_NUMBER_REGEX)
        Return True
    End Function

    ''' <summary>
    ''' True when the whole string matches INTERNET_EMAIL_REGEX.
    ''' </summary>
    Public Shared Function CheckInternetEmailFormat(ByVal email As String) As Boolean
        Dim regex As Regex = New Regex(INTERNET_EMAIL_REGEX)
        Return regex.Match(email).Success
    End Function

    ''' <summary>
    ''' Splits on every character of the separator text from the database and checks each non-empty
    ''' part. An empty input, or one made only of separators, gives True.
    ''' </summary>
    Public Shared Function CheckInternetEmailsFormat(ByVal emails As String) As Boolean
        Dim collections As String() = emails.Split(GetEMailAddressSeparator().ToCharArray)
        For Each email As String In collections
            If email.Length > 0 Then
                If Not Globals.CheckInternetEmailFormat(email) Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' By default rounds half away from zero. The absolute value is scaled by 10^NumDigits, 0.5 is
    ''' added and Int floors the result, then the sign and scale are restored. Round(2.345, 2)
    ''' computes 234.5 + 0.5 = 235 and gives 2.35, and Round(-2.5, 0) gives -3. With
    ''' UseBankersRounding, an exact half that would round to an odd number is lowered by one, so
    ''' 2.345 gives 2.34.
    ''' </summary>
    Public Shared Function Round(ByVal Number As Decimal, ByVal NumDigits As Long, Optional ByVal UseBankersRounding As Boolean = False) As Decimal
        If Not IsNumeric(Number) Then Err.Raise(5)
        Dim Factor As Decimal = CDec(10 ^ NumDigits)
        Dim sign As Integer = Math.Sign(Number)
        Number = Math.Abs(Number)
        Dim AdjustedNumber As Object = CDbl((Number * Factor)) + 0.5
        If UseBankersRounding Then
            If Int(AdjustedNumber) = AdjustedNumber Then
                If (AdjustedNumber Mod 2) = 1 Then AdjustedNumber -= 1
            End If
        End If
        Return CDec(sign * Int(AdjustedNumber) / Factor)
    End Function

    Public Shared Function IsMailSendingEnabledByTravelAgency() As Boolean
        Return CBool(ExecuteScalar(SQL_SELECT_ISMAILSENDINGENABLED_BY_TRAVELAGENCY))
    End Function

    Public Shared Function IsMailSendingEnabledByUserPermission() As Boolean
        Return GetAccess(155)
    End Function

    ''' <summary>
    ''' Mail sending needs both the travel agency flag and permission rule 155.
    ''' </summary>
    Public Shared Function IsMailSendingEnabled() As Boolean
        Return Globals.IsMailSendingEnabledByTravelAgency() And Globals.IsMailSendingEnabledByUserPermission()
    End Function

    ''' <summary>
    ''' Reads the active center's name.
    ''' </summary>
    Public Shared Function GetCenterName() As String
        Dim connection As SqlClient.SqlConnection
        connection = New SqlClient.SqlConnection(Globals.ConnectionString)
        Return CStr(Globals.ExecuteScalar(SQL_SELECT_CENTER_NAME, connection))
    End Function

    ''' <summary>
    ''' Checks the runtime versions listed by the isfFramework form for the given version text. When
    ''' it is found, the form is closed and True is returned; otherwise the form is shown modally if
    ''' showform is True, and False is returned.
    ''' </summary>
    Public Shared Function CheckNetVersion(ByVal showform As Boolean, Optional ByVal version As String = "v2.0.50727") As Boolean
        Dim f As New isfFramework(True)
        Dim results As String = f.VersionsRTB.Text
        If (InStr(results, version) <> 0) Then
            f.Close()
            Return True
        Else
            If showform Then
                f.ShowDialog()
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads the logged-in user's name through the late-bound MainForm.User_View.TechId.
    ''' </summary>
    Public Shared Function GetActualUserName() As String
        Return CStr(Globals.ExecuteScalar("SELECT user_Name FROM istUser WHERE user_sysactive=1 AND user_TechId=" + MainForm.User_View.TechId.ToString))
    End Function

    ''' <summary>
    ''' Takes the primary mail address from the grid and, if it is empty, repeats the lookup with
    ''' True as the second argument.
    ''' </summary>
    Public Shared Function GetEmailAddressFromAvail(avail As AvailGrid) As String
        Dim EmailAddress As String = ""
        EmailAddress = avail.GetInternet(CaltaVik.Avail.InternetType.Mail).Address
        If EmailAddress = "" Then
            EmailAddress = avail.GetInternet(CaltaVik.Avail.InternetType.Mail, True).Address
        End If
        Return EmailAddress
    End Function

    ''' <summary>
    ''' Calls the database function only when the bookkeeper setting is 12; any other value returns
    ''' False without querying.
    ''' </summary>
    Public Shared Function IsBookkeeperWinlineAndRealservVerify(ByVal conn As SqlClient.SqlConnection) As Boolean
        Dim result As Boolean = False
        If (Globals.GetBookkeeper(conn) = 12) Then
            result = CBool(Globals.ExecuteScalar("SELECT dbo.IsBookkeeperWinlineAndRealservVerify()", conn))
        End If
        Return result
    End Function

    ''' <summary>
    ''' Always returns True.
    ''' </summary>
    Public Shared Function IsEInvoiceSzamlakozpont() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The separator text is read from the database on each call.
    ''' </summary>
    Public Shared Function GetEMailAddressSeparator() As String
        Return CStr(ExecuteScalar("SELECT dbo.GetEMailAddressSeparator()"))
    End Function

#Region "Bankszámla kezelés"

    ''' <summary>
    ''' Returns the default account for the currency that is still valid on the server's current
    ''' date and belongs to every office (office 0) or to the given office. The first match in view
    ''' order wins, and 0 means none.
    ''' </summary>
    Public Shared Function GetDefaultBankAccountUniId(ByVal curr_UniId As Integer, ByVal office_TechId As Integer) As Integer
        Dim bankview As New DataView(Globals.ExecuteReader(SQL_SELECT_BANKACCOUNT))
        Dim Today As Date = CDate(Globals.ExecuteScalar("SELECT GETDATE()"))
        ' The date goes into the filter through its default string conversion.
        bankview.RowFilter = "bankacc_Default=1 AND bankacc_curr_UniId=" & curr_UniId.ToString & " AND (bankacc_DateTo >= '" & Today & "' OR bankacc_DateTo IS NULL)"
        bankview.RowFilter += " AND (bankacc_office_TechId = 0 OR bankacc_office_TechId = " & office_TechId.ToString & ")"
        If bankview.Count > 0 Then
            Return CInt(bankview(0)("bankacc_UniId"))
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Limits a bank-account view to the placeholder row (UniId 0) and to accounts in the currency
    ''' for every office or the given office; expired accounts are hidden only when adding a record.
    ''' AND binds tighter than OR in a RowFilter, so the UniId 0 row always passes. If only one row
    ''' remains, the filter widens to the placeholder plus every currently valid account, whatever
    ''' its currency and office.
    ''' </summary>
    Public Shared Sub SetBankAccountFilterOnView(ByVal view As DataView, ByVal formstate As Enums.FormStates, ByVal curr_UniId As Integer, ByVal office_TechId As Integer)
        Dim Today As Date = CDate(Globals.ExecuteScalar("SELECT GETDATE()"))
        view.RowFilter = "bankacc_UniId=0 OR bankacc_curr_UniId=" & curr_UniId.ToString
        view.RowFilter += " AND (bankacc_office_TechId = 0 OR bankacc_office_TechId = " & office_TechId.ToString & ")"
        If formstate = Enums.FormStates.AddNew Then
            view.RowFilter += " AND (bankacc_DateTo >= '" & Today & "' OR bankacc_DateTo IS NULL)"
        End If
        If view.Count = 1 Then
            view.RowFilter = "bankacc_UniId = 0 OR (bankacc_DateTo >= '" & Today & "' OR bankacc_DateTo IS NULL)"
        End If
    End Sub

    ''' <summary>
    ''' Returns the client's custom pay mode; no matching row gives 0.
    ''' </summary>
    Public Shared Function GetClientDefaultPaymentMode_UniId(ByVal client_TechId As Integer) As Integer
        Dim res As Object
        res = Globals.ExecuteScalar(SQL_GETCLIENTDEFAULTPAYMENTMODE_UNIID.Replace("@client_TechId", client_TechId.ToString))
        If res Is Nothing Then Return 0
        Return CInt(res)
    End Function

#End Region

#Region "Flight ticket functions"

    ''' <summary>
    ''' Follows the exchange chain backwards. Each step finds the inactive type C ticket whose
    ''' number equals the current exchange number, then continues from that ticket's own exchange
    ''' number, so the last ticket found is the first of the chain. Returns Nothing when the
    ''' starting number has no predecessor.
    ''' </summary>
    Public Shared Function GetFirstFlightTicket(ByVal ft_exchangenumber As String, ByVal connection As SqlClient.SqlConnection) As DataRow
        Dim outticket As DataRow = Nothing
        Do
            Dim ticket As DataRow = GetPreviousFlightTicket(ft_exchangenumber, connection)
            If Not ticket Is Nothing Then
                outticket = ticket
                ft_exchangenumber = CStr(outticket.Item("ft_ExchangeNumber"))
            Else
                Return outticket
            End If
        Loop
    End Function

    Public Shared Function GetPreviousFlightTicket(ByVal ft_exchangenumber As String, ByVal connection As SqlClient.SqlConnection) As DataRow
        Return SearchForActiveTicket(ft_exchangenumber, connection, CByte(0), "C")
    End Function

    ''' <summary>
    ''' Returns the newest ticket (highest ft_UniId) with the given number, activity flag and type.
    ''' ft_Type may list alternatives separated by |, so "N|C" becomes ft_Type='N' OR ft_Type='C'.
    ''' Runs on the caller's connection, which the adapter opens and closes if it is closed.
    ''' </summary>
    Private Shared Function SearchForActiveTicket(ByVal ft_Number As String, ByVal connection As SqlClient.SqlConnection, Optional ByVal ft_SysActive As Byte = 1, Optional ByVal ft_Type As String = "N") As DataRow
        Dim command As New SqlClient.SqlCommand
        Dim cmdtext As String
        Dim ftTypes As String = "ft_Type='" & ft_Type & "'"
        ftTypes = ftTypes.Replace("|", "' OR ft_Type='")
        cmdtext = "SELECT TOP 1 * FROM istFlightTicket WHERE ft_SysActive=" & ft_SysActive.ToString & " AND (" & ftTypes & ") AND ft_Number='" & Replace(ft_Number, "'", "''") & "' ORDER BY ft_UniId DESC"
        command.Connection = connection
        command.CommandText = cmdtext
        Dim adp As New SqlClient.SqlDataAdapter(command)
        Dim dt As New DataTable
        adp.Fill(dt)
        If (dt.Rows.Count > 0) Then Return dt.Rows(0) Else Return Nothing
    End Function

#End Region

#Region "Attachment"

    ''' <summary>
    ''' Returns the attachment path prefix through pathbegin, and whether the office's travel agency
    ''' allows document attachments. Both queries must return a row, or Rows(0) throws.
    ''' </summary>
    Public Shared Function IsAttachmentEnabled(ByRef pathbegin As String, ByVal office_TechId As Integer) As Boolean
        Dim dt As New DataTable
        dt = Globals.ExecuteReader(SQL_GETATTACHMENTSETTINGS)
        pathbegin = CType(dt.Rows(0).Item("center_DocumentAttachmentsPathBegin"), String)
        Dim dt2 As New DataTable
        dt2 = Globals.ExecuteReader(SQL_GETATTACHMENTENABLED.Replace("@office_TechId", office_TechId.ToString))
        Return CBool(dt2.Rows(0).Item("trag_IsDocumentAttachment"))
    End Function

#End Region

    ''' <summary>
    ''' Reads the flag from the active center's travel agency; a failed query gives False.
    ''' </summary>
    Public Shared Function IsMedTravelEnabledByTravelAgency() As Boolean
        Return CBool(ExecuteScalar(SQL_SELECT_ISMEDTRAVELENABLED_BY_TRAVELAGENCY))
    End Function

    ''' <summary>
    ''' Reads the flag from the active center's travel agency; a failed query gives False.
    ''' </summary>
    Public Shared Function IsLibraBookkeepingEnabledByTravelAgency() As Boolean
        Return CBool(ExecuteScalar(SQL_SELECT_ISLIBRASENDINGENABLED_BY_TRAVELAGENCY))
    End Function

    ''' <summary>
    ''' Returns a fixed constant date, independent of input and database.
    ''' </summary>
    Public Shared Function GetColonnadeDate() As Date
        Return New Date(2016, 2, 1)
    End Function

    ''' <summary>
    ''' True only for the two insurance product IDs listed in the Select Case.
    ''' </summary>
    Public Shared Function IsObtevioUtlemondasiBiztositas(ByVal insprod_UniId As Integer) As Boolean
        Select Case insprod_UniId
            Case CInt(Klasztor_Tarsasag2013.Biztositas_Balesetbiztositas),
                 CInt(Klasztor_Tarsasag2013.Biztositas_Betegsegbiztositas)
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Reads the flag for an active travel agency linked to the active center; a failed query gives
    ''' False.
    ''' </summary>
    Public Shared Function IsWebReservationImportAllowed() As Boolean
        Return CBool(ExecuteScalar(SQL_SELECT_ISWEBRESERVATIONIMPORTALLOWED))
    End Function

    Public Const MEDTRAVEL_SMS_DATEFORMAT As String = "yyyy-MM-dd HH:mm"
    Public Const MEDTRAVEL_SMS_SEPARATOR As String = ": "
    Public Const MEDTRAVEL_SMS_MAXLENGTH As Integer = 160

    Private Const SQL_SELECT_ISMAILSENDINGENABLED_BY_TRAVELAGENCY As String = "SELECT trag_IsMailSendingEnabled FROM istTravelAgency INNER JOIN istCenter ON center_trag_UniId = trag_UniId AND center_SysActive = 1 "
    Private Const SQL_SELECT_CENTER_NAME As String = "SELECT center_Name FROM istCenter WHERE center_SysActive = 1"

    Private Const SQL_RESTICKET_SELECT As String = "SELECT " & _
            "*, " & _
            "   Fel.transstation_Name AS IndulasHelye, " & _
            "   Le.transstation_Name AS ErkezesHelye, " & _
            "	( " & _
            "       SELECT tttdet_AppointmentTime " & _
            "       FROM istTransportTimeTableDetail " & _
            "       INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "       WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId " & _
            "   ) AS TalalkozasIdeje, " & _
            "   ( " & _
            "	    SELECT tttdet_ArrivalTime " & _
            "	    FROM istTransportTimeTableDetail " & _
            "	    INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	    WHERE tttdet_transstation_UniId=Le.transstation_UniId AND tttdet_SysActive=1 AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId " & _
            "   ) AS ErkezesIdeje, " & _
            "   ( " & _
            "	    SELECT tttdet_DepartureTime " & _
            "	    FROM istTransportTimeTableDetail " & _
            "	    INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	    WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId " & _
            "   ) AS IndulasIdeje, " & _
            "   FRepter.airport_Name AS airport_Name_Departure, LRepter.airport_Name AS airport_Name_Arrival, " & _
            "   FRepter.airport_Code AS airport_Code_Departure, LRepter.airport_Code AS airport_Code_Arrival, " & _
            "   FTelepules.city_Name AS city_Name_Departure, LTelepules.city_Name AS city_Name_Arrival, " & _
            "CASE " & _
            " WHEN " & _
            " (SELECT tttdet_AppointmentTime " & _
            "	FROM istTransportTimeTableDetail " & _
            "	INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId) " & _
            "IS NOT NULL AND " & _
            "(SELECT tttdet_DepartureTime " & _
            "	FROM istTransportTimeTableDetail " & _
            "	INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId) " & _
            "IS NOT NULL AND  dbo.IsDateAMOrPM( " & _
            "	(SELECT tttdet_AppointmentTime " & _
            "	FROM istTransportTimeTableDetail " & _
            "	INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId )) = 0 AND dbo.IsDateAMOrPM( " & _
            "	(SELECT tttdet_DepartureTime " & _
            "	FROM istTransportTimeTableDetail " & _
            "	INNER JOIN istTransportTimeTable ON tttdet_ttt_UniId=ttt_UniId AND ttt_SysActive=1 " & _
            "	WHERE tttdet_transstation_UniId=Fel.transstation_UniId AND tttdet_SysActive=1AND tttdet_SysActive=1 AND transcont_ttt_UniId=ttt_UniId )) = 1 " & _
            "	THEN DATEADD(day, -1, isvResTicket.transcont_DateTimeFrom) " & _
            "ELSE isvResTicket.transcont_DateTimeFrom " & _
            "END As TalalkozasDatuma, " & _
            "transline_UniId FROM isvResTicket " & _
            "LEFT OUTER JOIN istReservationTransportStageGroup AS ResTransStageGroup " & _
            "	ON restransstagegroup_res_TechId = resdet_res_TechId AND " & _
            "	restransstagegroup_transcont_UniId = isvResTicket.transcont_UniId " & _
            "LEFT OUTER JOIN istTransportStage AS TransStageK " & _
            "	ON restransstagegroup_transstage_UniId = TransStageK.transstage_UniId " & _
            "INNER JOIN istTransportStation AS Fel " & _
            "	ON ISNULL(TransStageK.transstage_transstation_UniId_Departure, transstation_UniId_Departure)=Fel.transstation_UniId AND " & _
            "	Fel.transstation_SysActive=1 " & _
            "INNER JOIN istTransportStation AS Le " & _
            "	ON ISNULL(TransStageK.transstage_transstation_UniId_Arrival, transstation_UniId_Arrival)=Le.transstation_UniId AND " & _
            "	Le.transstation_SysActive=1 " & _
            "LEFT OUTER JOIN istAirport AS FRepter ON Fel.transstation_airport_UniId=FRepter.airport_UniId AND FRepter.airport_SysActive=1 " & _
            "LEFT OUTER JOIN istAirport AS LRepter ON Le.transstation_airport_UniId=LRepter.airport_UniId AND LRepter.airport_SysActive=1 " & _
            "LEFT OUTER JOIN istCity AS FTelepules ON Fel.transstation_city_UniId=FTelepules.city_UniId AND FTelepules.city_SysActive=1 " & _
            "LEFT OUTER JOIN istCity AS LTelepules ON Le.transstation_city_UniId=LTelepules.city_UniId AND LTelepules.city_SysActive=1 " & _
            "WHERE resdet_res_TechId=@res_TechId " & _
            "ORDER BY transcont_DateTimeFrom, IndulasIdeje "

    ''' <summary>
    ''' Selects active bank accounts, with a display column of bank name followed by the account
    ''' number in parentheses.
    ''' </summary>
    Public Const SQL_SELECT_BANKACCOUNT As String = "SELECT *, bankacc_BankName + ' ('+ bankacc_AccountNumber +')' as bankacc_NameAndNumber FROM istBankAccount WHERE bankacc_sysactive=1 "
    Public Const SQL_GETCLIENTTAXNUMBER As String = "SELECT [dbo].[GetClientTaxNumber](@client_TechId)"
    Public Const SQL_GETCLIENTDEFAULTPAYMENTMODE_UNIID As String = "SELECT client_CustomPaymode_UniId FROM istClient WHERE client_SysActive = 1 AND client_TechId = @client_TechId "
    Public Const SQL_GETATTACHMENTSETTINGS As String = "SELECT center_DocumentAttachmentsPathBegin FROM istCenterSettings "
    Public Const SQL_GETATTACHMENTENABLED As String = "SELECT trag_IsDocumentAttachment FROM istTravelAgency INNER JOIN istOffice ON office_SysActive = 1 AND office_trag_UniId = trag_UniId WHERE office_TechId = @office_TechId "

    Private Const SQL_SELECT_ISMEDTRAVELENABLED_BY_TRAVELAGENCY As String = "SELECT trag_IsMedTravel FROM istTravelAgency INNER JOIN istCenter ON center_trag_UniId = trag_UniId AND center_SysActive = 1 "
    Public Const SQL_SELECT_CALENDAR_TOSEND As String = "SELECT resdet_UniId, resdet_SysActive, resdet_MedTravelDate, resdet_MedTravelComment, resdet_MedTravelCalendarGUID, " & _
                                                        "(SELECT respass_Name FROM istReservationPassenger WHERE respass_res_TechId = resdet_res_TechId AND respass_SysActive = 1 AND respass_Main = 1) As MainPassenger, " & _
                                                        "res_resstat_UniId FROM istReservationDetail INNER JOIN istReservation " & _
                                                        "	ON res_TechId = resdet_res_TechId AND res_SysActive = 1 " & _
                                                        "WHERE resdet_MedTravelToSend = 1 AND resdet_MedTravelCalendarSent = 0 AND ( (resdet_SysActive = 1 AND res_resstat_UniId <> 6) OR ((resdet_SysActive = 0 OR res_resstat_UniId = 6) AND resdet_MedTravelCalendarGUID NOT LIKE '') ) @restechidfilter"

    ''' <summary>
    ''' Same marker convention; selects detail rows whose SMS is marked to send and not yet sent,
    ''' with the main passenger's name and the reservation status.
    ''' </summary>
    Public Const SQL_SELECT_SMS_TOSEND As String = "SELECT resdet_UniId, resdet_SysActive, resdet_MedTravelDate, resdet_MedTravelComment, resdet_MedTravelCalendarGUID, " & _
                                                   "(SELECT respass_Name FROM istReservationPassenger WHERE respass_res_TechId = resdet_res_TechId AND respass_SysActive = 1 AND respass_Main = 1) As MainPassenger, " & _
                                                   "(SELECT res_resstat_UniId FROM istReservation WHERE res_SysActive = 1 AND res_TechId = resdet_res_TechId ) As res_resstat_UniId FROM istReservationDetail " & _
                                                   "WHERE resdet_MedTravelToSend = 1 AND resdet_MedTravelSMSSent = 0 @restechidfilter"

    Private Const SQL_SELECT_ISLIBRASENDINGENABLED_BY_TRAVELAGENCY As String = "SELECT trag_IsLibraSending FROM istTravelAgency INNER JOIN istCenter ON center_trag_UniId = trag_UniId AND center_SysActive = 1 "

    Public Const TXT_STORNOBASEDONTOKEN As String = "utalvány alapján"
    Public Const EVENTTYPE_UNIID_OBTEVIO As Integer = 142

    Private Const SQL_SELECT_ISWEBRESERVATIONIMPORTALLOWED As String = "SELECT trag_IsReservationImportAllowed FROM istTravelAgency INNER JOIN istCenter ON center_SysActive = 1 AND trag_UniId = center_trag_UniId WHERE istTravelAgency.trag_SysActive = 1 "
End Class

Imports CaltaVik


''' <summary>
''' Writes one imported reservation, held in a ReservationXML dataset, into the database inside a
''' single transaction. Parent rows are inserted first, and the dataset's own ids are translated
''' into the ids that the insert procedures return.
''' </summary>
Public Class b2xReservationImport

    ''' <summary>
    ''' Typed dataset that supplies every table read by the Save* methods; only the first row of
    ''' istReservation is consulted for the failure notice.
    ''' </summary>
    Dim dsReservation As ReservationXML
    ''' <summary>
    ''' Supplied by the caller and opened and closed by Save; it must be closed when Save is called,
    ''' since opening an already open SqlConnection throws.
    ''' </summary>
    Dim sqlConn As SqlClient.SqlConnection
    ''' <summary>
    ''' Created in Save and shared with sqlCmd and with the four adapter commands built in
    ''' InitResDetContDA, so all writes commit or roll back together.
    ''' </summary>
    Dim sqlTran As SqlClient.SqlTransaction
    ''' <summary>
    ''' One command object reused by every Save* method; Save sets its Connection and Transaction
    ''' before any of them runs.
    ''' </summary>
    Dim sqlCmd As New SqlClient.SqlCommand
    ''' <summary>
    ''' Scratch buffer holding the statement text built for the current row; each loop iteration
    ''' overwrites it before execution.
    ''' </summary>
    Dim cmdTxt As String

    Dim ResIdMap As New Hashtable
    Dim ResPassIdMap As New Hashtable
    Dim ResTurnIdMap As New Hashtable
    ''' <summary>
    ''' Filled by SaveResDet and read by the RowUpdating handler to rewrite each detail-cont row's
    ''' detail reference.
    ''' </summary>
    Dim ResDetIdMap As New Hashtable

    ''' <summary>
    ''' Receives the unsuccessful-reservation notice when Save rolls back.
    ''' </summary>
    Dim nutra As NutraController

    ''' <summary>
    ''' The DataSet argument is converted to ReservationXML on assignment, so passing any other
    ''' DataSet type raises an InvalidCastException here. No database work happens until Save.
    ''' </summary>
    Sub New(ByVal dsRservation As DataSet, ByVal Connection As SqlClient.SqlConnection, ByVal nutra As NutraController)
        dsReservation = dsRservation
        sqlConn = Connection
        Me.nutra = nutra
    End Sub

    ''' <summary>
    ''' Returns 0 when everything was committed, and 1 when the import was rolled back and the
    ''' client notice was sent. Database exceptions are not turned into a return value but rethrown
    ''' after rollback.
    ''' </summary>
    Public Function Save() As Integer
        Dim succesful As Integer
        Try
            sqlConn.Open()
            ' The transaction must exist before InitResDetContDA runs, because that method assigns
            ' sqlTran to its commands as it is at that moment and does not read it again.
            sqlTran = sqlConn.BeginTransaction
            sqlCmd.Connection = sqlConn
            sqlCmd.Transaction = sqlTran
            ' AndAlso stops at the first method returning False, so later tables are never
            ' written. In VB the = operator binds tighter than AndAlso, so the last term is the
            ' Boolean test SaveResDetCont() = 0. For example, if SaveResPass meets a row whose
            ' respass_RowState is not Added, it returns False, SaveResTurn and the rest never run,
            ' and succesful becomes 0.
            If SaveReservation() AndAlso SaveResPass() AndAlso SaveResTurn() AndAlso SaveResPassTurn() AndAlso SaveResDet() AndAlso SaveResDetCont() = 0 Then
                succesful = 1
            Else
                succesful = 0
            End If
            ' The transport stage groups are written only after the first chain succeeded; a False
            ' from them also leads to rollback.
            If succesful = 1 AndAlso SaveResTransStageGroup() Then
                sqlTran.Commit()
            Else
                sqlTran.Rollback()
                ' The notice uses res_ClientMail from the first reservation row, read from the
                ' dataset rather than the database, so it is still available after the rollback.
                nutra.UnsuccessfulReservationMessage(CType(dsReservation.istReservation.Rows(0).Item("res_ClientMail"), String))
                ' Returning from inside Try still runs Finally, so the connection is closed on
                ' this path too.
                Return 1
            End If
        Catch
            ' Guarded because the failure may come from Open, before any transaction was begun;
            ' Throw keeps the original exception and stack trace for the caller.
            If sqlTran IsNot Nothing Then sqlTran.Rollback()
            Throw
        Finally
            ' Runs on commit, rollback and exception alike, leaving the caller's connection
            ' closed.
            If sqlConn.State <> ConnectionState.Closed Then sqlConn.Close()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can be placed between quotes inside the built T-SQL text;
    ''' it's becomes it''s. Nothing is passed back unchanged, and VB string concatenation then
    ''' contributes an empty string for it.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts each reservation row through istReservationSP_Insert, stores the raw XML beside the
    ''' new id, and records the id mapping. An empty table leaves the loop unrun and returns True.
    ''' The first row whose res_RowState is not Added returns False at once, leaving any rows after
    ''' it unprocessed.
    ''' </summary>
    Private Function SaveReservation() As Boolean
        Dim resTechId As Integer = 0
        For Each resRow As ReservationXML.istReservationRow In dsReservation.istReservation.Rows
            Select Case resRow.res_RowState
                Case DataRowState.Added
                    ' Numeric columns are appended with ToString. Decimal amounts swap a comma for
                    ' a dot, so a culture with a decimal comma still yields a SQL literal; for
                    ' example, 1234,56 becomes 1234.56. Booleans become 1 or 0 through IIf, text
                    ' goes through SqlEscape inside quotes, and dates are formatted by
                    ' CaltaVik.Globals.Date2SqlStr. The three dates read through Item bypass the
                    ' typed accessor, which throws on DBNull.
                    cmdTxt = "EXEC istReservationSP_Insert @res_SysActive = 1, @res_TechId = 0, @res_client_TechId_TourOperator = " & resRow.res_client_TechId_TourOperator.ToString & _
                            ", @res_client_TechId_Sales = " & resRow.res_client_TechId_Sales.ToString & _
                            ", @res_user_TechId = " & resRow.res_user_TechId.ToString & _
                            ", @res_office_TechId = " & resRow.res_office_TechId.ToString & _
                            ", @res_curr_UniId = " & resRow.res_curr_UniId.ToString & _
                            ", @res_client_TechId = " & resRow.res_client_TechId.ToString & _
                            ", @res_resstat_UniId = " & resRow.res_resstat_UniId.ToString & _
                            ", @res_restype_UniId = " & resRow.res_restype_UniId.ToString & _
                            ", @res_program_UniId = " & resRow.res_program_UniId.ToString & _
                            ", @res_catalog_UniId = " & resRow.res_catalog_UniId.ToString & _
                            ", @res_transtype_UniId = " & resRow.res_transtype_UniId.ToString & _
                            ", @res_Number = ''" & _
                            ", @res_NumberSales = '" & SqlEscape(resRow.res_NumberSales) & _
                            "', @res_PositionNumber = '" & SqlEscape(resRow.res_PositionNumber) & _
                            "', @res_DateFrom = " & CaltaVik.Globals.Date2SqlStr(resRow.res_DateFrom) & _
                            ", @res_DateTo = " & CaltaVik.Globals.Date2SqlStr(resRow.res_DateTo) & _
                            ", @res_BookingDate = " & CaltaVik.Globals.Date2SqlStr(resRow.Item("res_BookingDate")) & _
                            ", @res_ConditionalDate = " & CaltaVik.Globals.Date2SqlStr(resRow.Item("res_ConditionalDate")) & _
                            ", @res_DeadlineDate = " & CaltaVik.Globals.Date2SqlStr(resRow.Item("res_DeadlineDate")) & _
                            ", @res_Adult = " & resRow.res_Adult.ToString & _
                            ", @res_Child = " & resRow.res_Child.ToString & _
                            ", @res_Infant = " & resRow.res_Infant.ToString & _
                            ", @res_Comment = '" & SqlEscape(resRow.res_Comment) & _
                            "', @res_Price = " & resRow.res_Price.ToString.Replace(",", ".") & _
                            ", @res_Margin = " & resRow.res_Margin.ToString.Replace(",", ".") & _
                            ", @res_Brokerage = " & resRow.res_Brokerage.ToString.Replace(",", ".") & _
                            ", @res_Discount = " & resRow.res_Discount.ToString.Replace(",", ".") & _
                            ", @res_ContractPrinted = " & IIf(resRow.res_ContractPrinted, 1, 0) & _
                            ", @res_VoucherPrinted = " & IIf(resRow.res_VoucherPrinted, 1, 0) & _
                            ", @res_OrderFormPrinted = " & IIf(resRow.res_OrderFormPrinted, 1, 0) & _
                            ", @res_TravCondPrinted = " & IIf(resRow.res_TravCondPrinted, 1, 0) & _
                            ", @res_TravelTicketPrinted = " & IIf(resRow.res_TravelTicketPrinted, 1, 0) & _
                            ", @res_ClientName = '" & SqlEscape(resRow.res_ClientName) & _
                            "', @res_ClientPostCode = '" & SqlEscape(resRow.res_ClientPostCode) & _
                            "', @res_ClientCity = '" & SqlEscape(resRow.res_ClientCity) & _
                            "', @res_ClientAddress = '" & SqlEscape(resRow.res_ClientAddress) & _
                            "', @res_ClientCountry_UniId = " & resRow.res_ClientCountry_UniId.ToString & _
                            ", @res_ClientPhone = '" & SqlEscape(resRow.res_ClientPhone) & _
                            "', @res_ClientMobile = '" & SqlEscape(resRow.res_ClientMobile) & _
                            "', @res_ClientFax = '" & SqlEscape(resRow.res_ClientFax) & _
                            "', @res_ClientMail = '" & SqlEscape(resRow.res_ClientMail) & _
                            "', @res_Program = '" & SqlEscape(resRow.res_Program) & _
                            "', @res_ConfirmationPrinted = " & IIf(resRow.res_ConfirmationPrinted, 1, 0) & _
                            ", @res_SubNumber = '" & SqlEscape(resRow.res_SubNumber) & _
                            "', @res_admin_TechId = " & resRow.res_admin_TechId.ToString & _
                            ", @res_orgstatus_UniId = " & resRow.res_orgstatus_UniId.ToString & _
                            ", @res_Several = " & IIf(resRow.res_Several, 1, 0) & _
                            ", @res_Accomodation = '" & SqlEscape(resRow.res_Accomodation) & _
                            "', @res_ResellerAgent = " & IIf(resRow.res_ResellerAgent, 1, 0) & _
                            ", @res_ResellerConsignee = " & IIf(resRow.res_ResellerConsignee, 1, 0) & _
                            ", @res_media_UniId = " & resRow.res_media_UniId.ToString & _
                            ", @res_StornoInsurance = " & IIf(resRow.res_StornoInsurance, 1, 0) & _
                            ", @res_OnlyTransport = " & IIf(resRow.res_OnlyTransport, 1, 0) & _
                            ", @res_ta_UniId = " & resRow.res_ta_UniId.ToString & _
                            ", @res_ClientEInvoiceMail = ''"


                ' Modified, Deleted and any other state all abort the whole import; only newly
                ' added rows are ever written.
                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            ' ExecuteScalar returns the first column of the first result row, taken here as the
            ' new reservation id; the implicit conversion to Integer compiles only with Option
            ' Strict off.
            resTechId = sqlCmd.ExecuteScalar
            ' The reservation's source XML is archived in istImportedReservationXML under the new
            ' id, within the same transaction, so a rollback removes it as well.
            sqlCmd.CommandText = "INSERT INTO istImportedReservationXML (impresxml_res_TechId, impresxml_String) VALUES (" & resTechId.ToString & " ,'" & SqlEscape(resRow.res_XML) & "')"
            sqlCmd.ExecuteNonQuery()
            ' The first mapping for a given res_TechId wins; a second row with the same id is
            ' still inserted, but children keep pointing at the first one.
            If Not ResIdMap.Contains(resRow.res_TechId) Then ResIdMap.Add(resRow.res_TechId, resTechId)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Inserts passengers after reservations, translating respass_res_TechId through ResIdMap, and
    ''' maps each respass_UniId to the id the procedure returns. The same state rule as
    ''' SaveReservation applies: only rows marked Added pass.
    ''' </summary>
    Private Function SaveResPass() As Boolean
        Dim respassTechId As Integer = 0
        For Each respassRow As ReservationXML.istReservationPassengerRow In dsReservation.istReservationPassenger.Rows
            Select Case respassRow.respass_RowState
                Case DataRowState.Added
                    ' If respass_res_TechId is not in ResIdMap, the lookup yields Nothing and
                    ' ToString throws a NullReferenceException, which Save answers with rollback
                    ' and rethrow. The date of birth is read through Item for the same DBNull
                    ' reason as the reservation dates.
                    cmdTxt = "EXEC istReservationPassengerSP_Insert @respass_pass_TechId = " & respassRow.respass_pass_TechId.ToString & _
                                        ", @respass_res_TechId = " & ResIdMap(respassRow.respass_res_TechId).ToString & _
                                        ", @respass_Name = '" & SqlEscape(respassRow.respass_Name) & _
                                        "', @respass_DateOfBirth = " & CaltaVik.Globals.Date2SqlStr(respassRow.Item("respass_DateOfBirth")) & _
                                        ", @respass_Child = " & IIf(respassRow.respass_Child, "1", "0") & _
                                        ", @respass_Main = " & IIf(respassRow.respass_Main, "1", "0") & _
                                        ", @respass_SysActive = 1" & _
                                        ", @respass_mister_UniId = " & respassRow.respass_mister_UniId.ToString & _
                                        ", @respass_accom_UniId = " & respassRow.respass_accom_UniId.ToString & _
                                        ", @respass_insdet_UniId = 0"

                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            respassTechId = sqlCmd.ExecuteScalar
            ' Keyed by the dataset's respass_UniId, which passenger-turn rows refer to.
            If Not ResPassIdMap.Contains(respassRow.respass_UniId) Then ResPassIdMap.Add(respassRow.respass_UniId, respassTechId)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Inserts reservation turns with their parent id translated through ResIdMap, and records each
    ''' resturn_UniId against its new id in ResTurnIdMap.
    ''' </summary>
    Private Function SaveResTurn() As Boolean
        Dim resturnTechId As Integer = 0
        For Each resturnRow As ReservationXML.istReservationTurnRow In dsReservation.istReservationTurn.Rows
            Select Case resturnRow.resturn_RowState
                Case DataRowState.Added
                    cmdTxt = "EXEC istReservationTurnSP_Insert @resturn_res_TechId = " + ResIdMap(resturnRow.resturn_res_TechId).ToString + _
                                        ", @resturn_Name = '" + SqlEscape(resturnRow.resturn_Name) + _
                                        "', @resturn_DateFrom = " + CaltaVik.Globals.Date2SqlStr(resturnRow.resturn_DateFrom) + _
                                        ", @resturn_DateTo = " + CaltaVik.Globals.Date2SqlStr(resturnRow.resturn_DateTo) + _
                                        ", @resturn_SysActive = 1, @resturn_HeadCount = " + resturnRow.resturn_HeadCount.ToString

                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            resturnTechId = sqlCmd.ExecuteScalar
            ' Must be filled before SaveResPassTurn and SaveResDet, which both look ids up here.
            If Not ResTurnIdMap.Contains(resturnRow.resturn_UniId) Then ResTurnIdMap.Add(resturnRow.resturn_UniId, resturnTechId)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Links passengers to turns; all three foreign keys are translated through the maps filled by
    ''' the three previous methods, so this call must follow them. Nothing refers to these rows
    ''' later, so the returned value is discarded and no map is kept.
    ''' </summary>
    Private Function SaveResPassTurn() As Boolean
        Dim respassturnTechId As Integer = 0
        For Each respassturnRow As ReservationXML.istReservationPassengerTurnRow In dsReservation.istReservationPassengerTurn.Rows
            Select Case respassturnRow.respassturn_RowState
                Case DataRowState.Added
                    cmdTxt = "EXEC istReservationPassengerTurnSP_Insert @respassturn_SysActive = 1, @respassturn_res_TechId = " + ResIdMap(respassturnRow.respassturn_res_TechId).ToString + _
                                        ", @respassturn_respass_UniId = " + ResPassIdMap(respassturnRow.respassturn_respass_UniId).ToString + _
                                        ", @respassturn_resturn_UniId = " + ResTurnIdMap(respassturnRow.respassturn_resturn_UniId).ToString + _
                                        ", @respassturn_accom_UniId = " + respassturnRow.respassturn_accom_UniId.ToString + _
                                        ", @respassturn_roomtype_UniId = " + respassturnRow.respassturn_roomtype_UniId.ToString + _
                                        ", @respassturn_supply_UniId = " + respassturnRow.respassturn_supply_UniId.ToString + _
                                        ", @respassturn_transtype_UniId = " + respassturnRow.respassturn_transtype_UniId.ToString

                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            sqlCmd.ExecuteScalar()
        Next
        Return True
    End Function

    ''' <summary>
    ''' Inserts detail rows, translating the reservation id and the optional turn id, and maps each
    ''' resdet_UniId to the new id for the detail-cont adapter.
    ''' </summary>
    Private Function SaveResDet() As Boolean
        Dim resdetTechId As Integer = 0
        For Each resdetRow As ReservationXML.istReservationDetailRow In dsReservation.istReservationDetail.Rows
            Select Case resdetRow.resdet_RowState
                Case DataRowState.Added

                    Dim resTurnTechId As Integer = 0
                    ' A turn id of 0 is treated as no turn and sent as 0 unchanged. Any other
                    ' value must be present in ResTurnIdMap; for example, 3 mapped to 812 is sent
                    ' as 812.
                    If resdetRow.resdet_resturn_UniId <> 0 Then resTurnTechId = CType(ResTurnIdMap(resdetRow.resdet_resturn_UniId).ToString, Integer)

                    ' The margin percent fields are always sent as 0. Numeric and boolean
                    ' formatting follows the same comma-to-dot and IIf rules as SaveReservation.
                    cmdTxt = "EXEC istReservationDetailSP_Insert @resdet_res_TechId = " & ResIdMap(resdetRow.resdet_res_TechId).ToString & ", @resdet_progserv_UniId = " & resdetRow.resdet_progserv_UniId.ToString & _
                                        ", @resdet_Name = '" & SqlEscape(resdetRow.resdet_Name) & _
                                        "', @resdet_PriceGross = " & resdetRow.resdet_PriceGross.ToString.Replace(",", ".") & _
                                        ", @resdet_Margin = " & resdetRow.resdet_Margin.ToString.Replace(",", ".") & _
                                        ", @resdet_Brokerage = " & resdetRow.resdet_Brokerage.ToString.Replace(",", ".") & _
                                        ", @resdet_Person = " & resdetRow.resdet_Person.ToString & _
                                        ", @resdet_Amount = " & resdetRow.resdet_Amount.ToString & _
                                        ", @resdet_PriceSum = " & resdetRow.resdet_PriceSum.ToString.Replace(",", ".") & _
                                        ", @resdet_Discount = " & resdetRow.resdet_Discount.ToString.Replace(",", ".") & _
                                        ", @resdet_SysActive = 1" & _
                                        ", @resdet_PriceVAT = " & resdetRow.resdet_PriceVAT.ToString.Replace(",", ".") & _
                                        ", @resdet_unittype_UniId = " & resdetRow.resdet_unittype_UniId.ToString & _
                                        ", @resdet_DateFrom = " & CaltaVik.Globals.Date2SqlStr(resdetRow.resdet_DateFrom) & _
                                        ", @resdet_DateTo = " & CaltaVik.Globals.Date2SqlStr(resdetRow.resdet_DateTo) & _
                                        ", @resdet_accom_UniId = " & resdetRow.resdet_accom_UniId.ToString & _
                                        ", @resdet_transgroup_UniId = " & resdetRow.resdet_transgroup_UniId.ToString & _
                                        ", @resdet_supply_UniId = " & resdetRow.resdet_supply_UniId.ToString & _
                                        ", @resdet_realizeservice_TechId = " & resdetRow.resdet_realizeservice_TechId.ToString & _
                                        ", @resdet_client_TechId = " & resdetRow.resdet_client_TechId.ToString & _
                                        ", @resdet_DiscountPercent = " & resdetRow.resdet_Discount.ToString.Replace(",", ".") & _
                                        ", @resdet_DiscountPercentBit = " & IIf(resdetRow.resdet_DiscountPercentBit, "1", "0") & _
                                        ", @resdet_BrokeragePercent = " & resdetRow.resdet_BrokeragePercent.ToString.Replace(",", ".") & _
                                        ", @resdet_BrokeragePercentBit = " & IIf(resdetRow.resdet_BrokeragePercentBit, "1", "0") & _
                                        ", @resdet_SupplyPrice = " & resdetRow.resdet_SupplyPrice.ToString.Replace(",", ".") & _
                                        ", @resdet_servprice_UniId = " & resdetRow.resdet_servprice_UniId.ToString & _
                                        ", @resdet_Invoiceable = " & IIf(resdetRow.resdet_Invoiceable, "1", "0") & _
                                        ", @resdet_Insured = " & IIf(resdetRow.resdet_Insured, "1", "0") & _
                                        ", @resdet_Generated = " & IIf(resdetRow.resdet_Generated, 1, 0) & _
                                        ", @resdet_resturn_UniId = " & resTurnTechId.ToString & _
                                        ", @resdet_accomroomtype_UniId = " & resdetRow.resdet_accomroomtype_UniId.ToString & _
                                        ", @resdet_supplycurr_UniId = " & resdetRow.resdet_supplycurr_UniId.ToString & _
                                        ", @resdet_ForeignName = '" & SqlEscape(resdetRow.resdet_ForeignName) & "'" & _
                                        ", @resdet_MarginPercent = 0, @resdet_MarginPercentBit = 0"

                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            resdetTechId = sqlCmd.ExecuteScalar
            ' Read during ResDetContDA.Update by the RowUpdating handler.
            If Not ResDetIdMap.Contains(resdetRow.resdet_UniId) Then ResDetIdMap.Add(resdetRow.resdet_UniId, resdetTechId)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Runs last, only after SaveResDetCont returned 0; only res_TechId is translated, and the
    ''' transport ids are sent as given.
    ''' </summary>
    Private Function SaveResTransStageGroup() As Boolean
        Dim respassturnTechId As Integer = 0
        For Each strageGroupRow As ReservationXML.istReservationTransportStageGroupRow In dsReservation.istReservationTransportStageGroup.Rows
            Select Case strageGroupRow.restransstagegroup_RowState
                Case DataRowState.Added
                    cmdTxt = "EXEC istReservationTransportStageGroupSP_Insert @restransstagegroup_transcont_UniId = " + strageGroupRow.restransstagegroup_transcont_UniId.ToString + _
                                        ", @restransstagegroup_transstage_UniId = " + strageGroupRow.restransstagegroup_transstage_UniId.ToString + _
                                        ", @restransstagegroup_HeadCount = '" + strageGroupRow.restransstagegroup_HeadCount.ToString + _
                                        "', @restransstagegroup_res_TechId = " + ResIdMap(strageGroupRow.restransstagegroup_res_TechId).ToString

                Case DataRowState.Modified
                    Return False
                Case DataRowState.Deleted
                    Return False
                Case Else
                    Return False
            End Select
            sqlCmd.CommandText = cmdTxt
            ' ExecuteNonQuery is used because no new id is needed from this insert.
            sqlCmd.ExecuteNonQuery()
        Next
        Return True
    End Function

#Region "ReservationService dataadapters"

    ''' <summary>
    ''' Declared WithEvents so ResDetContDA_RowUpdating can attach through its Handles clause.
    ''' </summary>
    Private WithEvents ResDetContDA As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Writes the detail-cont table through a SqlDataAdapter instead of hand-built text. It then
    ''' returns 1 if any row carries the literal status text checked below, and 0 otherwise; Save
    ''' treats 1 as failure. Rows are written before the check, so when it returns 1 they are undone
    ''' by the rollback in Save.
    ''' </summary>
    Private Function SaveResDetCont() As Integer
        ' Rebuilt on each call so the commands pick up the transaction that Save has just begun.
        InitResDetContDA()
        ' The CheckCont parameters have no source column, so their value comes only from these
        ' assignments and is 1 for every row.
        ResDetContDA.InsertCommand.Parameters("@resdetcont_CheckCont").Value = 1
        ResDetContDA.UpdateCommand.Parameters("@resdetcont_CheckCont").Value = 1
        ResDetContDA.DeleteCommand.Parameters("@resdetcont_CheckCont").Value = 1
        ' Update chooses insert, update or delete from each DataRow's own RowState, not from a
        ' state column, and skips unchanged rows. With stored-procedure commands, the adapter's
        ' default UpdatedRowSource lets values returned by the procedure be written back into the
        ' row, including the resdetcont_Status that is read below.
        ResDetContDA.Update(dsReservation.istReservationDetailCont)
        For Each Row As DataRow In dsReservation.istReservationDetailCont.Rows
            ' Compared against a fixed status string; the first matching row ends the scan.
            If Row.Item("resdetcont_Status") = "Nincs elég konti" Then Return 1
        Next
        Return 0
    End Function

    Private Sub ResDetContDA_RowUpdating(ByVal sender As Object, ByVal e As SqlClient.SqlRowUpdatingEventArgs) Handles ResDetContDA.RowUpdating
        Dim row As ReservationXML.istReservationDetailContRow = CType(e.Row, ReservationXML.istReservationDetailContRow)
        Select Case e.StatementType
            Case StatementType.Insert
                ResDetContDA.InsertCommand.Parameters("@resdetcont_resdet_UniId").Value = ResDetIdMap(row.resdetcont_resdet_UniId)
            Case StatementType.Update
                ResDetContDA.UpdateCommand.Parameters("@resdetcont_resdet_UniId").Value = ResDetIdMap(row.resdetcont_resdet_UniId)
        End Select
    End Sub

    ''' <summary>
    ''' Creates four stored-procedure commands on the shared connection and the current transaction,
    ''' and installs them on ResDetContDA together with a column mapping for the detail-cont table.
    ''' It must run after Save has begun the transaction.
    ''' </summary>
    Private Function InitResDetContDA() As SqlClient.SqlDataAdapter
        Dim delCommand As New SqlClient.SqlCommand
        Dim insCommand As New SqlClient.SqlCommand
        Dim selCommand As New SqlClient.SqlCommand
        Dim updCommand As New SqlClient.SqlCommand

        ResDetContDA.DeleteCommand = delCommand
        ResDetContDA.InsertCommand = insCommand
        ResDetContDA.SelectCommand = selCommand
        ' Maps the default source table name Table onto istReservationDetailCont, with every
        ' column kept under the same name.
        ResDetContDA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "istReservationDetailCont", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("resdetcont_UniId", "resdetcont_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_SysActive", "resdetcont_SysActive"), New System.Data.Common.DataColumnMapping("resdetcont_resdet_UniId", "resdetcont_resdet_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_transcont_UniId", "resdetcont_transcont_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_transstage_UniId", "resdetcont_transstage_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_HeadCount", "resdetcont_HeadCount"), New System.Data.Common.DataColumnMapping("resdetcont_accomcont_UniId", "resdetcont_accomcont_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_Amount", "resdetcont_Amount"), New System.Data.Common.DataColumnMapping("resdetcont_headcont_UniId", "resdetcont_headcont_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_Request", "resdetcont_Request"), New System.Data.Common.DataColumnMapping("resdetcont_Requested", "resdetcont_Requested"), New System.Data.Common.DataColumnMapping("resdetcont_Status", "resdetcont_Status"), New System.Data.Common.DataColumnMapping("resdet_res_TechId", "resdet_res_TechId"), New System.Data.Common.DataColumnMapping("accomcont_Date", "accomcont_Date"), New System.Data.Common.DataColumnMapping("accomcont_Deleted", "accomcont_Deleted"), New System.Data.Common.DataColumnMapping("accomroomtype_accom_UniId", "accomroomtype_accom_UniId"), New System.Data.Common.DataColumnMapping("transcont_DateTimeFrom", "transcont_DateTimeFrom"), New System.Data.Common.DataColumnMapping("transcont_DateTimeTo", "transcont_DateTimeTo"), New System.Data.Common.DataColumnMapping("city_Name_StageDeparture", "city_Name_StageDeparture"), New System.Data.Common.DataColumnMapping("city_Name_StageArrival", "city_Name_StageArrival"), New System.Data.Common.DataColumnMapping("transline_Number", "transline_Number"), New System.Data.Common.DataColumnMapping("headcount_Name", "headcount_Name"), New System.Data.Common.DataColumnMapping("accomroomtype_UniId", "accomroomtype_UniId"), New System.Data.Common.DataColumnMapping("resdetcont_Deleted", "resdetcont_Deleted")})})
        ResDetContDA.UpdateCommand = updCommand

        '
        'delCommand
        '
        delCommand.CommandText = "[istReservationDetailContSP_Delete]"
        delCommand.CommandType = CommandType.StoredProcedure
        delCommand.Connection = sqlConn
        delCommand.Transaction = sqlTran
        ' Bound to the Original row version, so the procedure identifies the row by the id it had
        ' when loaded, even if the current value changed.
        delCommand.Parameters.Add(New SqlClient.SqlParameter("@Original_resdetcont_UniId", SqlDbType.Int, 4, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "resdetcont_UniId", DataRowVersion.Original, Nothing))
        delCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_CheckCont", SqlDbType.Bit, 1))
        '
        'insCommand
        '
        insCommand.CommandText = "[istReservationDetailContSP_Insert]"
        insCommand.CommandType = CommandType.StoredProcedure
        insCommand.Connection = sqlConn
        insCommand.Transaction = sqlTran
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_SysActive", SqlDbType.Bit, 1, "resdetcont_SysActive"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_resdet_UniId", SqlDbType.Int, 4, "resdetcont_resdet_UniId"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_transcont_UniId", SqlDbType.Int, 4, "resdetcont_transcont_UniId"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_transstage_UniId", SqlDbType.Int, 4, "resdetcont_transstage_UniId"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_HeadCount", SqlDbType.Int, 4, "resdetcont_HeadCount"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_accomcont_UniId", SqlDbType.Int, 4, "resdetcont_accomcont_UniId"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Amount", SqlDbType.Int, 4, "resdetcont_Amount"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_headcont_UniId", SqlDbType.Int, 4, "resdetcont_headcont_UniId"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Requested", SqlDbType.Int, 4, "resdetcont_Requested"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Request", SqlDbType.Int, 4, "resdetcont_Request"))
        insCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_CheckCont", SqlDbType.Int, 4))
        '
        'selCommand
        '
        selCommand.CommandText = "[istReservationDetailContSP_Select]"
        selCommand.CommandType = CommandType.StoredProcedure
        selCommand.Connection = sqlConn
        selCommand.Transaction = sqlTran
        selCommand.Parameters.Add(New SqlClient.SqlParameter("@resdet_res_TechId", SqlDbType.Int, 4))
        '
        'updCommand
        '
        updCommand.CommandText = "[istReservationDetailContSP_Update]"
        updCommand.CommandType = CommandType.StoredProcedure
        updCommand.Connection = sqlConn
        updCommand.Transaction = sqlTran
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_SysActive", SqlDbType.Bit, 1, "resdetcont_SysActive"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_resdet_UniId", SqlDbType.Int, 4, "resdetcont_resdet_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_transcont_UniId", SqlDbType.Int, 4, "resdetcont_transcont_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_transstage_UniId", SqlDbType.Int, 4, "resdetcont_transstage_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_HeadCount", SqlDbType.Int, 4, "resdetcont_HeadCount"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_accomcont_UniId", SqlDbType.Int, 4, "resdetcont_accomcont_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Amount", SqlDbType.Int, 4, "resdetcont_Amount"))
        ' Both the original and the current resdetcont_UniId are sent, so the procedure can locate
        ' the row by its old id while receiving the new one.
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@Original_resdetcont_UniId", SqlDbType.Int, 4, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "resdetcont_UniId", DataRowVersion.Original, Nothing))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_UniId", SqlDbType.Int, 4, "resdetcont_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_headcont_UniId", SqlDbType.Int, 4, "resdetcont_headcont_UniId"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Requested", SqlDbType.Int, 4, "resdetcont_Requested"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Request", SqlDbType.Int, 4, "resdetcont_Request"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_Deleted", SqlDbType.Int, 4, "resdetcont_Deleted"))
        updCommand.Parameters.Add(New SqlClient.SqlParameter("@resdetcont_CheckCont", SqlDbType.Bit, 1))

        ' Returns the same adapter field it configured.
        Return ResDetContDA
    End Function

#End Region
End Class

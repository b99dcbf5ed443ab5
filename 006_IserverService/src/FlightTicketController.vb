Imports System.Data.SqlClient
Imports FlightTicket
Imports System.IO
Imports CaltaVik

''' <summary>
''' Imports ticket files from the directory in crs_path. Each file is parsed with GalileoParser
''' (.mir) or AmadeusParser (.air/.txt), and the result is written to the flight-ticket tables
''' inside one SQL transaction per file. Successfully handled files are moved into a backup
''' subdirectory, and FlightTicketTimer is switched back on at the end of every import run.
''' </summary>
Public Class FlightTicketController
    ''' <summary>
    ''' Reads the four per-center import switches. ImportTickets reads them again at the start of
    ''' every run, so a settings change takes effect on the next run without rebuilding the
    ''' controller. Only the first row of the result is used.
    ''' </summary>
    Const SQL_SELECT_CENTERSETTINGS As String = _
    "SELECT center_FlightTicketAmadeusImportAlwaysHUF, " + _
           "center_FlightTicketGalileoRefundMinus, " + _
           "center_FlightTicketExchangeTAXChangeReadIn, " + _
           "center_FlightTicketReservationImport " + _
    "FROM istCenterSettings"


    ''' <summary>
    ''' Receives both plain log lines and the numbered NusqlLog/Log2Nutra entries. Every method here
    ''' writes through it.
    ''' </summary>
    Dim Logger As AgentLogger
    ''' <summary>
    ''' Maps a full file name to the number of times ImportTickets has picked that file up. The
    ''' field lives as long as the controller, so the count carries across timer runs. It is reset
    ''' to 0 only when a file is force-moved.
    ''' </summary>
    Dim FailCounter As New Hashtable
    ''' <summary>
    ''' Supplies center_CRSFilePath to the constructor and center_FlightTicketInvoicing to the
    ''' invoice helpers. It is read on every call, not copied into fields.
    ''' </summary>
    Dim CenterRow As DataRow
    ''' <summary>
    ''' One connection is shared by the whole controller. SaveTicketsSQL and SaveFapadSQL each open
    ''' it, begin a transaction on it and close it in their Finally block, so the connection must be
    ''' closed whenever either method is entered.
    ''' </summary>
    Dim SqlConn As SqlClient.SqlConnection
    ''' <summary>
    ''' A subdirectory name relative to crs_path. BackupTicketFile creates it on first use.
    ''' </summary>
    Dim TicketImportBackupDir = "imported_tickets"
    ''' <summary>
    ''' The CRS directory, normalised in the constructor to end with a path separator so that plain
    ''' string concatenation builds valid paths.
    ''' </summary>
    Dim crs_path As String
    ''' <summary>
    ''' The timer that drives the import. ImportTickets sets Enabled back to True in its outer
    ''' Finally block.
    ''' </summary>
    Dim FlightTicketTimer As System.Timers.Timer
    ''' <summary>
    ''' This flag and the two below are reloaded from istCenterSettings at the start of each
    ''' ImportTickets call and are read later by the parser construction and by SaveTicketsSQL.
    ''' Their values are therefore only current while an import run is in progress.
    ''' </summary>
    Dim CenterGalileoRefundMinus As Boolean = False
    Dim CenterFlightTicketExchangeTAXChangeReadIn As Boolean = False
    Dim CenterFlightTicketReservationImport As Boolean = False

    ''' <summary>
    ''' Stores the collaborators. No database or file access happens here; the first I/O is in
    ''' ImportTickets.
    ''' </summary>
    Sub New(ByVal _centerrow As DataRow, ByVal conn As SqlClient.SqlConnection, ByVal _fttimer As System.Timers.Timer, ByVal _logger As AgentLogger)
        CenterRow = _centerrow
        crs_path = CenterRow("center_CRSFilePath")
        ' Appends a backslash unless the path already ends with either separator. For example,
        ' "D:\crs" becomes "D:\crs\" and "D:\crs/" is kept as is. Later code relies on this for
        ' crs_path & "mirfile.txt" and for the backup paths.
        If Not crs_path.EndsWith("\") And Not crs_path.EndsWith("/") Then crs_path &= "\"
        sqlconn = conn
        FlightTicketTimer = _fttimer
        Logger = _logger
    End Sub

    ''' <summary>
    ''' Runs one import pass. It refreshes the center switches, finds the last complete MIR name,
    ''' then lists Amadeus files followed by Galileo files. Each file is parsed, saved through
    ''' SaveFapadSQL or SaveTicketsSQL, and moved to the backup directory when saving reports
    ''' success. Per-file exceptions are logged and the loop continues. The method returns True once
    ''' the loop has finished.
    ''' </summary>
    Public Function ImportTickets() As Boolean
        ' Set to True only after the file loop ends normally. An exception escaping the outer Try
        ' propagates to the caller after the Finally block has run.
        Dim success = False
        Logger.log("Flight ticket importer is working...", "ImportTickets", EventLogEntryType.Information, True)
        ' Per-run totals, reported in the summary log lines in the Finally block. The hotel and
        ' car counters are passed ByRef down to CreateReservations, which increments them.
        Dim tickets_saved_galileo As Integer = 0
        Dim tickets_saved_amadeus As Integer = 0
        Dim fapadosok_saved_galileo As Integer = 0
        Dim galileo_hotel_success As Integer = 0
        Dim galileo_car_success As Integer = 0

        Dim CenterSettings As DataTable = New DataTable()
        ' Executed before the outer Try, so a failure here leaves the method before the timer is
        ' re-enabled.
        CenterSettings = CaltaVik.Globals.ExecuteReader(SQL_SELECT_CENTERSETTINGS, SqlConn, Nothing, False, Nothing, -1)
        ' Rows(0) requires the settings table to contain at least one row; CBool then requires
        ' each column to hold a value convertible to Boolean.
        Dim AmadeusImportAlwaysHUF As Boolean = CBool(CenterSettings.Rows(0)("center_FlightTicketAmadeusImportAlwaysHUF"))
        CenterGalileoRefundMinus = CBool(CenterSettings.Rows(0)("center_FlightTicketGalileoRefundMinus"))
        CenterFlightTicketExchangeTAXChangeReadIn = CBool(CenterSettings.Rows(0)("center_FlightTicketExchangeTAXChangeReadIn"))
        CenterFlightTicketReservationImport = CBool(CenterSettings.Rows(0)("center_FlightTicketReservationImport"))

        Dim importer As TicketParser
        Dim fs As FileStream
        Dim sr As StreamReader
        Dim supportedCRS As TicketEnums.SupportedTickets

        'read the name of the last complete file
        Dim lastfile As String
        ' The outer Try has no Catch. Its Finally block logs the totals and re-enables the timer
        ' whether the loop finishes or throws.
        Try
            Try
                ' mirfile.txt in the CRS directory holds, on its first line, the name of the last
                ' MIR file known to be complete. Only that first line is read.
                fs = New FileStream(crs_path & "mirfile.txt", FileMode.Open)
                sr = New StreamReader(fs)
                ' If the file is empty, ReadLine returns Nothing. lastfile then stays Nothing, and
                ' the check at the MIR branch lets every MIR file through.
                lastfile = sr.ReadLine()
            Catch ex2 As FileNotFoundException
                'last file not found, ignore
            Catch ex As Exception
                ' On any read error other than a missing file, lastfile becomes "". A non-empty
                ' file name never compares less than or equal to "", so every MIR file is then
                ' skipped as incomplete for this run. A missing mirfile.txt instead leaves
                ' lastfile as Nothing and admits all MIR files.
                Logger.log(ex.ToString, "ImportTickets", EventLogEntryType.Warning, False)
                'last file unknown, treat MIR files as incomplete for now
                lastfile = ""
            Finally
                ' Either object may still be Nothing if its constructor threw, hence the separate
                ' checks. The reader is closed before the stream it wraps.
                If Not IsNothing(sr) Then sr.Close()
                If Not IsNothing(fs) Then fs.Close()
            End Try

            ' GetTicketNames returns full paths. The Amadeus names are placed first and the
            ' Galileo names after them. The advance loop further down compares the parser's
            ' filename against this combined array in this order.
            Dim air_filenames() As String = TicketFileNames.GetTicketNames(crs_path, TicketEnums.SupportedTickets.Amadeus)
            Dim mir_filenames() As String = TicketFileNames.GetTicketNames(crs_path, TicketEnums.SupportedTickets.Galileo)
            ' The upper bound is the total count minus one. With no files at all this is Dim
            ' filenames(-1), an empty array, and the For loop body never runs.
            Dim filenames(air_filenames.Length + mir_filenames.Length - 1) As String
            Array.Copy(air_filenames, filenames, air_filenames.Length)
            Array.Copy(mir_filenames, 0, filenames, air_filenames.Length, mir_filenames.Length)

            ' i is also advanced inside the body, by the loop that moves files past the parser's
            ' filename. The For statement then continues from wherever that loop left it.
            For i As Integer = 0 To filenames.Length - 1
                ' Holds the file picked up at the top of the iteration. It is used for the fail
                ' counter and log texts even after i has moved on.
                Dim _fname As String = filenames(i)
                Try
                    'read parser instance
                    If _fname.ToLower.EndsWith(".mir") Then
                        ' Compares only the bare file name against lastfile. For example, with
                        ' lastfile "B0120.MIR", the names "B0119.MIR" and "B0120.MIR" are loaded
                        ' and "B0121.MIR" is logged as incomplete and left in place for a later
                        ' run. No parser is created for a skipped file, so it is neither counted
                        ' nor moved.
                        If IsNothing(lastfile) OrElse New FileInfo(_fname).Name <= lastfile Then
                            Logger.log("Loading MIR " & _fname & " ...", "ImportTickets", EventLogEntryType.Information, False)
                            ' The Galileo parser receives the refund-minus, exchange-TAX and
                            ' reservation-import switches plus the logger's event log.
                            ' supportedCRS records which save path and which counters apply to
                            ' this file.
                            importer = New GalileoParser(_fname, CenterGalileoRefundMinus, CenterFlightTicketExchangeTAXChangeReadIn, Logger.eLog, CenterFlightTicketReservationImport)
                            supportedCRS = TicketEnums.SupportedTickets.Galileo
                        Else
                            'skip incomplete MIR file
                            Logger.log("Incomplete MIR file detected: " & _fname & ", ignored.", "ImportTickets", EventLogEntryType.Warning, False)
                        End If
                    End If

                    ' Both .air and .txt names go to the Amadeus parser, which receives the
                    ' center's AmadeusImportAlwaysHUF switch. A name matching none of the
                    ' extensions leaves importer as Nothing and the file is passed over.
                    If _fname.ToLower.EndsWith(".air") Or _fname.ToLower.EndsWith(".txt") Then
                        Logger.log("Loading AIR " & _fname & " ...", "ImportTickets", EventLogEntryType.Information, False)
                        importer = New AmadeusParser(_fname, AmadeusImportAlwaysHUF)
                        supportedCRS = TicketEnums.SupportedTickets.Amadeus
                    End If

                    'parse and save
                    If Not IsNothing(importer) Then
                        ' The count rises every time the file reaches this point, not only on
                        ' failure. A file that saves successfully is moved away and normally does
                        ' not come back.
                        If FailCounter.ContainsKey(_fname) Then
                            FailCounter(_fname) += 1
                        Else
                            FailCounter(_fname) = 1
                        End If

                        ' The fourth pickup of the same file skips parsing entirely. For example,
                        ' three runs that fail or end with result False leave the count at 3; on
                        ' the next run it becomes 4, the file is moved to the backup directory
                        ' untouched and the count is reset to 0.
                        If FailCounter(_fname) > 3 Then
                            Logger.log("File (" & _fname & ") failed 3 times. Forcing backup.", "ImportTickets", EventLogEntryType.Error, False)
                            Logger.Log2Nutra(51, _fname)
                            BackupTicketFile(_fname)
                            FailCounter(_fname) = 0
                            ' Continue For skips the save and the advance loop. The Finally block
                            ' still clears importer before the next file.
                            Continue For
                        End If

                        ' savetickets gates the whole save step. result starts True and ends False
                        ' if the parser returned nothing or the chosen save method reports
                        ' failure. A False result keeps the file in the CRS directory for the next
                        ' run.
                        Dim savetickets As Boolean = False
                        Dim result As Boolean = True
                        ' StartParse returns the tickets found in the file, or Nothing; in the
                        ' latter case error_message explains why. That message is written both to
                        ' the event log and to the two numbered logs.
                        Dim tickets As Ticket() = importer.StartParse
                        If Not IsNothing(tickets) Then
                            savetickets = True
                        Else
                            result = False
                            Logger.log("No ticket returned from the parser: " & importer.error_message, "ImportTickets", EventLogEntryType.Warning, False)
                            Logger.NusqlLog(91, 0, 0, "ImportTickets()", _fname, importer.error_message, "", "", Nothing)
                            Logger.Log2Nutra(91, importer.error_message)
                        End If

                        If savetickets Then
                            ' A fapad file is stored as a single header record for all its
                            ' passengers by SaveFapadSQL. All other files go through
                            ' SaveTicketsSQL, which writes one record per ticket and applies the
                            ' MIR-type rules (exchange, refund, void and so on).
                            If importer.IsFapadTicketProcessing Then
                                result = SaveFapadSQL(tickets)
                            Else
                                result = SaveTicketsSQL(tickets, supportedCRS)
                            End If

                            ' Reservation import runs for Galileo files when the center switch is
                            ' on, regardless of whether the ticket save succeeded. It runs after
                            ' SaveTicketsSQL or SaveFapadSQL has closed the connection, so it is
                            ' not part of their transaction.
                            If supportedCRS = TicketEnums.SupportedTickets.Galileo AndAlso _
                               CenterFlightTicketReservationImport Then
                                For Each tic As Ticket In tickets
                                    CreateReservationsFromFlightTicket(tic, galileo_hotel_success, galileo_car_success)
                                Next
                            End If

                            ' Counts only files whose save returned True. For Amadeus and normal
                            ' Galileo files the number of parsed tickets is added, including
                            ' tickets that SaveTicketsSQL ignored.
                            If result Then
                                Select Case supportedCRS
                                    Case TicketEnums.SupportedTickets.Amadeus
                                        If Not IsNothing(tickets) Then tickets_saved_amadeus += tickets.Length
                                    Case TicketEnums.SupportedTickets.Galileo
                                        If Not IsNothing(tickets) Then
                                            ' A fapad file adds one, not one per passenger. A file
                                            ' whose first ticket has no segments adds nothing,
                                            ' because SaveFapadSQL returns True for it without
                                            ' writing anything.
                                            If importer.IsFapadTicketProcessing Then
                                                'a fapad file is counted once
                                                If Not IsSegmentsEmpty(tickets(0)) Then fapadosok_saved_galileo += 1
                                            Else
                                                tickets_saved_galileo += tickets.Length
                                            End If
                                        End If
                                End Select
                            End If
                        End If

                        ' Add backup block for this file
                        ' but need to find out how many files were missed
                        ' due to parsing errors
                        While i < filenames.Length AndAlso filenames(i) <> importer.filename
                            ' Moves i forward from the file picked up until it reaches the file
                            ' the parser reports as its own, importer.filename. Each file stepped
                            ' over is moved to the backup directory only when result is True. When
                            ' the parser's filename equals _fname this loop does not run at all.
                            If result Then BackupTicketFile(filenames(i))
                            i += 1
                        End While
                        ' After the loop, filenames(i) is the parser's own file if it was found.
                        ' That file is moved only on success; otherwise it stays and the fail
                        ' counter keeps counting it on later runs.
                        If i < filenames.Length And result Then
                            BackupTicketFile(filenames(i))
                        End If
                        ' Reports the position reached. The For statement's own increment then
                        ' moves on to the entry after it.
                        Logger.log("Advancing to file: " & filenames(i), "ImportTickets", EventLogEntryType.Information, True)
                    End If
                Catch ex As Exception
                    ' The failure is only logged. The fail counter has already been incremented
                    ' for this file, so a file that keeps throwing is force-moved on its fourth
                    ' pickup.
                    Logger.log("File parser (" & _fname & ") failed: " & ex.ToString, "ImportTickets", EventLogEntryType.Warning, False)
                Finally
                    ' Clears the parser so that a later file that matches no extension, or a
                    ' skipped MIR file, cannot reuse the previous iteration's parser and be saved
                    ' a second time.
                    importer = Nothing
                End Try
            Next

            ' Reached only when every iteration finished inside its own Try, including those that
            ' logged a failure.
            success = True

        Finally
            ' The Galileo summary is written only when at least one of its four counters is
            ' non-zero, so a run with no Galileo results logs nothing for Galileo.
            If (tickets_saved_galileo > 0) Or (fapadosok_saved_galileo > 0) Or _
                (galileo_hotel_success > 0) Or (galileo_car_success > 0) Then
                Logger.log("Galileo ticket import finished: " & _
                            tickets_saved_galileo.ToString & " tickets and " & _
                            fapadosok_saved_galileo.ToString & " fapadtickets processed. " & _
                            galileo_hotel_success.ToString & " hotel reservation(s) and " & galileo_car_success.ToString & " car reservation(s) imported.", _
                           "ImportTickets", EventLogEntryType.Information, False)
            End If

            If tickets_saved_amadeus > 0 Then _
                Logger.log("Amadeus ticket import finished: " & _
                            tickets_saved_amadeus.ToString & " tickets processed.", _
                            "ImportTickets", EventLogEntryType.Information, False)

            ' Runs on every exit from the outer Try, so the next timer tick can start another pass
            ' even after an exception in the file listing or the loop.
            FlightTicketTimer.Enabled = True
            Logger.log("Flight ticket import done.", "ImportTickets", EventLogEntryType.Information, False)
        End Try
        Return success
    End Function


    ''' <summary>
    ''' Issues a correction for an existing invoice after a ticket change. It does nothing unless
    ''' center_FlightTicketInvoicing is set. It runs on the caller's command, so its statements join
    ''' the caller's open transaction and are rolled back with it.
    ''' </summary>
    Private Sub InvoiceCorrection(ByRef my_sqlc As SqlCommand, ByVal inv_UniId As Integer, _
                                  ByVal ft_UniIdOriginal As Integer, ByVal ft_UniIdNew As Integer, _
                                  ByVal ft_PriceFlightTicket As Decimal, ByVal ft_PriceTax As Decimal, _
                                  ByVal crs As TicketEnums.SupportedTickets)
        If CBool(CenterRow("center_FlightTicketInvoicing")) Then
            Dim inv_fn = ""
            Dim sql As String
            ' For Amadeus tickets, the correction goes ahead only when the invoice's
            ' inv_curr_UniId equals 1. Any other value logs the refusal and returns without
            ' touching the invoice.
            If crs = TicketEnums.SupportedTickets.Amadeus Then
                sql = "SELECT inv_curr_UniId FROM istInvoice WHERE inv_UniId=" & inv_UniId.ToString()
                my_sqlc.CommandText = sql
                If Not CInt(my_sqlc.ExecuteScalar()) = 1 Then
                    Logger.log("Correction invoice NOT generated because original invoice not HUF.", "InvoiceCorrection", EventLogEntryType.Information, False)
                    Logger.NusqlLog(125, 0, 0, "InvoiceCorrection", "Nem HUF-os számla.", "", "", "", my_sqlc)
                    Exit Sub
                End If
            End If

            ' Passes the invoice, the original and new ticket ids, and the invoiced price and tax
            ' to the stored procedure. Decimal.ToString uses the current culture, so a comma
            ' decimal separator is turned into a dot. For example, 1234,5 is sent as 1234.5, which
            ' SQL reads as a numeric literal.
            sql = "EXEC istInvoiceFlightTicketSP_Delete " & _
                        inv_UniId.ToString & ", " & _
                        ft_UniIdOriginal.ToString & ", " & _
                        ft_UniIdNew.ToString & ", " & _
                        ft_PriceFlightTicket.ToString.Replace(",", ".") & ", " & _
                        ft_PriceTax.ToString.Replace(",", ".")
            Logger.log(sql, "InvoiceCorrection", EventLogEntryType.Information, True)

            my_sqlc.CommandText = sql
            ' The procedure's scalar result is converted to text and used only for logging, under
            ' the name inv_fn.
            inv_fn = CStr(my_sqlc.ExecuteScalar)

            Logger.log("Correction invoice generated: " & inv_fn, "InvoiceCorrection", EventLogEntryType.Information, False)
            Logger.NusqlLog(125, 0, 0, "InvoiceCorrection", inv_fn, "", "", "", my_sqlc)
        End If
    End Sub

    ''' <summary>
    ''' Works out the price and tax to invoice for an exchanged or refunded ticket, then hands them
    ''' to InvoiceCorrection. ft_row is the previous ticket record. Its extras are added to the new
    ''' amounts, and the registration and handling fees are added to either the price or the tax,
    ''' depending on the invoicing center's settings.
    ''' </summary>
    Private Sub InvoiceCorrectionRefund(ByRef my_sqlc As SqlCommand, ByVal ft_row As DataRow, _
                                 ByVal UniIdOriginal As Integer, ByVal UniIdNew As Integer, _
                                 ByVal new_price As Decimal, ByVal new_tax As Decimal, _
                                 ByVal crs As TicketEnums.SupportedTickets, ByVal ticket As FlightTicket.Globals.Ticket)
        ' THIS IS SLIGHTLY DIFFERENT FROM THE NORMAL CORR INVOICE GENERATION,
        ' BECAUSE IN CASE OF REFUND WE SHOULD NOT INFLUENCE IF THE PRICE ALONE
        ' IS BIGGER THAN THE ORIGINAL INVOICE

        Dim case_price As Boolean, case_tax As Boolean, case_separate As Boolean
        ' Starts from the new amounts plus the previous record's extras. For example, new_price
        ' 100 with ft_PriceExtra 10 gives 110, and new_tax 20 with ft_TAXExtra 5 gives 25.
        Dim new_price_invoated As Double = new_price + ft_row("ft_PriceExtra")
        Dim sql As String
        Dim new_tax_invoiced As Double = new_tax + ft_row("ft_TAXExtra")

        ' The center is the one that owns the invoice on the previous ticket, not necessarily the
        ' current one. Each flag comes from its own query through the same transactional command,
        ' and the scalar is converted implicitly to Boolean.
        sql = "SELECT center_FTRegFeeToPrice FROM istCenter, istInvoice WHERE center_UniId=inv_center_UniId AND inv_UniId=" & ft_row("ft_inv_UniId").ToString
        my_sqlc.CommandText = sql
        case_price = my_sqlc.ExecuteScalar()

        sql = "SELECT center_FTRegFeeToTAX FROM istCenter, istInvoice WHERE center_UniId=inv_center_UniId AND inv_UniId=" & ft_row("ft_inv_UniId").ToString
        my_sqlc.CommandText = sql
        case_tax = my_sqlc.ExecuteScalar()

        sql = "SELECT center_FTRegFeeSeparate FROM istCenter, istInvoice WHERE center_UniId=inv_center_UniId AND inv_UniId=" & ft_row("ft_inv_UniId").ToString
        my_sqlc.CommandText = sql
        case_separate = my_sqlc.ExecuteScalar()

        ' The fee goes to the price when center_FTRegFeeToPrice is set; otherwise it goes to the
        ' tax when center_FTRegFeeToTAX is set. Continuing the example, ft_RegistrationFee 3 and
        ' ft_HandlingFee 2 with the price flag set give a price of 115 and leave the tax at 25.
        If case_price Then
            new_price_invoated += ft_row("ft_RegistrationFee") + ft_row("ft_HandlingFee")
        ElseIf case_tax Then
            new_tax_invoiced += ft_row("ft_RegistrationFee") + ft_row("ft_HandlingFee")
        End If
        ' For a Galileo exchange, the fees of the first ticket in the exchange chain are added as
        ' well. This happens only when the previous record's ft_ExchangeNumber leads to an
        ' inactive 'C' record. The first ticket is found by following csere_jegyszam back through
        ' the chain with GetFirstFlightTicket.
        If crs = TicketEnums.SupportedTickets.Galileo AndAlso ticket.mir_tipus = TicketEnums.MIRType.Exchange Then
            Dim ft_firstexchangeticket As DataRow = GetFirstFlightTicket(ticket.csere_jegyszam, my_sqlc)
            Dim ft_previousexchangeticket As DataRow = GetPreviousFlightTicket(ft_row("ft_ExchangeNumber"), my_sqlc)
            If Not ft_previousexchangeticket Is Nothing Then
                Dim registrationhandlingfee As Double = ft_firstexchangeticket("ft_RegistrationFee") + ft_firstexchangeticket("ft_HandlingFee")
                If case_price Then
                    new_price_invoated += registrationhandlingfee
                ElseIf case_tax Then
                    new_tax_invoiced += registrationhandlingfee
                End If
            End If
        End If

        ' IF THE POS OF THE CORRECTION INVOICE WOULD BE NEGATIVE
        ' IT BEHAVES THE SAME AS THE NORMAL CORR INVOICE CORRECTION:
        ' DOES NOT GENERATE A CORR INVOICE

        InvoiceCorrection(my_sqlc, CInt(ft_row("ft_inv_UniId")), UniIdOriginal, UniIdNew, new_price_invoated, new_tax_invoiced, crs)
    End Sub

    ''' <summary>
    ''' Reverses the whole invoice through istInvoiceSP_Delete with fixed trailing arguments. Like
    ''' InvoiceCorrection, it does nothing when center_FlightTicketInvoicing is off, and it runs
    ''' inside the caller's transaction.
    ''' </summary>
    Private Sub InvoiceStorno(ByRef my_sqlc As SqlCommand, ByVal inv_UniId As Integer)
        If CBool(CenterRow("center_FlightTicketInvoicing")) Then
            Dim SQL As String = "EXEC istInvoiceSP_Delete " & _
                                inv_UniId.ToString & ", " & _
                                "0, 0, 0, 1"
            Logger.log(SQL, "InvoiceStorno", EventLogEntryType.Information, True)

            my_sqlc.CommandText = SQL
            my_sqlc.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Finds the country of an active airport by joining the airport to its city and the city to
    ''' its region. It runs on the caller's command, so it sees rows written earlier in the same
    ''' transaction. A code with no match makes ExecuteScalar return Nothing, and the method returns
    ''' 0.
    ''' </summary>
    Private Function GetCountryUniIdByAirportIATA(ByVal iata_code As String, ByVal mySqlc As SqlCommand) As Integer
        Dim resultID As Object
        Dim sql As String
        sql = "SELECT region_country_UniId " & _
              " FROM istRegion, istCity, istAirport " & _
              " WHERE " & _
              "  city_region_UniId=region_UniId AND " & _
              "  airport_SysActive=1 AND airport_city_UniId=city_UniId AND airport_Code='" & SqlText(iata_code) & "'"

        mySqlc.CommandText = sql
        resultID = mySqlc.ExecuteScalar

        If IsNothing(resultID) Then Return 0
        Return CInt(resultID)
    End Function

    ''' <summary>
    ''' Looks up the active airline whose airline_CRSCode matches. The query goes through the
    ''' ExecuteScalar helper on SqlConn rather than through a transactional command.
    ''' </summary>
    Private Function GetAirlineUniIdByCRS(ByVal crs_code As String) As Integer
        Dim sql As String

        sql = "SELECT airline_UniId FROM istAirline " & _
            "WHERE airline_SysActive=1 AND airline_CRSCode='" & SqlText(crs_code) & "'"

        Dim resultID As Integer = ExecuteScalar(sql, SqlConn, True, -1)
        If IsNothing(resultID) OrElse IsDBNull(resultID) Then Return 0
        Return resultID
    End Function

    ''' <summary>
    ''' Resolves an office from a pseudo city code, matching office_AmadeusCode for Amadeus tickets
    ''' and office_PCC for Galileo tickets. An empty code or a zero result falls back to the active
    ''' center's default flight-ticket office. ISNULL makes that fallback 0 when no default is
    ''' configured. For example, pcc "" always yields the center default, whatever the lookup
    ''' returned.
    ''' </summary>
    Private Function GetOfficeTechIdByPCC(ByVal pcc_code As String, ByVal ticketType As TicketEnums.SupportedTickets) As Integer
        Dim resultID As Integer = 0

        Select Case ticketType
            Case TicketEnums.SupportedTickets.Amadeus
                resultID = ExecuteScalar("SELECT office_TechId FROM istOffice WHERE office_AmadeusCode='" & SqlText(pcc_code) & "' AND office_SysActive=1", sqlConn, True, -1)
            Case TicketEnums.SupportedTickets.Galileo
                resultID = ExecuteScalar("SELECT office_TechId FROM istOffice WHERE office_PCC='" & SqlText(pcc_code) & "' AND office_SysActive=1", sqlConn, True, -1)
        End Select

        If pcc_code = "" OrElse IsNothing(resultID) OrElse IsDBNull(resultID) OrElse resultID = 0 Then
            'in this case we have to use the center's default FT office
            Return ExecuteScalar("SELECT ISNULL(center_DefaultFT_office_TechId,0) FROM istCenter WHERE center_SysActive=1", sqlConn, True, -1)
        Else
            Return resultID
        End If
    End Function

    ''' <summary>
    ''' Returns True exactly when an active office matches the code under the same Amadeus/Galileo
    ''' rule as GetOfficeTechIdByPCC. Unlike that method, it has no fallback to the center default.
    ''' </summary>
    Private Function IsOwnOfficePCC(ByVal pcc As String, ByVal ticketType As TicketEnums.SupportedTickets) As Boolean
        Dim resultID As Integer
        Select Case ticketType
            Case TicketEnums.SupportedTickets.Amadeus
                resultID = ExecuteScalar("SELECT office_TechId FROM istOffice WHERE office_AmadeusCode='" & SqlText(pcc) & "' AND office_SysActive=1", sqlConn, True, -1)
            Case TicketEnums.SupportedTickets.Galileo
                resultID = ExecuteScalar("SELECT office_TechId FROM istOffice WHERE office_PCC='" & SqlText(pcc) & "' AND office_SysActive=1", sqlConn, True, -1)
        End Select

        If IsNothing(resultID) OrElse IsDBNull(resultID) OrElse resultID = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' A code belonging to one of the agency's own offices yields client 0. Any other code is
    ''' looked up among active clients by client_PCC, with ISNULL turning a NULL id into 0.
    ''' </summary>
    Private Function GetClientTechIdByPCC(ByVal pcc_code As String, ByVal ticketType As TicketEnums.SupportedTickets) As Integer
        If IsOwnOfficePCC(pcc_code, ticketType) Then
            Return 0
        Else
            Return ExecuteScalar("SELECT ISNULL(client_TechId, 0) FROM istClient WHERE client_SysActive=1 AND client_PCC='" & SqlText(pcc_code) & "'", SqlConn, True, -1)
        End If
    End Function

    ''' <summary>
    ''' A user code counts only within the given office, and both the user and the office must be
    ''' active. The same two-letter code in another office resolves to nothing here.
    ''' </summary>
    Private Function GetUserTechIdByPCC(ByVal user_pcc_code As String, ByVal office_techid As Integer) As Integer
        Dim resultID As Integer
        resultID = ExecuteScalar("SELECT user_TechId FROM istUser, istOffice WHERE user_office_TechId=office_TechId AND user_Code='" & SqlText(user_pcc_code) & _
                                    "' AND user_SysActive=1 AND office_SysActive=1 AND office_TechId=" & office_techid.ToString, sqlconn, True, -1)

        If IsNothing(resultID) OrElse IsDBNull(resultID) Then
            Return 0
        Else
            Return resultID
        End If
    End Function

    ''' <summary>
    ''' Wraps Logger.NusqlLog with the office and user resolved from the ticket's issuing PCC and
    ''' agent. Any exception is logged as a warning and turned into False, so a logging problem
    ''' inside SaveTicketsSQL does not abort the ticket being saved.
    ''' </summary>
    Private Function NusqlLog(ByVal eventtype_uniid As Integer, ByVal repjegy As Ticket, ByVal form As String, _
                              Optional ByVal p1 As String = "", Optional ByVal p2 As String = "", Optional ByVal p3 As String = "", _
                              Optional ByVal p4 As String = "") As Boolean
        Try
            Dim office_TechId As Integer = GetOfficeTechIdByPCC(repjegy.jegykiallito_iroda_pcc, repjegy.ticket_type)
            Dim user_TechId As Integer = GetUserTechIdByPCC(repjegy.jegykiallito_ugynok, office_TechId)
            Return Logger.NusqlLog(eventtype_uniid, office_TechId, user_TechId, form, p1, p2, p3, p4, Nothing)
        Catch ex As Exception
            Logger.log(ex.ToString, "NusqlLog", EventLogEntryType.Warning, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Matches the currency by its exact curr_Name, for example "HUF" or "EUR" as the parser
    ''' supplies it.
    ''' </summary>
    Private Function GetCurrencyUniIdByName(ByVal curr_name As String) As Integer
        Dim resultID As Integer = ExecuteScalar("SELECT curr_UniId FROM istCurrency WHERE curr_Name='" & SqlText(curr_name) & "'", sqlconn, True, -1)
        If IsNothing(resultID) OrElse IsDBNull(resultID) Then
            Return 0
        Else
            Return resultID
        End If
    End Function

    ''' <summary>
    ''' Inserts one flight-ticket record through istFlightTicketSP_Insert using named parameters,
    ''' and takes the new ft_UniId from the procedure's scalar result. It then inserts that ticket's
    ''' segments, taxes and payments with the same id, all on the caller's transactional command.
    ''' The id is returned, but any exception from a child insert propagates to the caller.
    ''' </summary>
    Private Function CreateNewTicketRecord(ByRef my_sqlc As SqlCommand, ByVal repjegy As Ticket) As Integer
        Dim booker_office_TechId, office_TechId, booker_user_TechId As Integer
        Dim sql_str As String = "EXEC istFlightTicketSP_Insert "
        Dim sql_airport As String
        Dim ft_UniId As Integer
        Dim relateduser_TechId As Integer = 0
        ' Both stay 0 in this method. They feed @ft_TAXExtra, @ft_PriceExtra and the three fare
        ' totals, so those totals reduce to price, tax and carrier fee.
        Dim _ft_PriceExtra As Decimal = 0
        Dim _ft_HandlingFee As Decimal = 0

        'first get the ft_SysActive, ft_Type fields
        If repjegy.mir_tipus <> TicketEnums.MIRType.NonAccountingMir Then
            Select Case repjegy.mir_tipus
                Case TicketEnums.MIRType.RegularMir, TicketEnums.MIRType.CancelledExchange, TicketEnums.MIRType.Exchange, TicketEnums.MIRType.DualMir
                    sql_str &= "@ft_SysActive=1, @ft_Type='N', "
                Case TicketEnums.MIRType.Refund
                    sql_str &= "@ft_SysActive=0, @ft_Type='R', "
                Case TicketEnums.MIRType.Void, TicketEnums.MIRType.Spoiled
                    sql_str &= "@ft_SysActive=0, @ft_Type='V', "
                Case TicketEnums.MIRType.EMD
                    sql_str &= "@ft_SysActive=1, @ft_Type='EMD', "
            End Select
        Else
            sql_str &= "@ft_SysActive=0, @ft_Type='', "
        End If

        sql_str &= "@ft_airlines_UniId=" & GetAirlineUniIdByCRS(repjegy.legitars_kodjaCRS).ToString & ", "
        sql_str &= "@ft_inv_UniId=0, "

        ' The booking office and the issuing office are resolved separately, each with the
        ' center-default fallback of GetOfficeTechIdByPCC.
        booker_office_TechId = GetOfficeTechIdByPCC(repjegy.foglalo_iroda_pcc, repjegy.ticket_type)
        office_TechId = GetOfficeTechIdByPCC(repjegy.jegykiallito_iroda_pcc, repjegy.ticket_type)

        ' The booking agent's user code is taken from the last two characters of foglalo_ugynok,
        ' trimmed, and is used only when the value is longer than two characters. For example,
        ' "XYZAB" gives "AB". @ft_user_TechId is filled only when those two characters, untrimmed,
        ' equal jegykiallito_ugynok; otherwise it stays 0.
        If Not IsNothing(repjegy.foglalo_ugynok) AndAlso repjegy.foglalo_ugynok.Length > 2 Then
            booker_user_TechId = GetUserTechIdByPCC(repjegy.foglalo_ugynok.Substring((repjegy.foglalo_ugynok.Length - 2), 2).Trim(), booker_office_TechId)
            If repjegy.foglalo_ugynok.Substring((repjegy.foglalo_ugynok.Length - 2), 2).Equals(repjegy.jegykiallito_ugynok) Then
                relateduser_TechId = booker_user_TechId
            End If
        End If

        sql_str &= "@ft_user_TechId=" & relateduser_TechId.ToString & ", "
        sql_str &= "@ft_office_TechId=" & office_TechId.ToString & ", "
        sql_str &= "@ft_bookinguser_TechId=" & booker_user_TechId.ToString & ", "
        sql_str &= "@ft_bookingoffice_TechId=" & booker_office_TechId.ToString & ", "
        sql_str &= "@ft_MakeOutDate='" & CaltaVik.Globals.DateTime2SQL(repjegy.rogzites_datuma) & "', "
        sql_str &= "@ft_Number='" & SqlText(repjegy.repjegy_szama) & "', "
        sql_str &= "@ft_Price=" & repjegy.ar.ToString.Replace(","c, "."c) & ", "
        ' The discount is the price times the percentage over 100. For example, ar 50000 with
        ' arres_szazalekban 4 gives 2000; both values are sent with a dot as the decimal
        ' separator.
        sql_str &= "@ft_Discount=" & (repjegy.ar * repjegy.arres_szazalekban / 100).ToString.Replace(",", ".") & ", "
        sql_str &= "@ft_DiscountPercent=" & repjegy.arres_szazalekban.ToString().Replace(",", ".") & ", "
        sql_str &= "@ft_TAX=" & repjegy.repteri_illetek.ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_TAXExtra=" & _ft_HandlingFee.ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_PassangerName='" & SqlText(repjegy.utas_neve) & "', "
        Select Case repjegy.utas_tipusa
            Case TicketEnums.PassangerType.Adult
                sql_str &= "@ft_PassangerType='A', "
            Case TicketEnums.PassangerType.Child
                sql_str &= "@ft_PassangerType='C', "
            Case TicketEnums.PassangerType.Infant
                sql_str &= "@ft_PassangerType='I', "
            Case Else
                sql_str &= "@ft_PassangerType='', "
        End Select
        sql_str &= "@ft_Route='" & SqlText(repjegy.utvonal) & "', "
        ' celorszag is resolved as an airport code to the country of that airport, using the
        ' transactional command. An unknown code gives 0.
        sql_str &= "@ft_destcountry_UniId=" & GetCountryUniIdByAirportIATA(repjegy.celorszag, my_sqlc).ToString & ", "
        ' The segment count, distance and crs_code are sent as integer literals without quotes.
        sql_str &= "@ft_Distance=" & repjegy.megtett_tav.ToString & ", "
        sql_str &= "@ft_Comment='" & SqlText(repjegy.megjegyzes) & "', "
        sql_str &= "@ft_cashrecdet_TechId=0, "
        sql_str &= "@ft_Segments=" & repjegy.szegmensek_szama.ToString & ", "
        sql_str &= "@ft_ImportFile='" & SqlText(repjegy.filename) & "', "
        ' The import timestamp comes from CaltaVik.Globals.SqlGetdate, not from the local clock.
        sql_str &= "@ft_ImportDate='" & CaltaVik.Globals.DateTime2SQL(CaltaVik.Globals.SqlGetdate) & "',"
        sql_str &= "@ft_curr_UniId=" & GetCurrencyUniIdByName(repjegy.valuta).ToString & ", "
        sql_str &= "@ft_crs_UniId=" & repjegy.crs_code.ToString & ", "
        sql_str &= "@ft_paymode_UniId=0, "
        sql_str &= "@ft_NotInvoice=0, "
        Select Case repjegy.csere_tipusa
            Case TicketEnums.ExchangeType.AddCollect
                sql_str &= "@ft_ExchangeType='A', "
            Case TicketEnums.ExchangeType.EvenExchange
                sql_str &= "@ft_ExchangeType='E', "
            Case TicketEnums.ExchangeType.Refund
                sql_str &= "@ft_ExchangeType='R', "
            Case Else
                sql_str &= "@ft_ExchangeType='', "
        End Select
        sql_str &= "@ft_RegistrationFee=0, "
        sql_str &= "@ft_class_UniId=0, "
        sql_str &= "@ft_DepartureDate='" & CaltaVik.Globals.DateTime2SQL(repjegy.indulas_datuma) & "', "
        sql_str &= "@ft_RecordLocator='" & SqlText(repjegy.foglalas_kodja) & "', "
        sql_str &= "@ft_TransactionNumber='" & SqlText(repjegy.tranzakcio_szam) & "', "
        sql_str &= "@ft_TourCode='" & SqlText(repjegy.tour_code) & "', "
        If repjegy.elektronikus_jegy Then
            sql_str &= "@ft_ElectronicTicket=1, "
        Else
            sql_str &= "@ft_ElectronicTicket=0, "
        End If
        sql_str &= "@ft_ConnectingNumber='" & SqlText(repjegy.csatlakozo_szamveg) & "', "
        sql_str &= "@ft_Discount2=0, "
        If repjegy.manualis_arazas Then
            sql_str &= "@ft_ManualPricing=1, "
        Else
            sql_str &= "@ft_ManualPricing=0, "
        End If
        If repjegy.automatikus_arazas Then
            sql_str &= "@ft_GlobalFares=1, "
        Else
            sql_str &= "@ft_GlobalFares=0, "
        End If
        If repjegy.stp_kiallitas Then
            sql_str &= "@ft_STP=1, "
        Else
            sql_str &= "@ft_STP=0, "
        End If
        sql_str &= "@ft_ExchangeNumber='" & SqlText(repjegy.csere_jegyszam) & "', "
        sql_str &= "@ft_PriceExtra=" & _ft_PriceExtra.ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_HandlingFee=0, "
        sql_str &= "@ft_FreeText='" & SqlText(repjegy.free_text) & "',"
        sql_str &= "@ft_GroupName='" & SqlText(repjegy.csoport_neve) & "',"
        ' For HUF tickets the HUF price is the ticket price itself; for any other currency it is
        ' the parser's ar_huf.
        If repjegy.valuta = "HUF" Then
            sql_str &= "@ft_PriceHUF=" & repjegy.ar.ToString.Replace(","c, "."c) & ","
        Else
            sql_str &= "@ft_PriceHUF=" & repjegy.ar_huf.ToString.Replace(","c, "."c) & ","
        End If
        ' A ticket issued by one of the agency's own offices gets client 0. An outside PCC is
        ' linked to the matching active client.
        sql_str &= "@ft_client_TechId=" & GetClientTechIdByPCC(repjegy.jegykiallito_iroda_pcc, repjegy.ticket_type).ToString & ","
        sql_str &= "@ft_PositionNumber='" & SqlText(repjegy.pos_number) & "',"
        sql_str &= "@ft_MISRC='" & SqlText(repjegy.mis_rc) & "',"
        sql_str &= "@ft_InvoiceName='" & SqlText(repjegy.inv_neve) & "',"
        sql_str &= "@ft_InvoiceZip='" & SqlText(repjegy.inv_irsz) & "',"
        sql_str &= "@ft_InvoiceCity='" & SqlText(repjegy.inv_varos) & "',"
        sql_str &= "@ft_InvoiceAddress='" & SqlText(repjegy.inv_cim) & "',"
        sql_str &= "@ft_EInvoiceMail='" & SqlText(repjegy.inv_email) & "',"
        sql_str &= "@ft_CarrierFee=" & repjegy.jegykdij.ToString.Replace(","c, "."c) & ", "
        ' The full, market and lowest fares are all set to the same sum. For example, ar 40000
        ' plus repteri_illetek 12000 plus jegykdij 500 gives 52500, since both extras are 0 here.
        sql_str &= "@ft_FullFare=" & (repjegy.ar + _ft_PriceExtra + repjegy.repteri_illetek + _ft_HandlingFee + repjegy.jegykdij).ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_MarketFare=" & (repjegy.ar + _ft_PriceExtra + repjegy.repteri_illetek + _ft_HandlingFee + repjegy.jegykdij).ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_LowestFare=" & (repjegy.ar + _ft_PriceExtra + repjegy.repteri_illetek + _ft_HandlingFee + repjegy.jegykdij).ToString.Replace(","c, "."c) & ", "
        sql_str &= "@ft_Break1='" & SqlText(repjegy.Break1) & "', "
        sql_str &= "@ft_Break2='" & SqlText(repjegy.Break2) & "', "
        sql_str &= "@ft_Break3='" & SqlText(repjegy.Break3) & "', "
        sql_str &= "@ft_UDID1='" & SqlText(repjegy.UDID1) & "', "
        sql_str &= "@ft_UDID2='" & SqlText(repjegy.UDID2) & "', "
        sql_str &= "@ft_UDID3='" & SqlText(repjegy.UDID3) & "', "
        ' The last parameter has no trailing comma. Any parameter added after it must add one.
        sql_str &= "@ft_EMDOriginal='" & SqlText(repjegy.emd_originalftnumber) & "' "

        my_sqlc.CommandText = sql_str
        ft_UniId = CInt(my_sqlc.ExecuteScalar())

        ' Assigning to the function name sets the return value now; the method still continues
        ' with the child inserts.
        CreateNewTicketRecord = ft_UniId

        If Not IsNothing(repjegy.szegmensek) Then
            For Each seg As RouteSegment In repjegy.szegmensek
                ' Segment parameters are positional, so the order of the values appended below
                ' must match istFlightTicketSegmentsSP_Insert.
                sql_str = "EXEC istFlightTicketSegmentsSP_Insert " & ft_UniId.ToString & ", "
                sql_str &= seg.id.ToString & ", "

                Dim to_airport_uniid As Integer = 0
                Dim from_airport_uniid As Integer = 0

                ' An empty departure code leaves the id at 0. A known code is resolved with TOP 1
                ' and the airport is flagged airport_Important, so the flag is set within the same
                ' transaction as the ticket. CInt turns a missing row into 0.
                If seg.honnan.Length > 0 Then
                    sql_airport = "SELECT TOP 1 airport_UniId FROM istAirport WHERE airport_Code='" & SqlText(seg.honnan) & "'"
                    my_sqlc.CommandText = sql_airport
                    from_airport_uniid = CInt(my_sqlc.ExecuteScalar())

                    sql_airport = "UPDATE istAirport SET airport_Important=1 WHERE airport_UniId=" & from_airport_uniid.ToString
                    my_sqlc.CommandText = sql_airport
                    my_sqlc.ExecuteNonQuery()
                End If

                If seg.hova.Length > 0 Then
                    sql_airport = "SELECT TOP 1 airport_UniId FROM istAirport WHERE airport_Code='" & SqlText(seg.hova) & "'"
                    my_sqlc.CommandText = sql_airport
                    to_airport_uniid = CInt(my_sqlc.ExecuteScalar())

                    sql_airport = "UPDATE istAirport SET airport_Important=1 WHERE airport_UniId=" & to_airport_uniid.ToString
                    my_sqlc.CommandText = sql_airport
                    my_sqlc.ExecuteNonQuery()
                End If

                If Not IsNothing(from_airport_uniid) Then
                    sql_str &= from_airport_uniid.ToString & ", "
                Else
                    sql_str &= "0, "
                End If
                If Not IsNothing(to_airport_uniid) Then
                    sql_str &= to_airport_uniid.ToString & ", "
                Else
                    sql_str &= "0, "
                End If
                sql_str &= "'" & SqlText(seg.osztaly) & "', "
                ' Flight time is sent in whole minutes. For example, a duration of 2 hours 15
                ' minutes becomes 135.
                sql_str &= seg.repulesi_ido.TotalMinutes.ToString & ", "
                sql_str &= "'" & SqlText(seg.legitarsasag) & "', "
                ' A default Date value (year 1, January 1) marks an unknown time and is sent as
                ' NULL instead of a date literal. The arrival time below follows the same rule.
                If seg.indulas.Equals(New Date) Then
                    sql_str &= "NULL, "
                Else
                    sql_str &= "'" & CaltaVik.Globals.DateTime2SQL(seg.indulas) & "', "
                End If
                sql_str &= "'" & SqlText(seg.arazonosito) & "', "
                sql_str &= "'" & SqlText(seg.repulo_tipusa) & "', "
                sql_str &= "'" & SqlText(seg.jaratszam) & "', "
                sql_str &= "'" & SqlText(seg.poggyasz) & "', "
                If seg.erkezes.Equals(New Date) Then
                    sql_str &= "NULL, "
                Else
                    sql_str &= "'" & CaltaVik.Globals.DateTime2SQL(seg.erkezes) & "', "
                End If
                sql_str &= "'" & SqlText(seg.csatlakozo) & "'"

                my_sqlc.CommandText = sql_str
                my_sqlc.ExecuteNonQuery()
            Next
        End If

        ' Nothing entries in the tax list are skipped. Each remaining tax becomes one row with its
        ' type code and dot-decimal amount.
        If Not IsNothing(repjegy.taxok) Then
            For Each _t As Tax In repjegy.taxok
                If Not IsNothing(_t) Then
                    sql_str = "EXEC istFlightTicketTaxSP_Insert " & ft_UniId.ToString & ", "
                    sql_str &= "'" & SqlText(_t.type) & "', "
                    sql_str &= _t.amount.ToString.Replace(",", ".")
                    my_sqlc.CommandText = sql_str
                    my_sqlc.ExecuteNonQuery()
                End If
            Next
        End If

        If Not IsNothing(repjegy.fizetesek) Then
            For Each _f As Payment In repjegy.fizetesek
                If Not IsNothing(_f) Then
                    sql_str = "EXEC istFlightTicketPaymentSP_Insert "
                    sql_str &= ft_UniId.ToString & ", "
                    ' Maps the payment form to the numeric mode sent as the second argument, 1 to
                    ' 10 in the order listed. Any unlisted form is stored with 1, the same as ATM.
                    Select Case _f.payment_mode
                        Case TicketEnums.FormOfPayment.ATM
                            sql_str &= "1, "
                        Case TicketEnums.FormOfPayment.AmericanExpress
                            sql_str &= "2, "
                        Case TicketEnums.FormOfPayment.CCACCESS
                            sql_str &= "3, "
                        Case TicketEnums.FormOfPayment.Cash
                            sql_str &= "4, "
                        Case TicketEnums.FormOfPayment.Cheque
                            sql_str &= "5, "
                        Case TicketEnums.FormOfPayment.DIRECTBILL
                            sql_str &= "6, "
                        Case TicketEnums.FormOfPayment.DiscoverCard
                            sql_str &= "7, "
                        Case TicketEnums.FormOfPayment.EuroCard
                            sql_str &= "8, "
                        Case TicketEnums.FormOfPayment.MasterCard
                            sql_str &= "9, "
                        Case TicketEnums.FormOfPayment.Visa
                            sql_str &= "10, "
                        Case Else
                            sql_str &= "1, "
                    End Select
                    sql_str &= _f.amount.ToString.Replace(",", ".") & ", "
                    sql_str &= "'" & SqlText(_f.hitelkartya_tipusa) & "', "
                    sql_str &= "'" & SqlText(_f.hitelkartya_szama) & "', "
                    sql_str &= CaltaVik.Globals.Date2SqlStr(_f.hitelkartya_lejarat) & ", "
                    sql_str &= "'" & SqlText(_f.hitelkartya_elfogadokod) & "'"

                    my_sqlc.CommandText = sql_str
                    my_sqlc.ExecuteNonQuery()
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Returns the newest row (highest ft_UniId) with the given ticket number, active flag and
    ''' type, or Nothing when none matches. ft_Type may list alternatives separated by "|". For
    ''' example, "N|M" becomes (ft_Type='N' OR ft_Type='M'). The query runs on the caller's
    ''' transactional command, so it sees changes already made earlier in the same save.
    ''' </summary>
    Private Function SearchForActiveTicket(ByRef my_sqlc As SqlCommand, _
                                           ByVal ft_Number As String, _
                                           Optional ByVal ft_SysActive As Byte = 1, _
                                           Optional ByVal ft_Type As String = "N") As DataRow

        Dim sql_select_str As String
        Dim my_sqlda As SqlDataAdapter
        Dim dt As DataTable

        Dim _ft_Type As String = "ft_Type='" & ft_Type & "'"
        _ft_Type = _ft_Type.Replace("|", "' OR ft_Type='")
        sql_select_str = "SELECT TOP 1 * FROM istFlightTicket WHERE ft_SysActive=" & _
                        ft_SysActive.ToString & " AND (" & _ft_Type & ") " & _
                        "AND ft_Number='" & SqlText(ft_Number) & "' ORDER BY ft_UniId DESC"
        ' Logged with the last argument True, as are the result count and the other SQL texts
        ' logged this way.
        Logger.log("Searching: " & sql_select_str, "SearchForActiveTicket", EventLogEntryType.Information, True)

        my_sqlc.CommandText = sql_select_str
        my_sqlda = New SqlDataAdapter(my_sqlc)
        dt = New DataTable
        my_sqlda.Fill(dt)
        Logger.log("Found " & dt.Rows.Count.ToString & " record(s).", "SearchForActiveTicket", EventLogEntryType.Information, True)

        If dt.Rows.Count > 0 Then
            SearchForActiveTicket = dt.Rows(0)
        Else
            SearchForActiveTicket = Nothing
        End If
    End Function

    ''' <summary>
    ''' Saves the tickets of one parsed file in a single transaction named AgentSaveFlightTicket.
    ''' Each ticket is handled by its MIR type: a new record, an exchange, a refund, a cancelled
    ''' refund, a void or spoil, or an unvoid. Everything commits together after the loop. Any
    ''' exception rolls back the whole file and returns False, so ImportTickets leaves the file in
    ''' place for the next run.
    ''' </summary>
    Private Function SaveTicketsSQL(ByVal repjegyek() As Ticket, ByVal crs As TicketEnums.SupportedTickets) As Boolean
        Dim tickets_saved As Integer = 0

        Dim my_sqlc As SqlCommand
        Dim sql_select_str As String
        Dim SQLTransaction As SqlTransaction
        Dim x As Integer
        Dim ActiveTicketExists As Boolean
        Dim existing_ft_uniid As Integer

        Try
            ' A Nothing or empty array skips all database work, and the method still returns True.
            If Not IsNothing(repjegyek) AndAlso repjegyek.Length > 0 Then
                ' Opens the shared connection. Every lookup that must see this transaction's
                ' uncommitted rows has to use my_sqlc, which carries the transaction.
                sqlconn.Open()
                my_sqlc = sqlconn.CreateCommand
                SQLTransaction = sqlconn.BeginTransaction("AgentSaveFlightTicket")
                my_sqlc.Connection = sqlconn
                my_sqlc.Transaction = SQLTransaction

                Dim searcher As DataRow

                For x = 0 To UBound(repjegyek)
                    Try
                        ' Tickets without a number are logged and flagged ignored, without
                        ' touching the database.
                        If Not IsNothing(repjegyek(x).repjegy_szama) AndAlso repjegyek(x).repjegy_szama.Length > 0 Then
                            ' A dual MIR is dropped when any record with the same number already
                            ' exists, whatever its type or active flag. The ContinueForException
                            ' thrown below is caught by the per-ticket handler, so the loop moves
                            ' to the next ticket without rolling anything back.
                            If repjegyek(x).mir_tipus = TicketEnums.MIRType.DualMir Then
                                sql_select_str = "SELECT ft_UniId FROM istFlightTicket WHERE ft_Number='" & SqlText(repjegyek(x).repjegy_szama) & "'"
                                my_sqlc.CommandText = sql_select_str
                                If my_sqlc.ExecuteScalar() <> 0 Then
                                    Logger.log("Dual MIR detected (file:" & repjegyek(x).filename & ") (number:" & repjegyek(x).repjegy_szama & "), ignored.", "ImportTickets", EventLogEntryType.Information, False)
                                    NusqlLog(94, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                    Throw New CaltaVik.Exceptions.ContinueForException
                                End If
                            End If

                            ' Holds the ft_UniId of the first matching row, despite its name. CInt
                            ' turns a missing row into 0, and only the zero/non-zero distinction
                            ' is used.
                            Dim existing_tickets_count As Integer = 0
                            ActiveTicketExists = False
                            ' Builds the duplicate check for the ticket's MIR type. Exchange looks
                            ' for a 'C' record with the ticket's number, Refund for 'R', EMD for
                            ' 'EMD' and every other type for 'N'. Void, spoiled and
                            ' cancelled-refund MIRs append no type, and ActiveTicketExists lets
                            ' them through whatever the query returns.
                            sql_select_str = "SELECT ft_UniId FROM istFlightTicket WHERE ft_Type='"
                            Select Case repjegyek(x).mir_tipus
                                Case TicketEnums.MIRType.Exchange
                                    sql_select_str &= "C"
                                Case TicketEnums.MIRType.Refund
                                    sql_select_str &= "R"
                                Case TicketEnums.MIRType.Spoiled, TicketEnums.MIRType.Void
                                    ActiveTicketExists = True
                                Case TicketEnums.MIRType.CancelledRefund
                                    ActiveTicketExists = True
                                Case TicketEnums.MIRType.EMD
                                    sql_select_str &= "EMD"
                                Case Else
                                    sql_select_str &= "N"
                            End Select

                            sql_select_str &= "' AND ft_Number='" & SqlText(repjegyek(x).repjegy_szama) & "'"
                            my_sqlc.CommandText = sql_select_str
                            existing_tickets_count = CInt(my_sqlc.ExecuteScalar)
                            ' Processes the ticket when nothing matched or the type bypasses the
                            ' check. For example, a regular MIR whose number already has an 'N'
                            ' record goes to the Else branch and is logged as already imported.
                            If ActiveTicketExists Or existing_tickets_count = 0 Then
                                'no existing ticket record, or ActiveTicket
                                Select Case repjegyek(x).mir_tipus
                                    Case TicketEnums.MIRType.Exchange
                                        ' For an exchange, the ticket being replaced is the active
                                        ' 'N' record numbered csere_jegyszam, not the new ticket's
                                        ' own number.
                                        searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).csere_jegyszam)
                                        If IsNothing(searcher) Then
                                            Logger.log("Exchange MIR received for unavailable ticket number " & repjegyek(x).csere_jegyszam, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                            NusqlLog(90, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve, repjegyek(x).csere_tipusa.ToString & " " & repjegyek(x).csere_jegyszam)
                                            Logger.Log2Nutra(58, repjegyek(x).filename & " (" & repjegyek(x).csere_jegyszam & ")")
                                            ' When the replaced ticket is not on file, an even
                                            ' exchange is stored with zero price and tax. Any
                                            ' other exchange type keeps the amounts read from the
                                            ' file.
                                            If repjegyek(x).csere_tipusa = TicketEnums.ExchangeType.EvenExchange Then
                                                repjegyek(x).ar = 0
                                                repjegyek(x).repteri_illetek = 0
                                            End If

                                            CreateNewTicketRecord(my_sqlc, repjegyek(x))
                                        Else
                                            ' The replaced ticket is deactivated and retyped 'C'
                                            ' before the new record is inserted. That 'C' row is
                                            ' what GetPreviousFlightTicket and
                                            ' GetFirstFlightTicket later follow along the exchange
                                            ' chain.
                                            sql_select_str = "UPDATE istFlightTicket SET ft_SysActive=0, ft_Type='C' WHERE ft_UniId=" & searcher("ft_UniId").ToString
                                            my_sqlc.CommandText = sql_select_str
                                            my_sqlc.ExecuteNonQuery()

                                            'carry over the tax value from the original ticket to the exchange ticket
                                            If crs = TicketEnums.SupportedTickets.Galileo AndAlso Not CenterFlightTicketExchangeTAXChangeReadIn Then
                                                ' Galileo exchange files carry only the tax
                                                ' difference unless the center reads in changed TAX.
                                                ' In that case the old record's ft_TAX is added. For
                                                ' example, an old tax of 12000 plus 3000 from the
                                                ' file stores 15000.
                                                repjegyek(x).repteri_illetek += searcher("ft_TAX")
                                            End If
                                            Dim newFlightTicketUniID As Integer = CreateNewTicketRecord(my_sqlc, repjegyek(x))
                                            Dim price_amadeushuf As Decimal
                                            If crs = TicketEnums.SupportedTickets.Amadeus Then
                                                ' Gives the new Amadeus record the old ticket's
                                                ' HUF-to-price ratio. For example, an old ft_Price
                                                ' of 100 with ft_PriceHUF 40000 makes the ratio 400,
                                                ' so a new ft_Price of 120 gets ft_PriceHUF 48000.
                                                ' That value is read back for the invoice
                                                ' correction.
                                                sql_select_str = "UPDATE istFlightTicket SET ft_PriceHUF=ft_Price*(" & (CDbl(searcher("ft_PriceHUF")) / CDbl(searcher("ft_Price"))).ToString.Replace(",", ".") & ") WHERE ft_UniId=" & newFlightTicketUniID.ToString
                                                my_sqlc.CommandText = sql_select_str
                                                my_sqlc.ExecuteNonQuery()
                                                sql_select_str = "SELECT ft_PriceHUF FROM istFlightTicket WHERE ft_UniId=" & newFlightTicketUniID.ToString
                                                my_sqlc.CommandText = sql_select_str
                                                price_amadeushuf = CDec(my_sqlc.ExecuteScalar())
                                            End If

                                            ' Only an exchange that is not even, where the old
                                            ' ticket was invoiced, triggers a correction. Amadeus
                                            ' passes the HUF price just computed, Galileo the
                                            ' ticket price ar; both pass the new tax.
                                            If Not (repjegyek(x).csere_tipusa = TicketEnums.ExchangeType.EvenExchange) And searcher("ft_inv_UniId") > 0 Then
                                                Select Case crs
                                                    Case TicketEnums.SupportedTickets.Amadeus
                                                        InvoiceCorrectionRefund(my_sqlc, searcher, searcher("ft_UniId"), newFlightTicketUniID, price_amadeushuf, repjegyek(x).repteri_illetek, crs, repjegyek(x))
                                                    Case TicketEnums.SupportedTickets.Galileo
                                                        InvoiceCorrectionRefund(my_sqlc, searcher, searcher("ft_UniId"), newFlightTicketUniID, repjegyek(x).ar, repjegyek(x).repteri_illetek, crs, repjegyek(x))
                                                End Select
                                            End If
                                        End If
                                        NusqlLog(87, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve, _
                                                 repjegyek(x).csere_tipusa.ToString & " " & repjegyek(x).csere_jegyszam)
                                    Case TicketEnums.MIRType.Refund
                                        ' Search for an active ticket and not just for *a* ticket.
                                        searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).repjegy_szama, 1, "C")
                                        If IsNothing(searcher) Then
                                            searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).repjegy_szama, 1, "N|M")
                                            If Not IsNothing(searcher) Then
                                                Logger.log("Normal ticket record (Type:" + searcher("ft_Type") + ") is found for refund MIR: " + repjegyek(x).repjegy_szama, "SaveTicketsSQL", EventLogEntryType.Information, True)
                                                Dim _ft_price As Double, _ft_tax As Double
                                                ' Amadeus refund tax is the old tax minus the
                                                ' refunded tax. For Galileo, with the refund-minus
                                                ' switch on, the file's tax is taken as is.
                                                ' Otherwise it is the old tax minus (refunded tax
                                                ' minus the price not refunded). For example, old
                                                ' price 100, old tax 30, refund ar 20 and refund tax
                                                ' 90 give 30 - (90 - 80) = 20.
                                                Select Case crs
                                                    Case TicketEnums.SupportedTickets.Amadeus
                                                        _ft_price = repjegyek(x).ar
                                                        _ft_tax = CDbl(searcher("ft_Tax")) - repjegyek(x).repteri_illetek
                                                    Case TicketEnums.SupportedTickets.Galileo
                                                        _ft_price = repjegyek(x).ar
                                                        If CenterGalileoRefundMinus Then
                                                            _ft_tax = repjegyek(x).repteri_illetek
                                                        Else
                                                            _ft_tax = searcher("ft_Tax") - (repjegyek(x).repteri_illetek - (searcher("ft_Price") - repjegyek(x).ar))
                                                        End If
                                                End Select

                                                Select Case crs
                                                    Case TicketEnums.SupportedTickets.Amadeus
                                                        ' Copies the refunded record through
                                                        ' istFlightTicketSP_Duplicate. The whole override
                                                        ' list is one quoted string, so inner literals use
                                                        ' doubled quotes and the filename is escaped twice.
                                                        ' For example, a'b becomes a''''b, the outer literal
                                                        ' turns that into a''b, and the inner literal then
                                                        ' yields a'b. The Amadeus and Galileo calls differ
                                                        ' only in the third argument.
                                                        sql_select_str = "EXEC istFlightTicketSP_Duplicate " & searcher("ft_UniId").ToString & ", 0, 1, 'ft_ImportDate=GETDATE(), ft_Discount=" & (_ft_price * repjegyek(x).arres_szazalekban / 100).ToString.Replace(",", ".") & ", ft_DiscountPercent=" & repjegyek(x).arres_szazalekban.ToString.Replace(",", ".") & ", ft_ImportFile=''" & SqlText(SqlText(repjegyek(x).filename)) & "'', ft_Price=" & _ft_price.ToString.Replace(",", ".") & ", ft_Tax=" & _ft_tax.ToString.Replace(",", ".") & ", ft_MakeOutDate=''" & CaltaVik.Globals.DateTime2SQL(repjegyek(x).rogzites_datuma) & "'', ft_inv_UniId=0'"
                                                    Case TicketEnums.SupportedTickets.Galileo
                                                        sql_select_str = "EXEC istFlightTicketSP_Duplicate " & searcher("ft_UniId").ToString & ", 0, 0, 'ft_ImportDate=GETDATE(), ft_Discount=" & (_ft_price * repjegyek(x).arres_szazalekban / 100).ToString.Replace(",", ".") & ", ft_DiscountPercent=" & repjegyek(x).arres_szazalekban.ToString.Replace(",", ".") & ", ft_ImportFile=''" & SqlText(SqlText(repjegyek(x).filename)) & "'', ft_Price=" & _ft_price.ToString.Replace(",", ".") & ", ft_Tax=" & _ft_tax.ToString.Replace(",", ".") & ", ft_MakeOutDate=''" & CaltaVik.Globals.DateTime2SQL(repjegyek(x).rogzites_datuma) & "'', ft_inv_UniId=0'"
                                                End Select

                                                Logger.log(sql_select_str, "SaveTicketsSQL", EventLogEntryType.Information, True)
                                                my_sqlc.CommandText = sql_select_str
                                                ' The procedure returns the id of the copy. That
                                                ' copy, not the original, is what the tax
                                                ' adjustment, price readback and invoice correction
                                                ' below work on.
                                                existing_ft_uniid = CInt(my_sqlc.ExecuteScalar())
                                                ' The original record is retired as an inactive 'R'
                                                ' row. A later cancelled-refund MIR looks for
                                                ' exactly these rows.
                                                sql_select_str = "UPDATE istFlightTicket SET ft_SysActive=0, ft_Type='R' WHERE ft_UniId=" & searcher("ft_UniId").ToString
                                                my_sqlc.CommandText = sql_select_str
                                                my_sqlc.ExecuteNonQuery()

                                                If crs = TicketEnums.SupportedTickets.Amadeus Then
                                                    ' For Amadeus, each refunded tax amount is
                                                    ' subtracted from the copy's tax row of the same
                                                    ' type. A type with no matching row changes nothing.
                                                    For Each tx As Tax In repjegyek(x).taxok
                                                        sql_select_str = "UPDATE istFlightTicketTax SET fttax_Amount=fttax_Amount-" & tx.amount.ToString.Replace(",", ".") & " WHERE fttax_ft_UniId=" & existing_ft_uniid.ToString & " AND fttax_Type='" & SqlText(tx.type) & "'"
                                                        my_sqlc.CommandText = sql_select_str
                                                        my_sqlc.ExecuteNonQuery()
                                                    Next
                                                End If

                                                NusqlLog(86, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)

                                                sql_select_str = "SELECT ft_Price FROM istFlightTicket WHERE ft_UniId = " & existing_ft_uniid.ToString
                                                my_sqlc.CommandText = sql_select_str
                                                Dim new_ft_price As Decimal = CDec(my_sqlc.ExecuteScalar())
                                                Dim new_ft_priceHUF As Decimal = 0
                                                ' Scales the copy's price to HUF with the original's
                                                ' HUF ratio. An original price of 0 leaves the HUF
                                                ' price at 0 instead of dividing by zero.
                                                If CDbl(searcher("ft_Price")) <> 0 Then new_ft_priceHUF = CDec(CDbl(new_ft_price) * (CDbl(searcher("ft_PriceHUF")) / CDbl(searcher("ft_Price"))))

                                                If searcher("ft_inv_UniId") > 0 Then
                                                    Select Case crs
                                                        Case TicketEnums.SupportedTickets.Amadeus
                                                            InvoiceCorrectionRefund(my_sqlc, searcher, searcher("ft_UniId"), existing_ft_uniid, new_ft_priceHUF, _ft_tax, crs, repjegyek(x))
                                                        Case TicketEnums.SupportedTickets.Galileo
                                                            InvoiceCorrectionRefund(my_sqlc, searcher, searcher("ft_UniId"), existing_ft_uniid, _ft_price, _ft_tax, crs, repjegyek(x))
                                                    End Select
                                                End If
                                            Else
                                                Logger.log("Refund MIR received for unavailable ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                                NusqlLog(89, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                                Logger.Log2Nutra(53, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                            End If
                                        Else
                                            Logger.log("Refund MIR ignored for exchange ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Information, False)
                                            NusqlLog(95, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                        End If
                                    Case TicketEnums.MIRType.CancelledRefund
                                        ' Finds the active 'N' or 'M' record of the refunded
                                        ' number. Every inactive 'R' row under the number is
                                        ' reactivated with that record's type, and the found
                                        ' record is deleted only if at least one row was restored.
                                        searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).repjegy_szama, 1, "N|M")
                                        If Not IsNothing(searcher) Then
                                            sql_select_str = "UPDATE istFlightTicket SET ft_SysActive=1, ft_Type='" + searcher("ft_Type") + "' WHERE ft_SysActive=0 AND ft_Type='R' AND ft_Number='" + SqlText(repjegyek(x).repjegy_szama) + "'"
                                            Logger.log(sql_select_str, "SaveTicketsSQL", EventLogEntryType.Information, True)
                                            my_sqlc.CommandText = sql_select_str
                                            If my_sqlc.ExecuteNonQuery() > 0 Then
                                                sql_select_str = "EXEC istFlightTicketSP_Delete " & searcher("ft_UniId").ToString
                                                Logger.log(sql_select_str, "SaveTicketsSQL", EventLogEntryType.Information, True)
                                                my_sqlc.CommandText = sql_select_str
                                                my_sqlc.ExecuteNonQuery()
                                            Else
                                                Logger.log("Cancelled refund MIR received, but no active refund can be found for ticket number " & repjegyek(x).repjegy_szama, "SaveTicketsSQL", EventLogEntryType.Warning, False)
                                                NusqlLog(106, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                                Logger.Log2Nutra(106, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                            End If
                                            ' Logged whether or not a refund row was restored; a
                                            ' failed restore has additionally been logged with its
                                            ' own event code.
                                            NusqlLog(100, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                        Else
                                            Logger.log("CancelledRefund MIR received for unavailable ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                            NusqlLog(101, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                            Logger.Log2Nutra(57, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                        End If
                                    Case TicketEnums.MIRType.Void, TicketEnums.MIRType.Spoiled
                                        ' Only an active 'N' record can be voided or spoiled. It
                                        ' is retired as 'V' or 'S' respectively.
                                        searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).repjegy_szama)
                                        If Not IsNothing(searcher) Then
                                            Select Case repjegyek(x).mir_tipus
                                                Case TicketEnums.MIRType.Void
                                                    sql_select_str = "UPDATE istFlightTicket SET ft_SysActive=0, ft_Type='V' WHERE ft_UniId=" & searcher("ft_UniId").ToString
                                                Case TicketEnums.MIRType.Spoiled
                                                    sql_select_str = "UPDATE istFlightTicket SET ft_SysActive=0, ft_Type='S' WHERE ft_UniId=" & searcher("ft_UniId").ToString
                                            End Select

                                            my_sqlc.CommandText = sql_select_str
                                            my_sqlc.ExecuteNonQuery()

                                            NusqlLog(92, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)

                                            ' For an invoiced ticket, the whole invoice is
                                            ' reversed when it has at most two detail rows and
                                            ' every one of them has a name starting with this
                                            ' ticket number (PATINDEX returns 1 for a prefix
                                            ' match). For example, two rows both starting with the
                                            ' number lead to a reversal, while three rows lead to
                                            ' a zero-amount correction.
                                            If searcher("ft_inv_UniId") > 0 Then
                                                sql_select_str = "SELECT COUNT(*) FROM istInvoiceDetail WHERE invdet_inv_UniId=" & searcher("ft_inv_UniId").ToString
                                                my_sqlc.CommandText = sql_select_str
                                                Dim existing_inv_row_count As Integer = CInt(my_sqlc.ExecuteScalar())
                                                If existing_inv_row_count <= 2 Then
                                                    sql_select_str = "SELECT COUNT(*) FROM istInvoiceDetail WHERE invdet_inv_UniId=" & searcher("ft_inv_UniId").ToString & " AND PATINDEX('" & SqlText(repjegyek(x).repjegy_szama) & "%', invdet_Name)=1"
                                                    my_sqlc.CommandText = sql_select_str
                                                    Dim existing_inv_row_count_of_this_ft_numb As Integer = CInt(my_sqlc.ExecuteScalar())
                                                    If existing_inv_row_count = existing_inv_row_count_of_this_ft_numb Then
                                                        InvoiceStorno(my_sqlc, searcher("ft_inv_UniId"))
                                                    Else
                                                        InvoiceCorrection(my_sqlc, searcher("ft_inv_UniId"), searcher("ft_UniId"), searcher("ft_UniId"), 0, 0, crs)
                                                    End If
                                                Else
                                                    InvoiceCorrection(my_sqlc, searcher("ft_inv_UniId"), searcher("ft_UniId"), searcher("ft_UniId"), 0, 0, crs)
                                                End If
                                            End If
                                        Else
                                            Select Case repjegyek(x).mir_tipus
                                                Case TicketEnums.MIRType.Void
                                                    Logger.log("Void MIR received for unavailable ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                                    NusqlLog(99, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                                    Logger.Log2Nutra(52, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                                Case TicketEnums.MIRType.Spoiled
                                                    Logger.log("Spoiled MIR received for unavailable ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                                    NusqlLog(99, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                                    Logger.Log2Nutra(56, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                            End Select
                                        End If
                                    Case TicketEnums.MIRType.Unvoid
                                        ' Unvoid brings back the newest inactive 'V' record by
                                        ' duplicating it with an empty override list.
                                        searcher = SearchForActiveTicket(my_sqlc, repjegyek(x).repjegy_szama, 0, "V")
                                        If Not IsNothing(searcher) Then
                                            sql_select_str = "EXEC istFlightTicketSP_Duplicate " & searcher("ft_UniId").ToString & ", 1, 1, ''"
                                            Logger.log(sql_select_str, "SaveTicketsSQL/Unvoid", EventLogEntryType.Information, True)
                                            my_sqlc.CommandText = sql_select_str
                                            my_sqlc.ExecuteNonQuery()
                                            NusqlLog(98, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                        Else
                                            Logger.log("UnVoid MIR received for unavailable ticket number " & repjegyek(x).repjegy_szama, "SaveTicketSQL", EventLogEntryType.Warning, False)
                                            NusqlLog(97, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                            Logger.Log2Nutra(55, repjegyek(x).filename & " (" & repjegyek(x).repjegy_szama & ")")
                                        End If
                                    Case Else ' NormalMIR
                                        ' Regular and every other unlisted MIR type simply insert
                                        ' a new record.
                                        CreateNewTicketRecord(my_sqlc, repjegyek(x))
                                        NusqlLog(85, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                                End Select
                                ' A local count of tickets processed in this call. It includes
                                ' tickets whose target record was not found.
                                tickets_saved += 1
                            Else
                                ' Ticket record already exists, and the received one is not a Refund, Cancelled Refund, Void or Spoiled one
                                ' Probably the file already has been imported, will ignore and log into the log table
                                Logger.log("Ticket already imported (file:" & repjegyek(x).filename & ") (type:" & repjegyek(x).mir_tipus.ToString & ",number:" & repjegyek(x).repjegy_szama & "), ignored.", "ImportTickets", EventLogEntryType.Information, False)
                                ' The ignored flag is set on the caller's Ticket object; this
                                ' method does not read it afterwards.
                                repjegyek(x).ignored = True
                                NusqlLog(93, repjegyek(x), "SaveTicketsSQL()", repjegyek(x).filename, repjegyek(x).repjegy_szama, repjegyek(x).utas_neve)
                            End If
                        Else
                            Logger.log("Ticket has no number (file:" & repjegyek(x).filename & "), ignored.", "ImportTickets", EventLogEntryType.Information, False)
                            NusqlLog(96, repjegyek(x), repjegyek(x).filename)
                            repjegyek(x).ignored = True
                        End If
                    Catch ex As CaltaVik.Exceptions.ContinueForException

                    End Try
                Next
                ' Commits once, after the last ticket, so the tickets of one file are stored
                ' together or not at all.
                SQLTransaction.Commit()
            End If

            Return True
        Catch ex As SqlClient.SqlException
            Try
                ' Rollback failures are swallowed so that the logging below still runs and the
                ' method still returns False.
                SQLTransaction.Rollback()
            Catch ex2 As Exception

            End Try
            ' x still points at the ticket being processed when the exception was raised, so its
            ' number identifies the ticket in the log.
            If ex.Message.StartsWith("CorrectionNullStringError") Then
                Logger.log("Invoice correction error by ticket number " & repjegyek(x).repjegy_szama, "SaveTicketsSQL", EventLogEntryType.Warning, False)
            End If
            Dim sql_text As String = ""
            ' The command's last text is the statement that failed, or the one just before it if
            ' building the text threw.
            If Not IsNothing(my_sqlc) Then sql_text = my_sqlc.CommandText
            Logger.log("SQL: " & sql_text & Environment.NewLine & ex.ToString, "SaveTicketsSQL", EventLogEntryType.Warning, False)
            Logger.Log2Nutra(112, "SQL: " & sql_text & Environment.NewLine & ex.ToString)
            Return False
        Catch ex As Exception
            Try
                SQLTransaction.Rollback()
            Catch ex2 As Exception

            End Try
            Logger.log(sql_select_str, "SaveTicketsSQL", EventLogEntryType.Warning, False)
            Logger.log(ex.ToString, "SaveTicketsSQL", EventLogEntryType.Warning, False)

            Return False
        Finally
            ' Closing here is required for the next SaveTicketsSQL or SaveFapadSQL call, which
            ' opens the same connection again.
            If sqlconn.State <> ConnectionState.Closed Then sqlconn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Moves a ticket file from the CRS directory into the backup subdirectory, creating the
    ''' subdirectory when needed. Only the bare name of _fn is used, so the file must lie directly
    ''' in crs_path. When the backup already holds a file of that name, the incoming copy is deleted
    ''' instead. For example, a second "A0001.AIR" is removed, not moved.
    ''' </summary>
    Private Sub BackupTicketFile(ByVal _fn As String)
        Dim tic_filename As String = New FileInfo(_fn).Name
        If Not Directory.Exists(crs_path + TicketImportBackupDir) Then Directory.CreateDirectory(crs_path + TicketImportBackupDir)
        If File.Exists(crs_path + TicketImportBackupDir + "\" + tic_filename) Then
            File.Delete(crs_path & tic_filename)
        Else
            File.Move(crs_path & tic_filename, crs_path + TicketImportBackupDir + "\" + tic_filename)
        End If
    End Sub

    ''' <summary>
    ''' Returns the newest inactive 'C' record with the given number, meaning a ticket that has
    ''' already been exchanged.
    ''' </summary>
    Private Function GetPreviousFlightTicket(ByVal ft_exchangenumber As String, ByVal sqlc As SqlCommand) As DataRow
        Return SearchForActiveTicket(sqlc, ft_exchangenumber, 0, "C")
    End Function

    ''' <summary>
    ''' Follows ft_ExchangeNumber back through the inactive 'C' records and returns the oldest one
    ''' reached. For example, if B was exchanged from A and A has no 'C' predecessor, a call with
    ''' B's number finds B, then A, and returns A's row. It returns Nothing when the first lookup
    ''' already finds nothing.
    ''' </summary>
    Private Function GetFirstFlightTicket(ByVal ft_exchangenumber As String, ByVal sqlc As SqlCommand) As DataRow
        Dim dr As DataRow
        Dim previous_flightticket As DataRow
        previous_flightticket = GetPreviousFlightTicket(ft_exchangenumber, sqlc)
        While Not previous_flightticket Is Nothing
            dr = previous_flightticket
            previous_flightticket = GetPreviousFlightTicket(dr("ft_ExchangeNumber"), sqlc)
        End While
        Return dr
    End Function

    ''' <summary>
    ''' A Nothing segment array counts as empty, just like one of length 0.
    ''' </summary>
    Private Function IsSegmentsEmpty(ByVal ticket As Ticket) As Boolean
        If ticket.szegmensek IsNot Nothing AndAlso ticket.szegmensek.Length <> 0 Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Doubles single quotes for embedding inside a SQL string literal. For example, O'Neil becomes
    ''' O''Neil; Nothing becomes "".
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Stores a whole fapad file as one header record with segments, fare and passengers, all in
    ''' one transaction named AgentSaveFapadTicket. The first ticket supplies the header, segments
    ''' and fare, and every ticket supplies a passenger. Files without segments or without a record
    ''' locator return True without writing, so ImportTickets still moves them to the backup
    ''' directory.
    ''' </summary>
    Private Function SaveFapadSQL(ByVal fapadosjegyek() As Ticket) As Boolean
        Dim funcname As String = "SaveFapadSQL"
        Dim passengercount As Integer = fapadosjegyek.Length

        If Not IsNothing(fapadosjegyek) AndAlso passengercount > 0 Then
            If IsSegmentsEmpty(fapadosjegyek(0)) Then
                Logger.log("Ticket has no segment (file:" & fapadosjegyek(0).filename & "), ignored.", funcname, EventLogEntryType.Information, False)
                Return True
            End If

            Dim FapadTicket_UniId As Integer
            Dim my_sqlc As SqlCommand
            Dim SQLTransaction As SqlTransaction

            Try
                sqlconn.Open()
                my_sqlc = SqlConn.CreateCommand
                SQLTransaction = SqlConn.BeginTransaction("AgentSaveFapadTicket")
                my_sqlc.Connection = SqlConn
                my_sqlc.Transaction = SQLTransaction

                ' A record locator on the first ticket is required. Without one the file is logged
                ' and flagged ignored, and the transaction begun above is left uncommitted when
                ' the connection is closed.
                If Not IsNothing(fapadosjegyek(0).foglalas_kodja) AndAlso fapadosjegyek(0).foglalas_kodja.Length > 0 Then

                    ' The header is inserted first because its returned fp id keys the segment,
                    ' fare and passenger rows. The passenger count sets both the grand total and
                    ' the fare count.
                    FapadTicket_UniId = CreateFapadTicket(my_sqlc, fapadosjegyek(0), fapadosjegyek.Length)
                    CreateFapadTicketSegment(FapadTicket_UniId, my_sqlc, fapadosjegyek(0))
                    CreateFapadTicketFare(FapadTicket_UniId, my_sqlc, fapadosjegyek(0), fapadosjegyek.Length)
                    CreateFapadTicketPassenger(FapadTicket_UniId, my_sqlc, fapadosjegyek)

                    SQLTransaction.Commit()

                    ' Logged after the commit, so the log entry appears only for a stored file.
                    NusqlLog(148, fapadosjegyek(0), funcname, fapadosjegyek(0).filename, fapadosjegyek(0).foglalas_kodja)
                    Return True
                Else
                    Logger.log("Ticket has no record locator (file:" & fapadosjegyek(0).filename & "), ignored.", funcname, EventLogEntryType.Information, False)
                    NusqlLog(150, fapadosjegyek(0), funcname, fapadosjegyek(0).filename)
                    fapadosjegyek(0).ignored = True
                    Return True
                End If
            Catch ex As Exception
                'OK, something has gone wrong during generation
                Try
                    SQLTransaction.Rollback()
                Catch ex2 As Exception

                End Try

                Dim output As String = ""
                If Not IsNothing(my_sqlc) Then output &= "SQL: " & my_sqlc.CommandText
                output &= Environment.NewLine & ex.ToString

                Logger.log(output, funcname, EventLogEntryType.Warning, False)
                Return False
            Finally
                ' Closes the shared connection on every path, matching SaveTicketsSQL.
                If SqlConn.State <> ConnectionState.Closed Then SqlConn.Close()
            End Try
        End If

        Return False

    End Function

    ''' <summary>
    ''' Resolves an airport code with TOP 1 and flags the matched airport as airport_Important. An
    ''' empty or unknown code returns 0 and updates nothing. This method replaces sqlc.CommandText
    ''' with its own SELECT and UPDATE statements.
    ''' </summary>
    Private Function GetAirportUniIdByAirportCode(ByVal sqlc As SqlCommand, ByVal airport_Code As String) As Integer
        Dim resultID As Integer = 0
        Dim sql As String = ""

        If airport_Code.Length > 0 Then
            sql = "SELECT TOP 1 airport_UniId FROM istAirport WHERE airport_Code='" & SqlText(airport_Code) & "'"
            sqlc.CommandText = sql
            resultID = CInt(sqlc.ExecuteScalar())

            If Not IsNothing(resultID) AndAlso resultID <> 0 Then
                sql = "UPDATE istAirport SET airport_Important=1 WHERE airport_UniId=" & resultID.ToString
                sqlc.CommandText = sql
                sqlc.ExecuteNonQuery()

                Return resultID
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' A default Date value becomes SQL NULL; any other date becomes a quoted literal in
    ''' DateTime2SQL format.
    ''' </summary>
    Private Function CreateFapadSegmentDateSQL(ByVal segmentdate As Date) As String
        If segmentdate.Equals(New Date) Then
            Return "NULL"
        Else
            Return "'" & CaltaVik.Globals.DateTime2SQL(segmentdate) & "'"
        End If
    End Function

    ''' <summary>
    ''' Inserts the fapad header through istFapadTicketSP_Insert and returns the new fp id. The
    ''' office and user are taken from the user row whose user_Name matches 'Root', and both stay 0
    ''' when there is none. The grand total and the three fare fields are the ticket price
    ''' multiplied by the number of passengers.
    ''' </summary>
    Private Function CreateFapadTicket(ByVal sqlc As SqlCommand, ByVal fapadosjegy As Ticket, ByVal passengercount As Integer) As Integer
        Dim currencyuniid As Integer
        Dim pricesql As String
        Dim rootofficetechid As Integer
        Dim roottechid As Integer = 0

        rootofficetechid = 0
        Dim dt As DataTable = New DataTable()
        dt = CaltaVik.Globals.ExecuteReader("SELECT user_TechId, user_office_TechId FROM istUser WHERE user_Name LIKE 'Root'", SqlConn, Nothing, False, Nothing, -1)
        If dt.Rows.Count > 0 Then
            roottechid = CInt(dt.Rows(0)("user_TechId"))
            rootofficetechid = CInt(dt.Rows(0)("user_office_TechId"))
        End If

        currencyuniid = GetCurrencyUniIdByName(fapadosjegy.valuta)
        ' A currency that cannot be resolved (0) is stored as currency id 1.
        If currencyuniid < 1 Then currencyuniid = 1

        ' For example, an ar of 15000 for 3 passengers gives a total of 45000, sent with a dot
        ' decimal separator.
        pricesql = (fapadosjegy.ar * passengercount).ToString.Replace(","c, "."c)

        sqlc.CommandText = "EXEC istFapadTicketSP_Insert "
        sqlc.CommandText &= "@fp_SysActive = 1, "
        sqlc.CommandText &= "@fp_paymode_UniId = " & 2 & ", "
        sqlc.CommandText &= "@fp_TrId = '', "
        sqlc.CommandText &= "@fp_Auth = '', "
        sqlc.CommandText &= "@fp_Approve = '', "
        ' The airline comes from the first segment's carrier code. SaveFapadSQL has already
        ' rejected files whose first ticket has no segments.
        If fapadosjegy.szegmensek.Length > 0 Then
            sqlc.CommandText &= "@fp_airline_UniId = " & GetAirlineUniIdByCRS(fapadosjegy.szegmensek(0).legitarsasag) & ", "
        Else
            sqlc.CommandText &= "@fp_airline_UniId = 0, "
        End If
        sqlc.CommandText &= "@fp_BookDate = '" & CaltaVik.Globals.DateTime2SQL(fapadosjegy.pnrdatum) & "', "
        sqlc.CommandText &= "@fp_curr_UniId = " & currencyuniid.ToString() & ", "
        sqlc.CommandText &= "@fp_GTotal = " & pricesql & ", "
        sqlc.CommandText &= "@fp_TAX = 0, "
        sqlc.CommandText &= "@fp_ServiceFee = 0, "
        sqlc.CommandText &= "@fp_ForeignGTotal = 0, "
        sqlc.CommandText &= "@fp_curr_UniId_Foreign = 1, "
        sqlc.CommandText &= "@fp_Route = '" & SqlText(fapadosjegy.utvonal) & "', "
        sqlc.CommandText &= "@fp_Comment = '', "
        sqlc.CommandText &= "@fp_Segments = " & fapadosjegy.szegmensek_szama & ", "
        sqlc.CommandText &= "@fp_ImportDate = '" & CaltaVik.Globals.DateTime2SQL(CaltaVik.Globals.SqlGetdate) & "', "
        sqlc.CommandText &= "@fp_NotInvoice = 0, "

        sqlc.CommandText &= "@fp_RecordLocator = '" & SqlText(fapadosjegy.foglalas_kodja) & "', "
        sqlc.CommandText &= "@fp_Reference = '', "

        sqlc.CommandText &= "@fp_LCC = '', "
        sqlc.CommandText &= "@fp_Way = 0, "
        sqlc.CommandText &= "@fp_LTkDay = NULL, "
        sqlc.CommandText &= "@fp_office_TechId = " & rootofficetechid.ToString & ", "
        sqlc.CommandText &= "@fp_ElectronicTicket = 0, "
        sqlc.CommandText &= "@fp_BookerName = '" & SqlText(fapadosjegy.utas_neve) & "', "
        sqlc.CommandText &= "@fp_BookerZip = '', "
        sqlc.CommandText &= "@fp_BookerCity = '', "
        sqlc.CommandText &= "@fp_BookerAddress = '', "
        sqlc.CommandText &= "@fp_BookerPhone = '', "
        sqlc.CommandText &= "@fp_BookerCell = '', "
        sqlc.CommandText &= "@fp_BookerFax = '', "
        sqlc.CommandText &= "@fp_BookerEmail = '', "
        sqlc.CommandText &= "@fp_InvoiceName = '', "
        sqlc.CommandText &= "@fp_InvoiceZip = '', "
        sqlc.CommandText &= "@fp_InvoiceCity = '', "
        sqlc.CommandText &= "@fp_InvoiceAddress = '', "
        sqlc.CommandText &= "@fp_InvoicePhone = '', "
        sqlc.CommandText &= "@fp_InvoiceCell = '', "
        sqlc.CommandText &= "@fp_InvoiceFax = '', "
        sqlc.CommandText &= "@fp_InvoiceBill = 0, "

        sqlc.CommandText &= "@fp_user_TechId = " & roottechid.ToString & ", "
        sqlc.CommandText &= "@fp_inv_UniId = 0, "
        sqlc.CommandText &= "@fp_city_UniId = 0, "
        sqlc.CommandText &= "@fp_ExtraFare = 0, "
        sqlc.CommandText &= "@fp_FullFare = " & pricesql & ", "
        sqlc.CommandText &= "@fp_MarketFare = " & pricesql & ", "
        sqlc.CommandText &= "@fp_LowestFare = " & pricesql & ", "
        sqlc.CommandText &= "@fp_CreditCardType = '', "
        sqlc.CommandText &= "@fp_CreditCardNumber = '', "
        sqlc.CommandText &= "@fp_media_UniId = 0, "
        sqlc.CommandText &= "@fp_UDID1 = '" & SqlText(fapadosjegy.UDID1) & "', "
        sqlc.CommandText &= "@fp_UDID2 = '" & SqlText(fapadosjegy.UDID2) & "', "
        sqlc.CommandText &= "@fp_UDID3 = '" & SqlText(fapadosjegy.UDID3) & "', "
        sqlc.CommandText &= "@fp_Break1 = '" & SqlText(fapadosjegy.Break1) & "', "
        sqlc.CommandText &= "@fp_Break2 = '" & SqlText(fapadosjegy.Break2) & "', "
        sqlc.CommandText &= "@fp_Break3 = '" & SqlText(fapadosjegy.Break3) & "', "
        sqlc.CommandText &= "@fp_MISRC = '" & SqlText(fapadosjegy.mis_rc) & "', "
        sqlc.CommandText &= "@fp_PositionNumber = '', "
        sqlc.CommandText &= "@fp_Reckey = '', "

        sqlc.CommandText &= "@fp_InvoiceClient_TechId = 0, "
        sqlc.CommandText &= "@fp_ImportFile = '" & SqlText(fapadosjegy.filename) & "'"

        ' The procedure's scalar result is taken as the new header id.
        Return CInt(sqlc.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Inserts one segment row per route segment of the ticket. Departure and arrival airports are
    ''' resolved through GetAirportUniIdByAirportCode, which sets sqlc.CommandText to its own
    ''' statements. The &amp;= concatenation reads the text already built before the call runs, so
    ''' the EXEC text survives those lookups as long as they stay inside these expressions.
    ''' </summary>
    Private Sub CreateFapadTicketSegment(ByVal fp_UniId As Integer, ByVal sqlc As SqlCommand, ByVal fapadosjegy As Ticket)
        If Not IsNothing(fapadosjegy.szegmensek) Then
            For Each seg As RouteSegment In fapadosjegy.szegmensek
                sqlc.CommandText = "EXEC istFapadTicketSegmentSP_Insert "
                sqlc.CommandText &= "@fpseg_fp_UniId = " & fp_UniId.ToString & ", "
                sqlc.CommandText &= "@fpseg_departureairport_UniId = " & GetAirportUniIdByAirportCode(sqlc, seg.honnan) & ", "
                sqlc.CommandText &= "@fpseg_arrivalairport_UniId = " & GetAirportUniIdByAirportCode(sqlc, seg.hova) & ", "
                sqlc.CommandText &= "@fpseg_Class = '" & SqlText(seg.osztaly) & "', "
                sqlc.CommandText &= "@fpseg_airline_UniId = " & GetAirlineUniIdByCRS(seg.legitarsasag).ToString & ", "
                ' The segment date is the departure time, sent as NULL when unset.
                ' @fpseg_DepartureDate itself is always NULL.
                sqlc.CommandText &= "@fpseg_Date = " & CreateFapadSegmentDateSQL(seg.indulas) & ", "
                sqlc.CommandText &= "@fpseg_DepartureDate = NULL, "
                sqlc.CommandText &= "@fpseg_ArrivalDate = " & CreateFapadSegmentDateSQL(seg.erkezes) & ", "
                sqlc.CommandText &= "@fpseg_Stops = 0, "
                sqlc.CommandText &= "@fpseg_DepartureTerminal = '', "
                sqlc.CommandText &= "@fpseg_ArrivalTerminal = '', "
                sqlc.CommandText &= "@fpseg_Plane = '" & SqlText(seg.jaratszam) & "', "
                sqlc.CommandText &= "@fpseg_Connect = '" & SqlText(seg.csatlakozo) & "'"

                sqlc.ExecuteNonQuery()
            Next
        End If
    End Sub

    Private Sub CreateFapadTicketFare(ByVal fp_UniId As Integer, ByVal sqlc As SqlCommand, ByVal fapadosjegy As Ticket, ByVal passengercount As Integer)
        ' A fare row is written only for a non-zero price. It holds the per-passenger price as
        ' base fare and total, together with the passenger count.
        If fapadosjegy.ar <> 0 Then
            Dim totalpricesql As String = fapadosjegy.ar.ToString.Replace(","c, "."c)

            sqlc.CommandText = "EXEC istFapadTicketFareSP_Insert "
            sqlc.CommandText &= "@fpfare_fp_UniId = " & fp_UniId.ToString & ", "
            sqlc.CommandText &= "@fpfare_Type = 'A', "
            sqlc.CommandText &= "@fpfare_Num = " & passengercount.ToString() & ", "
            sqlc.CommandText &= "@fpfare_BaseFare = " & totalpricesql & ", "
            sqlc.CommandText &= "@fpfare_DFare = " & totalpricesql & ", "
            sqlc.CommandText &= "@fpfare_Tax = 0, "
            sqlc.CommandText &= "@fpfare_Total = " & totalpricesql & ", "
            sqlc.CommandText &= "@fpfare_ServiceFee = 0, "
            sqlc.CommandText &= "@fpfare_ExtraFare = 0 "
            sqlc.ExecuteNonQuery()
        End If
    End Sub

    Private Sub CreateFapadTicketPassenger(ByVal fp_UniId As Integer, ByVal sqlc As SqlCommand, ByVal fapadosjegyek() As Ticket)
        ' Every ticket in the file adds one passenger row named after its utas_neve; the remaining
        ' passenger details are sent empty or NULL.
        For Each passenger As Ticket In fapadosjegyek
            sqlc.CommandText = "EXEC istFapadTicketPassengerSP_Insert "
            sqlc.CommandText &= "@fppass_fp_UniId = " & fp_UniId.ToString & ", "
            sqlc.CommandText &= "@fppass_Type = 'A', "
            sqlc.CommandText &= "@fppass_mister_UniId = 0,"
            sqlc.CommandText &= "@fppass_Name = '" & SqlText(passenger.utas_neve) & "',"
            sqlc.CommandText &= "@fppass_BirthDate = NULL,"
            sqlc.CommandText &= "@fppass_PasspNum = '',"
            sqlc.CommandText &= "@fppass_PasspType = '',"
            sqlc.CommandText &= "@fppass_PasspValid = NULL,"
            sqlc.CommandText &= "@fppass_PasspCountry = '',"
            sqlc.CommandText &= "@fppass_PasspNation = '',"
            sqlc.CommandText &= "@fppass_costcenter = ''"

            sqlc.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Creates hotel reservations first, then car reservations, from the ticket's lists. The
    ''' counters are passed ByRef so that the totals in ImportTickets grow.
    ''' </summary>
    Private Sub CreateReservationsFromFlightTicket(ByVal repjegy As Ticket, ByRef galileo_hotel_success As Integer, ByRef galileo_car_success As Integer)
        CreateReservations(repjegy.hotels, repjegy, galileo_hotel_success, ReservationModelType.Hotel)
        CreateReservations(repjegy.cars, repjegy, galileo_car_success, ReservationModelType.Car)
    End Sub

    ''' <summary>
    ''' Creates each reservation in the list through FlightTicketReservationController on the shared
    ''' connection. A successful creation logs the returned message and increments the counter. A
    ''' failure is logged with its exception and the loop moves on, so one bad entry does not stop
    ''' the rest. A Nothing list does nothing.
    ''' </summary>
    Private Sub CreateReservations(ByVal ftreservationdatalist As List(Of FlightTicketReservationData), ByVal repjegy As Ticket, ByRef counter As Integer, ByVal modeltype As ReservationModelType)
        Dim action = "Galileo " & modeltype.ToString & " import"

        If Not IsNothing(ftreservationdatalist) Then
            For Each ftreservationdata As FlightTicketReservationData In ftreservationdatalist
                Dim resultmessage As String = ""
                Try
                    Dim ftreservation As New FlightTicketReservationController(SqlConn, repjegy, ftreservationdata, modeltype)
                    resultmessage = ftreservation.CreateReservation()
                    CaltaVik.Globals.WriteToLog(152, action, repjegy.filename, resultmessage, "", "", Nothing)
                    counter += 1
                Catch ex As Exception
                    Logger.log(ex.ToString, action, EventLogEntryType.Information, False)
                    CaltaVik.Globals.WriteToLog(153, action, repjegy.filename, resultmessage, ex.ToString, "", Nothing)
                End Try
            Next
        End If
    End Sub
End Class

''' <summary>
''' Wraps one istInvoice row, its invoice type row and its reservation, and builds a correcting
''' invoice from edited detail lines. RefreshFromDatabase, called by the base constructor, loads all
''' three; most properties read row 0 of MyDataTable, so they throw when the id matched nothing. The
''' cash receipt list and the PayedSum queries share one filter, so the totals agree with the listed
''' receipts. Correction runs inside a single transaction on the shared connection: it duplicates
''' the invoice and its chosen lines, inserts the corrected lines and their VAT rows, then writes
''' the net difference as the new price.
''' </summary>
Public Class InvoiceClass
    Inherits AbstractDataClass

#Region "Properties"

    ''' <summary>
    ''' Both stay Nothing when the invoice row is missing, because RefreshFromDatabase skips loading
    ''' them.
    ''' </summary>
    Private _InvoiceTypeTable As DataTable
    Private _Reservation As ReservationClass

    Public ReadOnly Property InvoiceTypeTable() As DataTable
        Get
            Return Me._InvoiceTypeTable
        End Get
    End Property
    Public ReadOnly Property Reservation() As ReservationClass
        Get
            Return Me._Reservation
        End Get
    End Property
    Public ReadOnly Property InvUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_UniId")
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_Name")
        End Get
    End Property
    ''' <summary>
    ''' A NULL position number comes back as an empty string instead of failing the String
    ''' conversion.
    ''' </summary>
    Public ReadOnly Property PositionNumber() As String
        Get
            Return CType(IIf(IsDBNull(Me.MyDataTable.Rows(0).Item("inv_PositionNumber")), _
                            "", _
                            Me.MyDataTable.Rows(0).Item("inv_PositionNumber")), String)
        End Get
    End Property
    Public ReadOnly Property Number() As String
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_Number")
        End Get
    End Property
    Public ReadOnly Property CurrencyUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_curr_UniId")
        End Get
    End Property
    Public ReadOnly Property Price() As Decimal
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_Price")
        End Get
    End Property
    Public ReadOnly Property InvTypeUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_invtype_UniId")
        End Get
    End Property
    ''' <summary>
    ''' Reads the type table loaded alongside the invoice, so it fails if that table is Nothing or
    ''' empty.
    ''' </summary>
    Public ReadOnly Property InvTypeName() As String
        Get
            Return Me._InvoiceTypeTable.Rows(0).Item("invtype_Name")
        End Get
    End Property
    Public ReadOnly Property InvResTechId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_res_TechId")
        End Get
    End Property
    Public ReadOnly Property UserUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_user_UniId")
        End Get
    End Property
    Public ReadOnly Property OfficeUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_office_UniId")
        End Get
    End Property
    Public ReadOnly Property CenterUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_center_UniId")
        End Get
    End Property
    Public ReadOnly Property PaymentModeUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("inv_paymode_UniId")
        End Get
    End Property
#End Region

#Region "Functions"

    Public Sub New(ByVal id As Integer, ByVal sql_conn As SqlClient.SqlConnection)
        MyBase.New(id, sql_conn)
    End Sub

    ''' <summary>
    ''' Returns the non-storno receipts paid on this invoice and on any invoice whose
    ''' inv_inv_UniId_Advance points to it, oldest first. Each row carries the register type and
    ''' direction, the currency name and, through the outer join, a token type name that is NULL
    ''' when the receipt has none.
    ''' </summary>
    Public Overrides Function GetCashReceiptDatatable() As DataTable
        Dim sql As String
        sql = "SELECT tokentype_Name, cashreg_cashregtype_UniId, cashreg_InOut, " & _
            "cashrec_UniId, cashrec_Number, cashrec_Date, cashrec_PriceSum, cashrec_PriceBase, cashrec_Storno, curr_Name, cashrec_BankReceiptNumber, cashrec_Name, cashrec_BankReceiptDate"
        sql += " FROM  istCashRegister, istCurrency, istInvoice, istCashReceipt"
        sql += " LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId"
        sql += " WHERE cashrec_inv_UniId=inv_UniId AND cashrec_storno=0 " & _
            "AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId " & _
            "AND (cashrec_inv_UniId=" + Me.MyID.ToString + " OR inv_inv_UniId_Advance=" + Me.MyID.ToString + ")"
        sql += " ORDER BY cashrec_Date"
        Return Globals.ExecuteReader(sql, Me.SqlConn, Nothing, False, Nothing, -1)
    End Function

    ''' <summary>
    ''' Uses the same joins and filter as GetCashReceiptDatatable, split by cashreg_InOut, so
    ''' PayedSum nets exactly the receipts that list shows. Because istInvoice is joined, the
    ''' inherited InvoiceTypeNot filter applies to the type of each receipt's own invoice.
    ''' </summary>
    Public Overrides Sub GetPayedSumInOutSql(ByRef _in As String, ByRef _out As String)

        _in = "SELECT ISNULL(SUM(cashrec_PriceBase), 0)"
        _in += " FROM  istCashRegister, istCurrency, istInvoice, istCashReceipt"
        _in += " LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId"
        _in += " WHERE cashrec_inv_UniId=inv_UniId AND cashrec_storno=0 " & _
            "AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId " & _
            "AND (cashrec_inv_UniId=" + Me.MyID.ToString + " OR inv_inv_UniId_Advance=" + Me.MyID.ToString + ")"
        _in += "    AND cashreg_InOut=1"

        _out = "SELECT ISNULL(SUM(cashrec_PriceBase), 0)"
        _out += " FROM  istCashRegister, istCurrency, istInvoice, istCashReceipt"
        _out += " LEFT OUTER JOIN istTokenType ON tokentype_UniId=cashrec_tokentype_techId"
        _out += " WHERE cashrec_inv_UniId=inv_UniId AND cashrec_storno=0 " & _
            "AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_curr_UniId=curr_UniId " & _
            "AND (cashrec_inv_UniId=" + Me.MyID.ToString + " OR inv_inv_UniId_Advance=" + Me.MyID.ToString + ")"
        _out += "    AND cashreg_InOut=0"
    End Sub

    Public Overrides Sub RefreshFromDatabase()
        Me.MyDataTable = Globals.ExecuteReader("SELECT * FROM istInvoice WHERE inv_UniId=" + Me.MyID.ToString, Me.SqlConn, Nothing, False, Nothing, -1)
        ' When no invoice row exists, Rows(0) raises IndexOutOfRangeException, which is caught so
        ' construction still succeeds with an empty MainTable.
        Try
            Me._InvoiceTypeTable = Globals.ExecuteReader("SELECT * FROM istInvoiceType WHERE invtype_UniId=" + Me.MyDataTable.Rows(0)("inv_invtype_UniId").ToString, Me.SqlConn, Nothing, False, Nothing, -1)
            Me._Reservation = New ReservationClass(Me.MyDataTable.Rows(0).Item("inv_res_TechId"), Me.SqlConn)
        Catch ex As IndexOutOfRangeException
        End Try
    End Sub

    Public Function HasReservation() As Boolean
        ' A Nothing or empty reservation gives 0, otherwise 1, and CType maps 0 to False and 1 to
        ' True.
        Return CType(If(IsNothing(Me._Reservation) OrElse Not Me._Reservation.NotEmpty, _
                        0, _
                        1), Boolean)
    End Function

    ''' <summary>
    ''' Each CorrectionTable row needs invdet_UniId, invdet_stock_UniId, invdet_realserv_UniId,
    ''' invdet_vat_UniId, invdet_Amount, invdet_NetPrice, invdet_GrossPrice_Corrected and
    ''' invdet_Name. SqlConn must be closed on entry. Returns True after commit; a failure is rolled
    ''' back, logged with the last SQL text and rethrown rather than returned as False.
    ''' </summary>
    Public Function Correction(ByVal CorrectionTable As DataTable) As Boolean
        Dim returnValue As Boolean = False
        Dim InvoiceCorrectionNote As String = Nothing
        Dim NewInvoiceID As Integer
        Dim ResString, DetailNameAdd As String
        Dim currencyRate As Double
        Dim SumOrginal, SumCorrected As Double
        Dim SqlCom As SqlClient.SqlCommand
        Dim SqlText As String = Nothing
        Dim rowI As Integer
        Dim row, rowWithResult As DataRow
        Dim SqlTrans As SqlClient.SqlTransaction = Nothing
        Try
            Me.SqlConn.Open()
            SqlCom = Me.SqlConn.CreateCommand
            SqlTrans = Me.SqlConn.BeginTransaction
            SqlCom.Connection = Me.SqlConn
            SqlCom.Transaction = SqlTrans

            'Elokeszites'
            Select Case Me.InvTypeUniId
                ' The footer note names the corrected invoice's number according to its type. For
                ' any other type the note stays Nothing, which concatenates as empty.
                Case 1
                    InvoiceCorrectionNote = "Helyesbített számla sorszáma: " + Me.Number
                Case 2
                    InvoiceCorrectionNote = "Helyesbített előlegszámla sorszáma: " + Me.Number
                Case 3
                    InvoiceCorrectionNote = "Helyesbített fizetésbekérő sorszáma: " + Me.Number
                Case 4
                    InvoiceCorrectionNote = "Helyesbített átterhelő számla sorszáma: " + Me.Number
            End Select

            ' The procedure copies this invoice with the column overrides passed as one quoted
            ' string, hence the doubled quotes: inv_CommentHeader='''' arrives as an empty
            ' literal. The copy gets a fresh number for the same type and currency dated today,
            ' zero prices until the final update, and a link back through
            ' inv_inv_UniId_Correction.
            SqlText = "EXEC [dbo].[istInvoiceSP_Duplicate] " + Me.MyID.ToString + ", '"
            SqlText += "inv_Number=[dbo].[GenerateInvoiceNumber] (" + Me.InvTypeUniId.ToString + ",  GETDATE(), " + Me.CurrencyUniId.ToString + "),"
            SqlText += "inv_MakeOutDate=cast(convert(nvarchar,GETDATE(),102) as datetime),"
            SqlText += "inv_FulFilmentDate=cast(convert(nvarchar,GETDATE(),102) as datetime),"
            SqlText += "inv_inv_UniId_Correction=" + Me.MyID.ToString + ","
            SqlText += "inv_Price=0,"
            SqlText += "inv_PriceHUF=0,"
            SqlText += "inv_CommentHeader='''',"
            SqlText += "inv_CommentFooter=''" + InvoiceCorrectionNote + "'',"
            SqlText += "inv_Printed=0,"
            SqlText += "inv_PrintCount=0,"
            SqlText += "inv_StornoDate=NULL,"
            SqlText += "inv_Delivered=0,"
            SqlText += "inv_DeliveredDate=NULL,"
            SqlText += "inv_Generated=1,"
            SqlText += "inv_user_UniId=" + Me.UserUniId.ToString + ","
            SqlText += "inv_office_UniId=" + Me.OfficeUniId.ToString + ","
            SqlText += "inv_center_UniId=" + Me.CenterUniId.ToString + ","
            SqlText += "inv_Report=NULL"
            SqlText += "'"

            SqlCom.CommandText = SqlText
            ' The first column of the duplicate procedure's first result row is taken as the new
            ' invoice id.
            NewInvoiceID = CType(SqlCom.ExecuteScalar, Integer)

            ' Links the original forward to its correction, mirroring the back link set on the
            ' copy.
            SqlText = "UPDATE istInvoice SET inv_inv_UniId_Correction=" + NewInvoiceID.ToString + " WHERE inv_UniId=" + Me.MyID.ToString
            SqlCom.CommandText = SqlText
            SqlCom.ExecuteNonQuery()

            ResString = " "
            ' Builds " AND (invdet_UniId=n OR invdet_UniId=m ...)" from the correction rows. An
            ' empty table passes a single space.
            For rowI = 0 To CorrectionTable.Rows.Count - 1
                row = CorrectionTable.Rows(rowI)
                If rowI = 0 Then
                    ResString += " AND (invdet_UniId=" + row("invdet_UniId").ToString
                Else
                    ResString += " OR invdet_UniId=" + row("invdet_UniId").ToString
                End If
            Next
            If CorrectionTable.Rows.Count > 0 Then
                ResString += ")"
            End If
            ' Duplicates the original's detail lines onto the new invoice, passing ResString with
            ' the selected invdet_UniId values as the procedure's third argument.
            SqlText = "EXEC [dbo].[istInvoiceDetailSP_Duplicate] " + Me.MyID.ToString + ", " + NewInvoiceID.ToString + ", '" + ResString + "'"
            SqlCom.CommandText = SqlText
            SqlCom.ExecuteNonQuery()

            'Átnevezzük az eredetit'
            SqlText = "UPDATE istInvoiceDetail SET invdet_Name='Eredeti tételek:'+CHAR(13)+invdet_Name WHERE invdet_UniId IN (SELECT TOP 1 invdet_UniId FROM istInvoiceDetail WHERE invdet_inv_UniId=" + NewInvoiceID.ToString + ")"
            SqlCom.CommandText = SqlText
            SqlCom.ExecuteNonQuery()

            'Tételek átvezetése'
            SqlText = "SELECT ISNULL(SUM(invdet_GrossPrice),0) FROM istInvoiceDetail WHERE invdet_inv_UniId=" + NewInvoiceID.ToString
            SqlCom.CommandText = SqlText
            SumOrginal = CType(SqlCom.ExecuteScalar, Double)

            ' Gives the rate per single unit of the invoice currency. A rate of 390 quoted for an
            ' amount of 1 gives 390, and the same rate for 100 units gives 3.9; the HUF amounts
            ' below are multiplied by it.
            SqlText = "SELECT currrate_Rate/currrate_Amount FROM istCurrencyRate WHERE currrate_SysActive=1 AND currrate_curr_UniId=" + Me.CurrencyUniId.ToString
            SqlCom.CommandText = SqlText
            currencyRate = CType(SqlCom.ExecuteScalar, Double)
            SumCorrected = 0
            ' Adds one corrected line per CorrectionTable row, using its original net price and
            ' corrected gross price, converted by currencyRate for the HUF columns. Only the first
            ' name gets the heading and a carriage return.
            For rowI = 0 To CorrectionTable.Rows.Count - 1
                rowWithResult = CorrectionTable.Rows(rowI)
                SqlText = "EXEC [dbo].[istInvoiceDetailSP_Insert] "
                SqlText += " @invdet_inv_UniId=" + NewInvoiceID.ToString + ","
                SqlText += " @invdet_stock_UniId=" + rowWithResult("invdet_stock_UniId").ToString + ","
                SqlText += " @invdet_realserv_UniId=" + rowWithResult("invdet_realserv_UniId").ToString + ","
                SqlText += " @invdet_vat_UniId=" + rowWithResult("invdet_vat_UniId").ToString + ","
                SqlText += " @invdet_Amount=" + rowWithResult("invdet_Amount").ToString + ","
                ' Replace turns a decimal comma from the current culture into the dot SQL expects,
                ' so 1234,5 is sent as 1234.5.
                SqlText += " @invdet_NetPrice=" + rowWithResult("invdet_NetPrice").ToString.Replace(",", ".") + ","
                SqlText += " @invdet_NetPriceHUF=" + (rowWithResult("invdet_NetPrice") * currencyRate).ToString.Replace(",", ".") + ","
                SqlText += " @invdet_GrossPrice=" + rowWithResult("invdet_GrossPrice_Corrected").ToString.Replace(",", ".") + ","
                SqlText += " @invdet_GrossPriceHUF=" + (rowWithResult("invdet_GrossPrice_Corrected") * currencyRate).ToString.Replace(",", ".") + ","
                SqlText += " @invdet_Name=@invdet_Name,"
                DetailNameAdd = ""
                If rowI = 0 Then
                    DetailNameAdd += "Helyes tételek:" + Chr(13)
                End If
                DetailNameAdd += rowWithResult("invdet_Name").ToString
                SqlText += " @invdet_ft_UniId=0"
                SqlCom.CommandText = SqlText
                ' The name is the only value sent as a parameter. Clear afterwards lets the next
                ' row add @invdet_Name again and keeps it off the VAT command that reuses SqlCom.
                SqlCom.Parameters.AddWithValue("@invdet_Name", DetailNameAdd)
                SqlCom.ExecuteNonQuery()
                SqlCom.Parameters.Clear()
                'Eredeti vonat'
                SqlText = "EXEC [dbo].[istInvoiceVATCheckFromSP_Insert] "
                SqlText += " @invvat_inv_UniId=" + NewInvoiceID.ToString + ","
                SqlText += " @invvat_vat_UniId=" + rowWithResult("invdet_vat_UniId").ToString + ","
                SqlText += " @invvat_NetPrice=" + rowWithResult("invdet_NetPrice").ToString.Replace(",", ".") + ","
                ' The VAT amount is the corrected gross minus the net: gross 1270 with net 1000
                ' records 270.
                SqlText += " @invvat_VATPrice=" + (rowWithResult("invdet_GrossPrice_Corrected") - rowWithResult("invdet_NetPrice")).ToString.Replace(",", ".")
                SqlCom.CommandText = SqlText
                SqlCom.ExecuteNonQuery()
                SumCorrected += rowWithResult("invdet_GrossPrice_Corrected")
            Next
            ' The new invoice carries the difference. The copied original lines are negated, so
            ' corrected 800 against original 1000 gives 800 + (−1000) = −200.
            SumOrginal = SumCorrected + SumOrginal
            ' Stores the difference as the new invoice's price, plus its HUF value at the same
            ' rate; for example, −200 at rate 390 gives −78000.
            SqlText = "UPDATE istInvoice SET inv_Price=" + SumOrginal.ToString.Replace(",", ".") + ",inv_PriceHUF=" + (SumOrginal * currencyRate).ToString.Replace(",", ".") + " WHERE inv_UniId=" + NewInvoiceID.ToString
            SqlCom.CommandText = SqlText
            SqlCom.ExecuteNonQuery()


            SqlTrans.Commit()
            returnValue = True
        Catch ex As Exception
            ' SqlTrans is still Nothing if Open or BeginTransaction failed, so there is nothing to
            ' roll back.
            If Not IsNothing(SqlTrans) Then
                SqlTrans.Rollback()
            End If
            Globals.Log(ex, "Hiba történt a számla helyesbítése során.", "isfInvoice", SqlText)
            Throw ex
        Finally
            ' Closes the connection on every path, so the next method that opens it does not find
            ' it already open.
            If Me.SqlConn.State <> ConnectionState.Closed Then
                Me.SqlConn.Close()
            End If
        End Try
        Return returnValue
    End Function

#End Region

End Class

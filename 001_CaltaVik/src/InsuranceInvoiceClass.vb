''' <summary>
''' Wraps one istInsuranceInvoice row loaded by id and lets the inherited PayedSum total the cash
''' receipts booked against it. All properties except UniId read row 0 of MyDataTable, so they throw
''' on an unknown id and callers should test NotEmpty first. GetPayedSumInOutSql builds the two
''' queries PayedSum runs, one per register direction.
''' </summary>
Public Class InsuranceInvoiceClass
    Inherits AbstractDataClass

#Region "Properties"

    Public ReadOnly Property Price() As Decimal
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_Price")
        End Get
    End Property
    Public ReadOnly Property ClientName() As String
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_Name")
        End Get
    End Property
    Public ReadOnly Property Number() As String
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_Number")
        End Get
    End Property
    Public ReadOnly Property UniId() As Integer
        Get
            Return Me.MyID
        End Get
    End Property
    Public ReadOnly Property ResTechId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_res_TechId")
        End Get
    End Property
    Public ReadOnly Property ResPositionNumber() As String
        Get
            ' A tech id of 0 or less means no linked reservation, so no query runs and an empty
            ' string is returned. Otherwise the active reservation with that tech id supplies the
            ' position number.
            If Me.ResTechId > 0 Then
                Return CType(Globals.ExecuteScalar("SELECT res_PositionNumber FROM istReservation WHERE res_SysActive=1 AND res_TechId=" + ResTechId.ToString, Me.SqlConn, False, -1), String)
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property PaymentMode() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_payment_UniId")
        End Get
    End Property
    Public ReadOnly Property CurrencyUniId() As Integer
        Get
            Return Me.MyDataTable.Rows(0).Item("insinv_curr_UniId")
        End Get
    End Property

#End Region

#Region "Functions"

    Public Sub New(ByVal id As Integer, ByVal sql_conn As SqlClient.SqlConnection)
        MyBase.New(id, sql_conn)
    End Sub

    Public Overrides Sub RefreshFromDatabase()
        Me.MyDataTable = Globals.ExecuteReader("SELECT * FROM istInsuranceInvoice WHERE insinv_UniId=" + Me.MyID.ToString, Me.SqlConn, Nothing, False, Nothing, -1)
    End Sub

    Public Overrides Sub GetPayedSumInOutSql(ByRef _in As String, ByRef _out As String)
        ' Only active receipts with cashrec_Storno=0 count. Registers with cashreg_InOut=1 feed
        ' the income sum and those with 0 feed the outgoing one, and ISNULL turns an empty set
        ' into 0 so PayedSum adds a number rather than NULL.
        _in = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) FROM istCashReceipt, istCashRegister WHERE cashrec_SysActive=1 AND cashreg_InOut=1 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_Storno=0 AND cashrec_insinv_UniId=" + Me.MyID.ToString
        _out = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) FROM istCashReceipt, istCashRegister WHERE cashrec_SysActive=1 AND cashreg_InOut=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_Storno=0 AND cashrec_insinv_UniId=" + Me.MyID.ToString
    End Sub

#End Region

End Class

Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueOrderForm() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueOrderFormColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueOrderForm' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueOrderFormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueVoucher() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueVoucherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueVoucher' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueVoucherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueConfirmation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueConfirmationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueConfirmation' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueConfirmationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueRequest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueRequestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueRequest' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueRequestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DefaultSupplierCurrency_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DefaultSupplierCurrency_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DefaultSupplierCurrency_UniId' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DefaultSupplierCurrency_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationDeadline() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationDeadlineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationDeadline' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationDeadlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationConditional() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationConditionalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationConditional' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationConditionalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationMaxLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationMaxLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationMaxLength' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationMaxLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CashReceiptandInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CashReceiptandInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CashReceiptandInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CashReceiptandInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceandCashReceipt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceandCashReceiptColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceandCashReceipt' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceandCashReceiptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ManualCashRegister() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ManualCashRegisterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ManualCashRegister' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ManualCashRegisterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CheckonInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CheckonInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CheckonInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CheckonInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PackageWithGeneralProfit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PackageWithGeneralProfitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PackageWithGeneralProfit' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PackageWithGeneralProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_NonPackageWithGeneralProfit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NonPackageWithGeneralProfitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NonPackageWithGeneralProfit' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NonPackageWithGeneralProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PackageDiscount() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PackageDiscountColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PackageDiscount' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PackageDiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PaySupplierAfterConfirmed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PaySupplierAfterConfirmedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PaySupplierAfterConfirmed' in table 'istCenter' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PaySupplierAfterConfirmedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CurrencyRateImport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CurrencyRateImportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CurrencyRateImport' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CurrencyRateImportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationStornoInvoiceAdvance() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationStornoInvoiceAdvanceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationStornoInvoiceAdvance' in table 'istCenter' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationStornoInvoiceAdvanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationStornoInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationStornoInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationStornoInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationStornoInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_GenerateAdvanceInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_GenerateAdvanceInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_GenerateAdvanceInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_GenerateAdvanceInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ModulesCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ModulesCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ModulesCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ModulesCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EventLogMonth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EventLogMonthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EventLogMonth' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EventLogMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_tokeninvtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_tokeninvtype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_tokeninvtype_UniId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_tokeninvtype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoAddReq() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoAddReqColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoAddReq' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoAddReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DutyNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DutyNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DutyNumber' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DutyNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Collateral() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CollateralColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Collateral' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CollateralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ProxyHost() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ProxyHostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProxyHost' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ProxyHostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ProxyPort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ProxyPortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProxyPort' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ProxyPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ProxyLogin() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ProxyLoginColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProxyLogin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ProxyLoginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ProxyPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ProxyPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProxyPassword' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ProxyPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_FlightTicketImport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FlightTicketImportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FlightTicketImport' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FlightTicketImportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UpdateDir() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UpdateDirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UpdateDir' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UpdateDirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_TokenCode() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_TokenCodeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_TokenCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_TokenCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IndividualCatalogCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IndividualCatalogCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IndividualCatalogCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IndividualCatalogCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReservationRetro() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReservationRetroColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReservationRetro' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReservationRetroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceClientTransfer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceClientTransferColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceClientTransfer' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceClientTransferColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

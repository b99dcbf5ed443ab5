Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CurrencyEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CurrencyEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CurrencyEnabled' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CurrencyEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ReceiptRequired() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ReceiptRequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ReceiptRequired' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ReceiptRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DetailedInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DetailedInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DetailedInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DetailedInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShowPaymentInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShowPaymentInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShowPaymentInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShowPaymentInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShowMite() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShowMiteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShowMite' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShowMiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_defaultcurrency_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_defaultcurrency_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_defaultcurrency_UniId' in table 'istCenter' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_defaultcurrency_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_bookkeeper_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_bookkeeper_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_bookkeeper_UniId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_bookkeeper_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CRSFilePath() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CRSFilePathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CRSFilePath' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CRSFilePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_NUraIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NUraIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NUraIP' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NUraIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_NALogin() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NALoginColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NALogin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NALoginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_NAPassword() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NAPasswordColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NAPassword' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NAPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_FinancialClose() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FinancialCloseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FinancialClose' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FinancialCloseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CompanyLogo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CompanyLogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CompanyLogo' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CompanyLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Lock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_LockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Lock' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_LockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_VersionMajor() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VersionMajorColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_VersionMajor' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VersionMajorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_VersionMinor() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VersionMinorColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_VersionMinor' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VersionMinorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_VersionBuild() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VersionBuildColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_VersionBuild' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VersionBuildColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PdfFilesPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PdfFilesPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PdfFilesPath' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PdfFilesPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_BookKeepingMarkDelivered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_BookKeepingMarkDeliveredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_BookKeepingMarkDelivered' in table 'istCenter' is DBNu" & _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_BookKeepingMarkDeliveredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UsePartnerBookingCode() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UsePartnerBookingCodeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UsePartnerBookingCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UsePartnerBookingCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceAdvance() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceAdvanceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceAdvance' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceAdvanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoicePaymentrequest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoicePaymentrequestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoicePaymentrequest' in table 'istCenter' is DBNul" & _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoicePaymentrequestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceOppress() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceOppressColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceOppress' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceOppressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceNumberYearly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceNumberYearlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceNumberYearly' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceNumberYearlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CashReceiptNumberYearly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CashReceiptNumberYearlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CashReceiptNumberYearly' in table 'istCenter' is DBNu" & _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CashReceiptNumberYearlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_FinancialCloseDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FinancialCloseDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FinancialCloseDate' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FinancialCloseDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceMargin() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceMarginColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceMargin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceMarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ClientCodeIsNumber() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ClientCodeIsNumberColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ClientCodeIsNumber' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ClientCodeIsNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceCheckFulFilment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceCheckFulFilmentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceCheckFulFilment' in table 'istCenter' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceCheckFulFilmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_GenerateInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_GenerateInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_GenerateInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_GenerateInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_GenerateDays() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_GenerateDaysColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_GenerateDays' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_GenerateDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Ticket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_TicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Ticket' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_TicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Voucher() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VoucherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Voucher' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VoucherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceWithoutInsurance() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceWithoutInsuranceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceWithoutInsurance' in table 'istCenter' is DBNu" & _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceWithoutInsuranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DetailedAdvanceInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DetailedAdvanceInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DetailedAdvanceInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DetailedAdvanceInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceRequired() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceRequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceRequired' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueOrder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueOrderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueOrder' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueOrderColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_AdvanceInteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_AdvanceInteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_AdvanceInteriorBegin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_AdvanceInteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_AdvanceExteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_AdvanceExteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_AdvanceExteriorBegin' in table 'istCenter' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_AdvanceExteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PaymentrequestInteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PaymentrequestInteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PaymentrequestInteriorBegin' in table 'istCenter' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PaymentrequestInteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PaymentrequestExteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PaymentrequestExteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PaymentrequestExteriorBegin' in table 'istCenter' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PaymentrequestExteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_OppressInteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_OppressInteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_OppressInteriorBegin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_OppressInteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_OppressExteriorBegin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_OppressExteriorBeginColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_OppressExteriorBegin' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_OppressExteriorBeginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsResdetDateOnVoucher() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsResdetDateOnVoucherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsResdetDateOnVoucher' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsResdetDateOnVoucherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_XAirplusTextOnInvoice() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_XAirplusTextOnInvoiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_XAirplusTextOnInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_XAirplusTextOnInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_RouteToComment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_RouteToCommentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_RouteToComment' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_RouteToCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EuromondialFrom() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EuromondialFromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EuromondialFrom' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EuromondialFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EuromondialEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EuromondialEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EuromondialEmail' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EuromondialEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EuromondialSubject() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EuromondialSubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EuromondialSubject' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EuromondialSubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_VATDetailVisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VATDetailVisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_VATDetailVisible' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VATDetailVisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ExitInvoiceIfHaveCashreceipt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ExitInvoiceIfHaveCashreceiptColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ExitInvoiceIfHaveCashreceipt' in table 'istCenter' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ExitInvoiceIfHaveCashreceiptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DefaultRegistrationFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DefaultRegistrationFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DefaultRegistrationFee' in table 'istCenter' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DefaultRegistrationFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DefaultHandlingFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DefaultHandlingFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DefaultHandlingFee' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DefaultHandlingFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_SetTripDateFromFlightTicket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_SetTripDateFromFlightTicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SetTripDateFromFlightTicket' in table 'istCenter' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_SetTripDateFromFlightTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DefaultStornoInsInvPaymode_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DefaultStornoInsInvPaymode_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DefaultStornoInsInvPaymode_UniId' in table 'istCenter' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DefaultStornoInsInvPaymode_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniqueVoucherPrintCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_UniqueVoucherPrintCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_UniqueVoucherPrintCount' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_UniqueVoucherPrintCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceCerificate() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceCerificateColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceCerificate' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceCerificateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceServerTimeout() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceServerTimeoutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceServerTimeout' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceServerTimeoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceEMailAccess() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceEMailAccessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceEMailAccess' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceEMailAccessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ResClientOnOrder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ResClientOnOrderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ResClientOnOrder' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ResClientOnOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ImportUser_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ImportUser_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ImportUser_TechId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ImportUser_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsPassengerAddressOnOrder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsPassengerAddressOnOrderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsPassengerAddressOnOrder' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsPassengerAddressOnOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DeadlineDateDifference() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DeadlineDateDifferenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DeadlineDateDifference' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DeadlineDateDifferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ConnectionTimeout() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ConnectionTimeoutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ConnectionTimeout' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ConnectionTimeoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_MaxAmountB2B() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_MaxAmountB2BColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_MaxAmountB2B' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_MaxAmountB2BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_MaxAmountB2C() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_MaxAmountB2CColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_MaxAmountB2C' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_MaxAmountB2CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_user_TechId_B2B() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_user_TechId_B2BColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_user_TechId_B2B' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_user_TechId_B2BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_user_TechId_B2C() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_user_TechId_B2CColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_user_TechId_B2C' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_user_TechId_B2CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceTestMode() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceTestModeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceTestMode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceTestModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ChangeAccentOnSuiteTicket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ChangeAccentOnSuiteTicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ChangeAccentOnSuiteTicket' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ChangeAccentOnSuiteTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceCertificateKeyID() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceCertificateKeyIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceCertificateKeyID' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceCertificateKeyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceEmailSubject() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceEmailSubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceEmailSubject' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceEmailSubjectColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

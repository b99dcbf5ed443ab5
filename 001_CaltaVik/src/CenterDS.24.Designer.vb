Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceTemplateId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceTemplateIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceTemplateId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceTemplateIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CommandTimeoutBackup() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CommandTimeoutBackupColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CommandTimeoutBackup' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CommandTimeoutBackupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ProgramCommentOnContract() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ProgramCommentOnContractColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProgramCommentOnContract' in table 'istCenter' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ProgramCommentOnContractColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PassengerOnInvoiceComment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PassengerOnInvoiceCommentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PassengerOnInvoiceComment' in table 'istCenter' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PassengerOnInvoiceCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShowAdvanceInvoicesOnCustomerInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShowAdvanceInvoicesOnCustomerInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShowAdvanceInvoicesOnCustomerInvoice' in table 'istCente"& _ 
                            "r' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShowAdvanceInvoicesOnCustomerInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_VoucherDoubleUnique() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_VoucherDoubleUniqueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_VoucherDoubleUnique' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_VoucherDoubleUniqueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Realserv_NameChangable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_Realserv_NameChangableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Realserv_NameChangable' in table 'istCenter' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_Realserv_NameChangableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_defaultcurrency_UniId_ApplyOnSeveralReservation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_defaultcurrency_UniId_ApplyOnSeveralReservationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_defaultcurrency_UniId_ApplyOnSeveralReservation' in tab"& _ 
                            "le 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_defaultcurrency_UniId_ApplyOnSeveralReservationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsSupplierPretenceMustSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsSupplierPretenceMustSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsSupplierPretenceMustSet' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsSupplierPretenceMustSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DisplayPaymentTimingOnContract() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DisplayPaymentTimingOnContractColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DisplayPaymentTimingOnContract' in table 'istCenter' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DisplayPaymentTimingOnContractColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_DisplayPaymentTimingOnConfirmation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DisplayPaymentTimingOnConfirmationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DisplayPaymentTimingOnConfirmation' in table 'istCenter'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DisplayPaymentTimingOnConfirmationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShowTranslineCommentOnContract() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShowTranslineCommentOnContractColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShowTranslineCommentOnContract' in table 'istCenter' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShowTranslineCommentOnContractColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ClientCodeIsManual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ClientCodeIsManualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ClientCodeIsManual' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ClientCodeIsManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceEmailSubjectEnglish() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceEmailSubjectEnglishColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceEmailSubjectEnglish' in table 'istCenter' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceEmailSubjectEnglishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceTemplateIdEnglish() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceTemplateIdEnglishColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceTemplateIdEnglish' in table 'istCenter' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceTemplateIdEnglishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceLanguageCodeEnglish() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceLanguageCodeEnglishColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceLanguageCodeEnglish' in table 'istCenter' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceLanguageCodeEnglishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_fpservicefeerealserv_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_fpservicefeerealserv_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_fpservicefeerealserv_TechId' in table 'istCenter' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_fpservicefeerealserv_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_fptaxrealserv_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_fptaxrealserv_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_fptaxrealserv_TechId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_fptaxrealserv_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_FPTaxSeparate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FPTaxSeparateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FPTaxSeparate' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FPTaxSeparateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_FPServiceFeeSeparate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FPServiceFeeSeparateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FPServiceFeeSeparate' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FPServiceFeeSeparateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ChangeTicketPriceAndTaxModify() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ChangeTicketPriceAndTaxModifyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ChangeTicketPriceAndTaxModify' in table 'istCenter' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ChangeTicketPriceAndTaxModifyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShowCurrRateFulfillOnInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShowCurrRateFulfillOnInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShowCurrRateFulfillOnInvoice' in table 'istCenter' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShowCurrRateFulfillOnInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PremiumInvoiceDefaultPaymodeUniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PremiumInvoiceDefaultPaymodeUniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PremiumInvoiceDefaultPaymodeUniId' in table 'istCenter' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PremiumInvoiceDefaultPaymodeUniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsEInvoiceSzamlakozpont() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsEInvoiceSzamlakozpontColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsEInvoiceSzamlakozpont' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsEInvoiceSzamlakozpontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceSzamlakozpont_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceSzamlakozpont_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceSzamlakozpont_Email' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceSzamlakozpont_EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EInvoiceSzamlakozpont_Hashcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EInvoiceSzamlakozpont_HashcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EInvoiceSzamlakozpont_Hashcode' in table 'istCenter' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EInvoiceSzamlakozpont_HashcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PaypromptEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PaypromptEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PaypromptEmail' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PaypromptEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsReservationAccomodationMustSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsReservationAccomodationMustSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsReservationAccomodationMustSet' in table 'istCenter' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsReservationAccomodationMustSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsReservationMediaMustSet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsReservationMediaMustSetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsReservationMediaMustSet' in table 'istCenter' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsReservationMediaMustSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsClientFromClientTable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsClientFromClientTableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsClientFromClientTable' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsClientFromClientTableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_IsClientPretenceNumberGenerate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_IsClientPretenceNumberGenerateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsClientPretenceNumberGenerate' in table 'istCenter' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_IsClientPretenceNumberGenerateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CustomerPreteceNumberPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CustomerPreteceNumberPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CustomerPreteceNumberPrefix' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CustomerPreteceNumberPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_SupplierPreteceNumberPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_SupplierPreteceNumberPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SupplierPreteceNumberPrefix' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_SupplierPreteceNumberPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ClientPretenceNumberLength() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ClientPretenceNumberLengthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ClientPretenceNumberLength' in table 'istCenter' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ClientPretenceNumberLengthColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

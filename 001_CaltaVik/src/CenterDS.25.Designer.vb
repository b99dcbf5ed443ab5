Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet

    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_SupplierNumberYearly() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_SupplierNumberYearlyColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SupplierNumberYearly' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_SupplierNumberYearlyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_InvoiceGenerateOwnOffice() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_InvoiceGenerateOwnOfficeColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceGenerateOwnOffice' in table 'istCenter' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_InvoiceGenerateOwnOfficeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_BookeepingInvoiceSupplierFilterDate() As Integer
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_BookeepingInvoiceSupplierFilterDateColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_BookeepingInvoiceSupplierFilterDate' in table 'istCenter" & _
                            "' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableistCenter.center_BookeepingInvoiceSupplierFilterDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_FlightTicketInvoiceingType() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_FlightTicketInvoiceingTypeColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FlightTicketInvoiceingType' in table 'istCenter' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_FlightTicketInvoiceingTypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsRevolutionPackageDeliver() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsRevolutionPackageDeliverColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsRevolutionPackageDeliver' in table 'istCenter' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsRevolutionPackageDeliverColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_NotPremiumPriceOnSupplier() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_NotPremiumPriceOnSupplierColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NotPremiumPriceOnSupplier' in table 'istCenter' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_NotPremiumPriceOnSupplierColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsFapadPassengerFromPassenger() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsFapadPassengerFromPassengerColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsFapadPassengerFromPassenger' in table 'istCenter' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsFapadPassengerFromPassengerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsCRSPaymodePositionNumber() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsCRSPaymodePositionNumberColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsCRSPaymodePositionNumber' in table 'istCenter' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsCRSPaymodePositionNumberColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsPassengerCertNumberOnConfirmation() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsPassengerCertNumberOnConfirmationColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsPassengerCertNumberOnConfirmation' in table 'istCenter'" & _
                            " is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsPassengerCertNumberOnConfirmationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsPassengerMobileOnConfirmation() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsPassengerMobileOnConfirmationColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsPassengerMobileOnConfirmation' in table 'istCenter' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsPassengerMobileOnConfirmationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_DocumentAttachmentsPathBegin() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_DocumentAttachmentsPathBeginColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DocumentAttachmentsPathBegin' in table 'istCenter' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_DocumentAttachmentsPathBeginColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsPrinterUserOnTicket() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsPrinterUserOnTicketColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsPrinterUserOnTicket' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsPrinterUserOnTicketColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsInvoicesOnContract() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsInvoicesOnContractColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsInvoicesOnContract' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsInvoicesOnContractColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Property center_IsRoomCountOnContract() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsRoomCountOnContractColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsRoomCountOnContract' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsRoomCountOnContractColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_CalendarSendingCalendarUri() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_CalendarSendingCalendarUriColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CalendarSendingCalendarUri' in table 'istCenter' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_CalendarSendingCalendarUriColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_CalendarSendingUsername() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_CalendarSendingUsernameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CalendarSendingUsername' in table 'istCenter' is DBNull." & _
                            "", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_CalendarSendingUsernameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_CalendarSendingPassword() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_CalendarSendingPasswordColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CalendarSendingPassword' in table 'istCenter' is DBNull." & _
                            "", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_CalendarSendingPasswordColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_SMSSendingRecipient() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_SMSSendingRecipientColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SMSSendingRecipient' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_SMSSendingRecipientColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_FiscalYearRound() As Date
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_FiscalYearRoundColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_FiscalYearRound' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableistCenter.center_FiscalYearRoundColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsCashregPrefixOnBizonylat() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsCashregPrefixOnBizonylatColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsCashregPrefixOnBizonylat' in table 'istCenter' is DBNull." & _
                            "", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsCashregPrefixOnBizonylatColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_DisplayPaymentTimingOnUniqueConfirmation() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_DisplayPaymentTimingOnUniqueConfirmationColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_DisplayPaymentTimingOnUniqueConfirmation' in table 'istCen" & _
                            "ter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_DisplayPaymentTimingOnUniqueConfirmationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_SMSSendingPort() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_SMSSendingPortColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SMSSendingPort' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_SMSSendingPortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsAccomNameOnContract() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsAccomNameOnContractColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsAccomNameOnContract' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsAccomNameOnContractColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_AdvancementPercent() As Integer
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_AdvancementPercentColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_AdvancementPercent' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableistCenter.center_AdvancementPercentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_AdvancementDateDifference() As Integer
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_AdvancementDateDifferenceColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_AdvancementDateDifference' in table 'istCenter' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableistCenter.center_AdvancementDateDifferenceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_SMTPSSL() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_SMTPSSLColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SMTPSSL' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_SMTPSSLColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_CalendarSendingCertificate() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_CalendarSendingCertificateColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CalendarSendingCertificate' in table 'istCenter' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableistCenter.center_CalendarSendingCertificateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_ProgramCommentOnVoucher2() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_ProgramCommentOnVoucher2Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ProgramCommentOnVoucher2' in table 'istCenter' is DBNull." & _
                            "", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_ProgramCommentOnVoucher2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsHufPriceOnPaymentRequestExterior() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsHufPriceOnPaymentRequestExteriorColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsHufPriceOnPaymentRequestExterior' in table 'istCenter' is" & _
                            " DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsHufPriceOnPaymentRequestExteriorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_IsResNumberOnInvoice() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_IsResNumberOnInvoiceColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_IsResNumberOnInvoice' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableistCenter.center_IsResNumberOnInvoiceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_RevolutionClientCodePrefix() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_RevolutionClientCodePrefixColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_RevolutionClientCodePrefix' in table 'istCenter' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_RevolutionClientCodePrefixColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_LibraServerNameTest() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_LibraServerNameTestColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_LibraServerNameTest' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_LibraServerNameTestColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_LibraServerNameLive() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_LibraServerNameLiveColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_LibraServerNameLive' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_LibraServerNameLiveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_LibraUsername() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_LibraUsernameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_LibraUsername' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_LibraUsernameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property center_LibraPassword() As String
            Get
                Try
                    Return CType(Me(Me.tableistCenter.center_LibraPasswordColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_LibraPassword' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableistCenter.center_LibraPasswordColumn) = value
            End Set
        End Property

    End Class

End Class

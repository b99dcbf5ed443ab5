Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterDataTable
        Inherits Global.System.Data.TypedTableBase(Of istCenterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddistCenterRow( _
                    ByVal center_TechId As Integer,  _
                    ByVal center_SysActive As Boolean,  _
                    ByVal center_NUtra_UniId As Integer,  _
                    ByVal center_trag_UniId As Integer,  _
                    ByVal center_Name As String,  _
                    ByVal center_ShortName As String,  _
                    ByVal center_PostCode As String,  _
                    ByVal center_City As String,  _
                    ByVal center_Address As String,  _
                    ByVal center_Country As String,  _
                    ByVal center_BillPostCode As String,  _
                    ByVal center_BillCity As String,  _
                    ByVal center_BillAddress As String,  _
                    ByVal center_Telephone As String,  _
                    ByVal center_Fax As String,  _
                    ByVal center_Email As String,  _
                    ByVal center_Web As String,  _
                    ByVal center_TaxNumber As String,  _
                    ByVal center_EUTaxNumber As String,  _
                    ByVal center_Licence As String,  _
                    ByVal center_Date As Date,  _
                    ByVal center_InvoiceCopy As Integer,  _
                    ByVal center_InvoiceDeadLine As Integer,  _
                    ByVal center_GeneralProfit As Decimal,  _
                    ByVal center_ModifyFee As Decimal,  _
                    ByVal center_CancelFee As Decimal,  _
                    ByVal center_StornoFee As Decimal,  _
                    ByVal center_StornoNone As Boolean,  _
                    ByVal center_StornoInc As Boolean,  _
                    ByVal center_StornoAdd As Boolean,  _
                    ByVal center_StornoDateFrom As Date,  _
                    ByVal center_CurrencyEnabled As Boolean,  _
                    ByVal center_ReceiptRequired As Boolean,  _
                    ByVal center_DetailedInvoice As Boolean,  _
                    ByVal center_ShowPaymentInvoice As Boolean,  _
                    ByVal center_ShowMite As Boolean,  _
                    ByVal center_defaultcurrency_UniId As Integer,  _
                    ByVal center_bookkeeper_UniId As Integer,  _
                    ByVal center_CRSFilePath As String,  _
                    ByVal center_NUraIP As String,  _
                    ByVal center_NALogin() As Byte,  _
                    ByVal center_NAPassword() As Byte,  _
                    ByVal center_FinancialClose As Boolean,  _
                    ByVal center_CompanyLogo() As Byte,  _
                    ByVal center_Lock As Boolean,  _
                    ByVal center_VersionMajor As Byte,  _
                    ByVal center_VersionMinor As Byte,  _
                    ByVal center_VersionBuild As Byte,  _
                    ByVal center_PdfFilesPath As String,  _
                    ByVal center_BookKeepingMarkDelivered As Boolean,  _
                    ByVal center_UsePartnerBookingCode As Boolean,  _
                    ByVal center_InvoiceAdvance As Boolean,  _
                    ByVal center_InvoicePaymentrequest As Boolean,  _
                    ByVal center_InvoiceOppress As Boolean,  _
                    ByVal center_InvoiceNumberYearly As Boolean,  _
                    ByVal center_CashReceiptNumberYearly As Boolean,  _
                    ByVal center_FinancialCloseDate As Date,  _
                    ByVal center_InvoiceMargin As Boolean,  _
                    ByVal center_ClientCodeIsNumber As Boolean,  _
                    ByVal center_InvoiceCheckFulFilment As Boolean,  _
                    ByVal center_GenerateInvoice As Boolean,  _
                    ByVal center_GenerateDays As Byte,  _
                    ByVal center_Ticket As Boolean,  _
                    ByVal center_Voucher As Boolean,  _
                    ByVal center_InvoiceWithoutInsurance As Boolean,  _
                    ByVal center_DetailedAdvanceInvoice As Boolean,  _
                    ByVal center_InvoiceRequired As Boolean,  _
                    ByVal center_UniqueOrder As Boolean,  _
                    ByVal center_UniqueOrderForm As Boolean,  _
                    ByVal center_UniqueVoucher As Boolean,  _
                    ByVal center_UniqueConfirmation As Boolean,  _
                    ByVal center_UniqueRequest As Boolean,  _
                    ByVal center_DefaultSupplierCurrency_UniId As Integer,  _
                    ByVal center_ReservationDeadline As Integer,  _
                    ByVal center_ReservationConditional As Integer,  _
                    ByVal center_ReservationMaxLength As Integer,  _
                    ByVal center_CashReceiptandInvoice As Boolean,  _
                    ByVal center_InvoiceandCashReceipt As Boolean,  _
                    ByVal center_ManualCashRegister As Boolean,  _
                    ByVal center_CheckonInvoice As Boolean,  _
                    ByVal center_PackageWithGeneralProfit As Boolean,  _
                    ByVal center_NonPackageWithGeneralProfit As Boolean,  _
                    ByVal center_PackageDiscount As Byte,  _
                    ByVal center_PaySupplierAfterConfirmed As Boolean,  _
                    ByVal center_CurrencyRateImport As Boolean,  _
                    ByVal center_ReservationStornoInvoiceAdvance As Boolean,  _
                    ByVal center_ReservationStornoInvoice As Boolean,  _
                    ByVal center_GenerateAdvanceInvoice As Boolean,  _
                    ByVal center_ModulesCode As Integer,  _
                    ByVal center_EventLogMonth As Integer,  _
                    ByVal center_tokeninvtype_UniId As Integer,  _
                    ByVal center_StornoAddReq As Boolean,  _
                    ByVal center_DutyNumber As String,  _
                    ByVal center_Collateral As String,  _
                    ByVal center_ProxyHost As String,  _
                    ByVal center_ProxyPort As Integer,  _
                    ByVal center_ProxyLogin As String,  _
                    ByVal center_ProxyPassword As String,  _
                    ByVal center_FlightTicketImport As Boolean,  _
                    ByVal center_UpdateDir As String,  _
                    ByVal center_TokenCode As Boolean,  _
                    ByVal center_IndividualCatalogCode As String,  _
                    ByVal center_ReservationRetro As Boolean,  _
                    ByVal center_InvoiceClientTransfer As Boolean,  _
                    ByVal center_StornoInvoiceOnResMod As Boolean,  _
                    ByVal center_PaymentDeadlineText As String,  _
                    ByVal center_MediaOnReports As Boolean,  _
                    ByVal center_InsuranceInvoiceCopy As Integer,  _
                    ByVal center_FlightTicketInvoicing As Boolean,  _
                    ByVal center_StornoDays As Short,  _
                    ByVal center_PaqReqUseContractPrice As Boolean,  _
                    ByVal center_StornoMustPrint As Boolean,  _
                    ByVal center_TopMargin As Integer,  _
                    ByVal center_BottomMargin As Integer,  _
                    ByVal center_LeftMargin As Integer,  _
                    ByVal center_RightMargin As Integer,  _
                    ByVal center_VoucherDouble As Boolean,  _
                    ByVal center_TransDayDiff As Integer,  _
                    ByVal center_FTinvoiceNumber As Boolean,  _
                    ByVal center_FTinvoicePassanger As Boolean,  _
                    ByVal center_FTinvoiceRealizeService As Boolean,  _
                    ByVal center_FTinvoicePretence As Boolean,  _
                    ByVal center_FTinvoiceAsk As Boolean,  _
                    ByVal center_FTRegFeeToPrice As Boolean,  _
                    ByVal center_FTRegFeeToTAX As Boolean,  _
                    ByVal center_FTRegFeeSeparate As Boolean,  _
                    ByVal center_ftpricerealserv_TechId As Integer,  _
                    ByVal center_fttaxrealserv_TechId As Integer,  _
                    ByVal center_ftregfeerealserv_TechId As Integer,  _
                    ByVal center_fthandlingfeerealserv_TechId As Integer,  _
                    ByVal center_InvoiceInHeader As Boolean,  _
                    ByVal center_ServiceCommentOnContract As Boolean,  _
                    ByVal center_CheckSupplierNumber As Boolean,  _
                    ByVal center_Accompic_Url As String,  _
                    ByVal center_PaypromptTextOnReservation As Boolean,  _
                    ByVal center_inv_PriceIsZero As Boolean,  _
                    ByVal center_GenerateInvoiceWithBrokerage As Boolean,  _
                    ByVal center_tokenstat_UniId_OnInvoice As Integer,  _
                    ByVal center_tokenstat_UniId_OnReceipt As Integer,  _
                    ByVal center_FTInvoiceRoute As Boolean,  _
                    ByVal center_FTInvoiceComment As Boolean,  _
                    ByVal center_ftdiscountrealserv_TechId As Integer,  _
                    ByVal center_FTDiscountToPrice As Boolean,  _
                    ByVal center_FTDiscountSeparate As Boolean,  _
                    ByVal center_UseCorrectionInvoice As Boolean,  _
                    ByVal center_Default_realserv_TechId As Integer,  _
                    ByVal center_DefaultFT_office_TechId As Integer,  _
                    ByVal center_ReservationMustInsured As Boolean,  _
                    ByVal center_fprealserv_TechId As Integer,  _
                    ByVal center_DefaultBSPPretence_UniId As Integer,  _
                    ByVal center_SMTPHost As String,  _
                    ByVal center_SMTPPort As Integer,  _
                    ByVal center_SMTPUser As String,  _
                    ByVal center_SMTPPassword As String,  _
                    ByVal center_AtlasDaily As Boolean,  _
                    ByVal center_AtlasMonthly As Boolean,  _
                    ByVal center_AtlasEmail As String,  _
                    ByVal center_AtlasSubject As String,  _
                    ByVal center_InsuranceSending As Boolean,  _
                    ByVal center_AtlasFrom As String,  _
                    ByVal center_user_TechId_Colombus As Integer,  _
                    ByVal center_office_TechId_Colombus As Integer,  _
                    ByVal center_ColombusFolder As String,  _
                    ByVal center_Colombus As Boolean,  _
                    ByVal center_InsuranceInvoicePassengerName As Boolean,  _
                    ByVal center_FPinvoiceRealizeService As Boolean,  _
                    ByVal center_FPinvoiceNumber As Boolean,  _
                    ByVal center_FPinvoicePassanger As Boolean,  _
                    ByVal center_FPinvoiceAirline As Boolean,  _
                    ByVal center_FPinvoiceRoute As Boolean,  _
                    ByVal center_FPinvoiceAsk As Boolean,  _
                    ByVal center_DefaultBSPWithPositionNumberPretence_UniId As Integer,  _
                    ByVal center_InvoiceMustPrint As Boolean,  _
                    ByVal center_FTInvoiceAirline As Boolean,  _
                    ByVal center_CustomerInteriorBegin As Integer,  _
                    ByVal center_CustomerExteriorBegin As Integer,  _
                    ByVal center_AdvanceInteriorBegin As Integer,  _
                    ByVal center_AdvanceExteriorBegin As Integer,  _
                    ByVal center_PaymentrequestInteriorBegin As Integer,  _
                    ByVal center_PaymentrequestExteriorBegin As Integer,  _
                    ByVal center_OppressInteriorBegin As Integer,  _
                    ByVal center_OppressExteriorBegin As Integer,  _
                    ByVal center_IsResdetDateOnVoucher As Boolean,  _
                    ByVal center_XAirplusTextOnInvoice As String,  _
                    ByVal center_RouteToComment As Boolean,  _
                    ByVal center_EuromondialFrom As String,  _
                    ByVal center_EuromondialEmail As String,  _
                    ByVal center_EuromondialSubject As String,  _
                    ByVal center_VATDetailVisible As Boolean,  _
                    ByVal center_ExitInvoiceIfHaveCashreceipt As Boolean,  _
                    ByVal center_DefaultRegistrationFee As Decimal,  _
                    ByVal center_DefaultHandlingFee As Decimal,  _
                    ByVal center_SetTripDateFromFlightTicket As Boolean,  _
                    ByVal center_DefaultStornoInsInvPaymode_UniId As Integer,  _
                    ByVal center_UniqueVoucherPrintCount As Integer,  _
                    ByVal center_EInvoiceCerificate() As Byte,  _
                    ByVal center_EInvoiceServerTimeout As Integer,  _
                    ByVal center_EInvoiceEMailAccess As String,  _
                    ByVal center_ResClientOnOrder As Boolean,  _
                    ByVal center_ImportUser_TechId As Integer,  _
                    ByVal center_IsPassengerAddressOnOrder As Boolean,  _
                    ByVal center_DeadlineDateDifference As Integer,  _
                    ByVal center_ConnectionTimeout As Integer,  _
                    ByVal center_MaxAmountB2B As Integer,  _
                    ByVal center_MaxAmountB2C As Integer,  _
                    ByVal center_user_TechId_B2B As Integer,  _
                    ByVal center_user_TechId_B2C As Integer,  _
                    ByVal center_EInvoiceTestMode As Boolean,  _
                    ByVal center_ChangeAccentOnSuiteTicket As Boolean,  _
                    ByVal center_EInvoiceCertificateKeyID As String,  _
                    ByVal center_EInvoiceEmailSubject As String,  _
                    ByVal center_EInvoiceTemplateId As Integer,  _
                    ByVal center_CommandTimeoutBackup As Integer,  _
                    ByVal center_ProgramCommentOnContract As Boolean,  _
                    ByVal center_PassengerOnInvoiceComment As Boolean,  _
                    ByVal center_ShowAdvanceInvoicesOnCustomerInvoice As Boolean,  _
                    ByVal center_VoucherDoubleUnique As Boolean,  _
                    ByVal center_Realserv_NameChangable As Boolean,  _
                    ByVal center_defaultcurrency_UniId_ApplyOnSeveralReservation As Boolean,  _
                    ByVal center_IsSupplierPretenceMustSet As Boolean,  _
                    ByVal center_DisplayPaymentTimingOnContract As Boolean,  _
                    ByVal center_DisplayPaymentTimingOnConfirmation As Boolean,  _
                    ByVal center_ShowTranslineCommentOnContract As Boolean,  _
                    ByVal center_ClientCodeIsManual As Boolean,  _
                    ByVal center_EInvoiceEmailSubjectEnglish As String,  _
                    ByVal center_EInvoiceTemplateIdEnglish As Integer,  _
                    ByVal center_EInvoiceLanguageCodeEnglish As String,  _
                    ByVal center_fpservicefeerealserv_TechId As Integer,  _
                    ByVal center_fptaxrealserv_TechId As Integer,  _
                    ByVal center_FPTaxSeparate As Boolean,  _
                    ByVal center_FPServiceFeeSeparate As Boolean,  _
                    ByVal center_ChangeTicketPriceAndTaxModify As Boolean,  _
                    ByVal center_ShowCurrRateFulfillOnInvoice As Boolean,  _
                    ByVal center_PremiumInvoiceDefaultPaymodeUniId As Integer,  _
                    ByVal center_IsEInvoiceSzamlakozpont As Boolean,  _
                    ByVal center_EInvoiceSzamlakozpont_Email As String,  _
                    ByVal center_EInvoiceSzamlakozpont_Hashcode As String,  _
                    ByVal center_PaypromptEmail As String,  _
                    ByVal center_IsReservationAccomodationMustSet As Boolean,  _
                    ByVal center_IsReservationMediaMustSet As Boolean,  _
                    ByVal center_IsClientFromClientTable As Boolean,  _
                    ByVal center_IsClientPretenceNumberGenerate As Boolean,  _
                    ByVal center_CustomerPreteceNumberPrefix As String,  _
                    ByVal center_SupplierPreteceNumberPrefix As String,  _
                    ByVal center_ClientPretenceNumberLength As Integer,  _
                    ByVal center_SupplierNumberYearly As Boolean,  _
                    ByVal center_InvoiceGenerateOwnOffice As Boolean,  _
                    ByVal center_BookeepingInvoiceSupplierFilterDate As Integer,  _
                    ByVal center_FlightTicketInvoiceingType As Boolean,  _
                    ByVal center_IsRevolutionPackageDeliver As Boolean,  _
                    ByVal center_NotPremiumPriceOnSupplier As Boolean,  _
                    ByVal center_IsFapadPassengerFromPassenger As Boolean,  _
                    ByVal center_IsCRSPaymodePositionNumber As Boolean,  _
                    ByVal center_IsPassengerCertNumberOnConfirmation As Boolean,  _
                    ByVal center_IsPassengerMobileOnConfirmation As Boolean,  _
                    ByVal center_DocumentAttachmentsPathBegin As String,  _
                    ByVal center_IsPrinterUserOnTicket As Boolean,  _
                    ByVal center_IsInvoicesOnContract As Boolean,  _
                    ByVal center_IsRoomCountOnContract As Boolean,  _
                    ByVal center_CalendarSendingCalendarUri As String,  _
                    ByVal center_CalendarSendingUsername As String,  _
                    ByVal center_CalendarSendingPassword As String,  _
                    ByVal center_SMSSendingRecipient As String,  _
                    ByVal center_FiscalYearRound As Date,  _
                    ByVal center_IsCashregPrefixOnBizonylat As Boolean,  _
                    ByVal center_DisplayPaymentTimingOnUniqueConfirmation As Boolean,  _
                    ByVal center_SMSSendingPort As String,  _
                    ByVal center_IsAccomNameOnContract As Boolean,  _
                    ByVal center_AdvancementPercent As Integer,  _
                    ByVal center_AdvancementDateDifference As Integer,  _
                    ByVal center_SMTPSSL As Boolean,  _
                    ByVal center_CalendarSendingCertificate() As Byte,  _
                    ByVal center_ProgramCommentOnVoucher2 As Boolean,  _
                    ByVal center_IsHufPriceOnPaymentRequestExterior As Boolean,  _
                    ByVal center_IsResNumberOnInvoice As Boolean,  _
                    ByVal center_RevolutionClientCodePrefix As String,  _
                    ByVal center_LibraServerNameTest As String,  _
                    ByVal center_LibraServerNameLive As String,  _
                    ByVal center_LibraUsername As String,  _
                    ByVal center_LibraPassword As String,  _
                    ByVal center_LibraStartSessionDB As String,  _
                    ByVal center_LibraPldDBTest As String,  _
                    ByVal center_LibraPldDBLive As String,  _
                    ByVal center_LibraTest As Boolean,  _
                    ByVal center_HideDiscountTextOnInvoice As Boolean,  _
                    ByVal center_ObtevioID As String,  _
                    ByVal center_ObtevioFrom As String,  _
                    ByVal center_ObtevioTo As String,  _
                    ByVal center_ObtevioSubject As String,  _
                    ByVal center_IsServPriceNameOnEnglishContractDetail As Boolean,  _
                    ByVal center_ObtevioWSUsername As String,  _
                    ByVal center_ObtevioWSPassword As String,  _
                    ByVal center_ObtevioWSIsTest As Boolean,  _
                    ByVal center_IsCouponCodeIfMediaSet As Boolean,  _
                    ByVal center_tokenstat_UniId_OnGenerateAtReservationStorno As Integer,  _
                    ByVal center_IsSetOrganizationStatusManually As Boolean,  _
                    ByVal center_RevolutionBankCashreceiptFilterDateIsBankReceiptDate As Boolean,  _
                    ByVal center_StornoInsuranceSendingBeginDate As Date,  _
                    ByVal center_ObtevioWSClientCode As String,  _
                    ByVal center_WebReservationReceiveURL As String,  _
                    ByVal center_WebReservationAnswerURL As String,  _
                    ByVal center_WebCashreceiptSendURL As String,  _
                    ByVal center_InsuranceInvoiceDefaultMedia_UniId As Integer,  _
                    ByVal center_FlightTicketAmadeusImportAlwaysHUF As Boolean,  _
                    ByVal center_FlightTicketGalileoRefundMinus As Boolean,  _
                    ByVal center_FlightTicketExchangeTAXChangeReadIn As Boolean,  _
                    ByVal center_ObtevioInsuranceSending As Boolean,  _
                    ByVal center_WebCashReceiptReceiveURL As String,  _
                    ByVal center_WebCashReceiptAnswerURL As String) As istCenterRow
            Dim rowistCenterRow As istCenterRow = CType(Me.NewRow,istCenterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, center_TechId, center_SysActive, center_NUtra_UniId, center_trag_UniId, center_Name, center_ShortName, center_PostCode, center_City, center_Address, center_Country, center_BillPostCode, center_BillCity, center_BillAddress, center_Telephone, center_Fax, center_Email, center_Web, center_TaxNumber, center_EUTaxNumber, center_Licence, center_Date, center_InvoiceCopy, center_InvoiceDeadLine, center_GeneralProfit, center_ModifyFee, center_CancelFee, center_StornoFee, center_StornoNone, center_StornoInc, center_StornoAdd, center_StornoDateFrom, center_CurrencyEnabled, center_ReceiptRequired, center_DetailedInvoice, center_ShowPaymentInvoice, center_ShowMite, center_defaultcurrency_UniId, center_bookkeeper_UniId, center_CRSFilePath, center_NUraIP, center_NALogin, center_NAPassword, center_FinancialClose, center_CompanyLogo, center_Lock, center_VersionMajor, center_VersionMinor, center_VersionBuild, center_PdfFilesPath, center_BookKeepingMarkDelivered, center_UsePartnerBookingCode, center_InvoiceAdvance, center_InvoicePaymentrequest, center_InvoiceOppress, center_InvoiceNumberYearly, center_CashReceiptNumberYearly, center_FinancialCloseDate, center_InvoiceMargin, center_ClientCodeIsNumber, center_InvoiceCheckFulFilment, center_GenerateInvoice, center_GenerateDays, center_Ticket, center_Voucher, center_InvoiceWithoutInsurance, center_DetailedAdvanceInvoice, center_InvoiceRequired, center_UniqueOrder, center_UniqueOrderForm, center_UniqueVoucher, center_UniqueConfirmation, center_UniqueRequest, center_DefaultSupplierCurrency_UniId, center_ReservationDeadline, center_ReservationConditional, center_ReservationMaxLength, center_CashReceiptandInvoice, center_InvoiceandCashReceipt, center_ManualCashRegister, center_CheckonInvoice, center_PackageWithGeneralProfit, center_NonPackageWithGeneralProfit, center_PackageDiscount, center_PaySupplierAfterConfirmed, center_CurrencyRateImport, center_ReservationStornoInvoiceAdvance, center_ReservationStornoInvoice, center_GenerateAdvanceInvoice, center_ModulesCode, center_EventLogMonth, center_tokeninvtype_UniId, center_StornoAddReq, center_DutyNumber, center_Collateral, center_ProxyHost, center_ProxyPort, center_ProxyLogin, center_ProxyPassword, center_FlightTicketImport, center_UpdateDir, center_TokenCode, center_IndividualCatalogCode, center_ReservationRetro, center_InvoiceClientTransfer, center_StornoInvoiceOnResMod, center_PaymentDeadlineText, center_MediaOnReports, center_InsuranceInvoiceCopy, center_FlightTicketInvoicing, center_StornoDays, center_PaqReqUseContractPrice, center_StornoMustPrint, center_TopMargin, center_BottomMargin, center_LeftMargin, center_RightMargin, center_VoucherDouble, center_TransDayDiff, center_FTinvoiceNumber, center_FTinvoicePassanger, center_FTinvoiceRealizeService, center_FTinvoicePretence, center_FTinvoiceAsk, center_FTRegFeeToPrice, center_FTRegFeeToTAX, center_FTRegFeeSeparate, center_ftpricerealserv_TechId, center_fttaxrealserv_TechId, center_ftregfeerealserv_TechId, center_fthandlingfeerealserv_TechId, center_InvoiceInHeader, center_ServiceCommentOnContract, center_CheckSupplierNumber, center_Accompic_Url, center_PaypromptTextOnReservation, center_inv_PriceIsZero, center_GenerateInvoiceWithBrokerage, center_tokenstat_UniId_OnInvoice, center_tokenstat_UniId_OnReceipt, center_FTInvoiceRoute, center_FTInvoiceComment, center_ftdiscountrealserv_TechId, center_FTDiscountToPrice, center_FTDiscountSeparate, center_UseCorrectionInvoice, center_Default_realserv_TechId, center_DefaultFT_office_TechId, center_ReservationMustInsured, center_fprealserv_TechId, center_DefaultBSPPretence_UniId, center_SMTPHost, center_SMTPPort, center_SMTPUser, center_SMTPPassword, center_AtlasDaily, center_AtlasMonthly, center_AtlasEmail, center_AtlasSubject, center_InsuranceSending, center_AtlasFrom, center_user_TechId_Colombus, center_office_TechId_Colombus, center_ColombusFolder, center_Colombus, center_InsuranceInvoicePassengerName, center_FPinvoiceRealizeService, center_FPinvoiceNumber, center_FPinvoicePassanger, center_FPinvoiceAirline, center_FPinvoiceRoute, center_FPinvoiceAsk, center_DefaultBSPWithPositionNumberPretence_UniId, center_InvoiceMustPrint, center_FTInvoiceAirline, center_CustomerInteriorBegin, center_CustomerExteriorBegin, center_AdvanceInteriorBegin, center_AdvanceExteriorBegin, center_PaymentrequestInteriorBegin, center_PaymentrequestExteriorBegin, center_OppressInteriorBegin, center_OppressExteriorBegin, center_IsResdetDateOnVoucher, center_XAirplusTextOnInvoice, center_RouteToComment, center_EuromondialFrom, center_EuromondialEmail, center_EuromondialSubject, center_VATDetailVisible, center_ExitInvoiceIfHaveCashreceipt, center_DefaultRegistrationFee, center_DefaultHandlingFee, center_SetTripDateFromFlightTicket, center_DefaultStornoInsInvPaymode_UniId, center_UniqueVoucherPrintCount, center_EInvoiceCerificate, center_EInvoiceServerTimeout, center_EInvoiceEMailAccess, center_ResClientOnOrder, center_ImportUser_TechId, center_IsPassengerAddressOnOrder, center_DeadlineDateDifference, center_ConnectionTimeout, center_MaxAmountB2B, center_MaxAmountB2C, center_user_TechId_B2B, center_user_TechId_B2C, center_EInvoiceTestMode, center_ChangeAccentOnSuiteTicket, center_EInvoiceCertificateKeyID, center_EInvoiceEmailSubject, center_EInvoiceTemplateId, center_CommandTimeoutBackup, center_ProgramCommentOnContract, center_PassengerOnInvoiceComment, center_ShowAdvanceInvoicesOnCustomerInvoice, center_VoucherDoubleUnique, center_Realserv_NameChangable, center_defaultcurrency_UniId_ApplyOnSeveralReservation, center_IsSupplierPretenceMustSet, center_DisplayPaymentTimingOnContract, center_DisplayPaymentTimingOnConfirmation, center_ShowTranslineCommentOnContract, center_ClientCodeIsManual, center_EInvoiceEmailSubjectEnglish, center_EInvoiceTemplateIdEnglish, center_EInvoiceLanguageCodeEnglish, center_fpservicefeerealserv_TechId, center_fptaxrealserv_TechId, center_FPTaxSeparate, center_FPServiceFeeSeparate, center_ChangeTicketPriceAndTaxModify, center_ShowCurrRateFulfillOnInvoice, center_PremiumInvoiceDefaultPaymodeUniId, center_IsEInvoiceSzamlakozpont, center_EInvoiceSzamlakozpont_Email, center_EInvoiceSzamlakozpont_Hashcode, center_PaypromptEmail, center_IsReservationAccomodationMustSet, center_IsReservationMediaMustSet, center_IsClientFromClientTable, center_IsClientPretenceNumberGenerate, center_CustomerPreteceNumberPrefix, center_SupplierPreteceNumberPrefix, center_ClientPretenceNumberLength, center_SupplierNumberYearly, center_InvoiceGenerateOwnOffice, center_BookeepingInvoiceSupplierFilterDate, center_FlightTicketInvoiceingType, center_IsRevolutionPackageDeliver, center_NotPremiumPriceOnSupplier, center_IsFapadPassengerFromPassenger, center_IsCRSPaymodePositionNumber, center_IsPassengerCertNumberOnConfirmation, center_IsPassengerMobileOnConfirmation, center_DocumentAttachmentsPathBegin, center_IsPrinterUserOnTicket, center_IsInvoicesOnContract, center_IsRoomCountOnContract, center_CalendarSendingCalendarUri, center_CalendarSendingUsername, center_CalendarSendingPassword, center_SMSSendingRecipient, center_FiscalYearRound, center_IsCashregPrefixOnBizonylat, center_DisplayPaymentTimingOnUniqueConfirmation, center_SMSSendingPort, center_IsAccomNameOnContract, center_AdvancementPercent, center_AdvancementDateDifference, center_SMTPSSL, center_CalendarSendingCertificate, center_ProgramCommentOnVoucher2, center_IsHufPriceOnPaymentRequestExterior, center_IsResNumberOnInvoice, center_RevolutionClientCodePrefix, center_LibraServerNameTest, center_LibraServerNameLive, center_LibraUsername, center_LibraPassword, center_LibraStartSessionDB, center_LibraPldDBTest, center_LibraPldDBLive, center_LibraTest, center_HideDiscountTextOnInvoice, center_ObtevioID, center_ObtevioFrom, center_ObtevioTo, center_ObtevioSubject, center_IsServPriceNameOnEnglishContractDetail, center_ObtevioWSUsername, center_ObtevioWSPassword, center_ObtevioWSIsTest, center_IsCouponCodeIfMediaSet, center_tokenstat_UniId_OnGenerateAtReservationStorno, center_IsSetOrganizationStatusManually, center_RevolutionBankCashreceiptFilterDateIsBankReceiptDate, center_StornoInsuranceSendingBeginDate, center_ObtevioWSClientCode, center_WebReservationReceiveURL, center_WebReservationAnswerURL, center_WebCashreceiptSendURL, center_InsuranceInvoiceDefaultMedia_UniId, center_FlightTicketAmadeusImportAlwaysHUF, center_FlightTicketGalileoRefundMinus, center_FlightTicketExchangeTAXChangeReadIn, center_ObtevioInsuranceSending, center_WebCashReceiptReceiveURL, center_WebCashReceiptAnswerURL}
            rowistCenterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistCenterRow)
            Return rowistCenterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycenter_UniId(ByVal center_UniId As Integer) As istCenterRow
            Return CType(Me.Rows.Find(New Object() {center_UniId}),istCenterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istCenterDataTable = CType(MyBase.Clone,istCenterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istCenterDataTable()
        End Function
        
    End Class
    
End Class

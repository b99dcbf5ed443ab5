Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class istCenterDataTable
        Inherits Global.System.Data.TypedTableBase(Of istCenterRow)
        
        Private columncenter_UniId As Global.System.Data.DataColumn
        
        Private columncenter_TechId As Global.System.Data.DataColumn
        
        Private columncenter_SysActive As Global.System.Data.DataColumn
        
        Private columncenter_NUtra_UniId As Global.System.Data.DataColumn
        
        Private columncenter_trag_UniId As Global.System.Data.DataColumn
        
        Private columncenter_Name As Global.System.Data.DataColumn
        
        Private columncenter_ShortName As Global.System.Data.DataColumn
        
        Private columncenter_PostCode As Global.System.Data.DataColumn
        
        Private columncenter_City As Global.System.Data.DataColumn
        
        Private columncenter_Address As Global.System.Data.DataColumn
        
        Private columncenter_Country As Global.System.Data.DataColumn
        
        Private columncenter_BillPostCode As Global.System.Data.DataColumn
        
        Private columncenter_BillCity As Global.System.Data.DataColumn
        
        Private columncenter_BillAddress As Global.System.Data.DataColumn
        
        Private columncenter_Telephone As Global.System.Data.DataColumn
        
        Private columncenter_Fax As Global.System.Data.DataColumn
        
        Private columncenter_Email As Global.System.Data.DataColumn
        
        Private columncenter_Web As Global.System.Data.DataColumn
        
        Private columncenter_TaxNumber As Global.System.Data.DataColumn
        
        Private columncenter_EUTaxNumber As Global.System.Data.DataColumn
        
        Private columncenter_Licence As Global.System.Data.DataColumn
        
        Private columncenter_Date As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceCopy As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceDeadLine As Global.System.Data.DataColumn
        
        Private columncenter_GeneralProfit As Global.System.Data.DataColumn
        
        Private columncenter_ModifyFee As Global.System.Data.DataColumn
        
        Private columncenter_CancelFee As Global.System.Data.DataColumn
        
        Private columncenter_StornoFee As Global.System.Data.DataColumn
        
        Private columncenter_StornoNone As Global.System.Data.DataColumn
        
        Private columncenter_StornoInc As Global.System.Data.DataColumn
        
        Private columncenter_StornoAdd As Global.System.Data.DataColumn
        
        Private columncenter_StornoDateFrom As Global.System.Data.DataColumn
        
        Private columncenter_CurrencyEnabled As Global.System.Data.DataColumn
        
        Private columncenter_ReceiptRequired As Global.System.Data.DataColumn
        
        Private columncenter_DetailedInvoice As Global.System.Data.DataColumn
        
        Private columncenter_ShowPaymentInvoice As Global.System.Data.DataColumn
        
        Private columncenter_ShowMite As Global.System.Data.DataColumn
        
        Private columncenter_defaultcurrency_UniId As Global.System.Data.DataColumn
        
        Private columncenter_bookkeeper_UniId As Global.System.Data.DataColumn
        
        Private columncenter_CRSFilePath As Global.System.Data.DataColumn
        
        Private columncenter_NUraIP As Global.System.Data.DataColumn
        
        Private columncenter_NALogin As Global.System.Data.DataColumn
        
        Private columncenter_NAPassword As Global.System.Data.DataColumn
        
        Private columncenter_FinancialClose As Global.System.Data.DataColumn
        
        Private columncenter_CompanyLogo As Global.System.Data.DataColumn
        
        Private columncenter_Lock As Global.System.Data.DataColumn
        
        Private columncenter_VersionMajor As Global.System.Data.DataColumn
        
        Private columncenter_VersionMinor As Global.System.Data.DataColumn
        
        Private columncenter_VersionBuild As Global.System.Data.DataColumn
        
        Private columncenter_PdfFilesPath As Global.System.Data.DataColumn
        
        Private columncenter_BookKeepingMarkDelivered As Global.System.Data.DataColumn
        
        Private columncenter_UsePartnerBookingCode As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceAdvance As Global.System.Data.DataColumn
        
        Private columncenter_InvoicePaymentrequest As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceOppress As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceNumberYearly As Global.System.Data.DataColumn
        
        Private columncenter_CashReceiptNumberYearly As Global.System.Data.DataColumn
        
        Private columncenter_FinancialCloseDate As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceMargin As Global.System.Data.DataColumn
        
        Private columncenter_ClientCodeIsNumber As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceCheckFulFilment As Global.System.Data.DataColumn
        
        Private columncenter_GenerateInvoice As Global.System.Data.DataColumn
        
        Private columncenter_GenerateDays As Global.System.Data.DataColumn
        
        Private columncenter_Ticket As Global.System.Data.DataColumn
        
        Private columncenter_Voucher As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceWithoutInsurance As Global.System.Data.DataColumn
        
        Private columncenter_DetailedAdvanceInvoice As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceRequired As Global.System.Data.DataColumn
        
        Private columncenter_UniqueOrder As Global.System.Data.DataColumn
        
        Private columncenter_UniqueOrderForm As Global.System.Data.DataColumn
        
        Private columncenter_UniqueVoucher As Global.System.Data.DataColumn
        
        Private columncenter_UniqueConfirmation As Global.System.Data.DataColumn
        
        Private columncenter_UniqueRequest As Global.System.Data.DataColumn
        
        Private columncenter_DefaultSupplierCurrency_UniId As Global.System.Data.DataColumn
        
        Private columncenter_ReservationDeadline As Global.System.Data.DataColumn
        
        Private columncenter_ReservationConditional As Global.System.Data.DataColumn
        
        Private columncenter_ReservationMaxLength As Global.System.Data.DataColumn
        
        Private columncenter_CashReceiptandInvoice As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceandCashReceipt As Global.System.Data.DataColumn
        
        Private columncenter_ManualCashRegister As Global.System.Data.DataColumn
        
        Private columncenter_CheckonInvoice As Global.System.Data.DataColumn
        
        Private columncenter_PackageWithGeneralProfit As Global.System.Data.DataColumn
        
        Private columncenter_NonPackageWithGeneralProfit As Global.System.Data.DataColumn
        
        Private columncenter_PackageDiscount As Global.System.Data.DataColumn
        
        Private columncenter_PaySupplierAfterConfirmed As Global.System.Data.DataColumn
        
        Private columncenter_CurrencyRateImport As Global.System.Data.DataColumn
        
        Private columncenter_ReservationStornoInvoiceAdvance As Global.System.Data.DataColumn
        
        Private columncenter_ReservationStornoInvoice As Global.System.Data.DataColumn
        
        Private columncenter_GenerateAdvanceInvoice As Global.System.Data.DataColumn
        
        Private columncenter_ModulesCode As Global.System.Data.DataColumn
        
        Private columncenter_EventLogMonth As Global.System.Data.DataColumn
        
        Private columncenter_tokeninvtype_UniId As Global.System.Data.DataColumn
        
        Private columncenter_StornoAddReq As Global.System.Data.DataColumn
        
        Private columncenter_DutyNumber As Global.System.Data.DataColumn
        
        Private columncenter_Collateral As Global.System.Data.DataColumn
        
        Private columncenter_ProxyHost As Global.System.Data.DataColumn
        
        Private columncenter_ProxyPort As Global.System.Data.DataColumn
        
        Private columncenter_ProxyLogin As Global.System.Data.DataColumn
        
        Private columncenter_ProxyPassword As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketImport As Global.System.Data.DataColumn
        
        Private columncenter_UpdateDir As Global.System.Data.DataColumn
        
        Private columncenter_TokenCode As Global.System.Data.DataColumn
        
        Private columncenter_IndividualCatalogCode As Global.System.Data.DataColumn
        
        Private columncenter_ReservationRetro As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceClientTransfer As Global.System.Data.DataColumn
        
        Private columncenter_StornoInvoiceOnResMod As Global.System.Data.DataColumn
        
        Private columncenter_PaymentDeadlineText As Global.System.Data.DataColumn
        
        Private columncenter_MediaOnReports As Global.System.Data.DataColumn
        
        Private columncenter_InsuranceInvoiceCopy As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketInvoicing As Global.System.Data.DataColumn
        
        Private columncenter_StornoDays As Global.System.Data.DataColumn
        
        Private columncenter_PaqReqUseContractPrice As Global.System.Data.DataColumn
        
        Private columncenter_StornoMustPrint As Global.System.Data.DataColumn
        
        Private columncenter_TopMargin As Global.System.Data.DataColumn
        
        Private columncenter_BottomMargin As Global.System.Data.DataColumn
        
        Private columncenter_LeftMargin As Global.System.Data.DataColumn
        
        Private columncenter_RightMargin As Global.System.Data.DataColumn
        
        Private columncenter_VoucherDouble As Global.System.Data.DataColumn
        
        Private columncenter_TransDayDiff As Global.System.Data.DataColumn
        
        Private columncenter_FTinvoiceNumber As Global.System.Data.DataColumn
        
        Private columncenter_FTinvoicePassanger As Global.System.Data.DataColumn
        
        Private columncenter_FTinvoiceRealizeService As Global.System.Data.DataColumn
        
        Private columncenter_FTinvoicePretence As Global.System.Data.DataColumn
        
        Private columncenter_FTinvoiceAsk As Global.System.Data.DataColumn
        
        Private columncenter_FTRegFeeToPrice As Global.System.Data.DataColumn
        
        Private columncenter_FTRegFeeToTAX As Global.System.Data.DataColumn
        
        Private columncenter_FTRegFeeSeparate As Global.System.Data.DataColumn
        
        Private columncenter_ftpricerealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_fttaxrealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_ftregfeerealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_fthandlingfeerealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceInHeader As Global.System.Data.DataColumn
        
        Private columncenter_ServiceCommentOnContract As Global.System.Data.DataColumn
        
        Private columncenter_CheckSupplierNumber As Global.System.Data.DataColumn
        
        Private columncenter_Accompic_Url As Global.System.Data.DataColumn
        
        Private columncenter_PaypromptTextOnReservation As Global.System.Data.DataColumn
        
        Private columncenter_inv_PriceIsZero As Global.System.Data.DataColumn
        
        Private columncenter_GenerateInvoiceWithBrokerage As Global.System.Data.DataColumn
        
        Private columncenter_tokenstat_UniId_OnInvoice As Global.System.Data.DataColumn
        
        Private columncenter_tokenstat_UniId_OnReceipt As Global.System.Data.DataColumn
        
        Private columncenter_FTInvoiceRoute As Global.System.Data.DataColumn
        
        Private columncenter_FTInvoiceComment As Global.System.Data.DataColumn
        
        Private columncenter_ftdiscountrealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_FTDiscountToPrice As Global.System.Data.DataColumn
        
        Private columncenter_FTDiscountSeparate As Global.System.Data.DataColumn
        
        Private columncenter_UseCorrectionInvoice As Global.System.Data.DataColumn
        
        Private columncenter_Default_realserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_DefaultFT_office_TechId As Global.System.Data.DataColumn
        
        Private columncenter_ReservationMustInsured As Global.System.Data.DataColumn
        
        Private columncenter_fprealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_DefaultBSPPretence_UniId As Global.System.Data.DataColumn
        
        Private columncenter_SMTPHost As Global.System.Data.DataColumn
        
        Private columncenter_SMTPPort As Global.System.Data.DataColumn
        
        Private columncenter_SMTPUser As Global.System.Data.DataColumn
        
        Private columncenter_SMTPPassword As Global.System.Data.DataColumn
        
        Private columncenter_AtlasDaily As Global.System.Data.DataColumn
        
        Private columncenter_AtlasMonthly As Global.System.Data.DataColumn
        
        Private columncenter_AtlasEmail As Global.System.Data.DataColumn
        
        Private columncenter_AtlasSubject As Global.System.Data.DataColumn
        
        Private columncenter_InsuranceSending As Global.System.Data.DataColumn
        
        Private columncenter_AtlasFrom As Global.System.Data.DataColumn
        
        Private columncenter_user_TechId_Colombus As Global.System.Data.DataColumn
        
        Private columncenter_office_TechId_Colombus As Global.System.Data.DataColumn
        
        Private columncenter_ColombusFolder As Global.System.Data.DataColumn
        
        Private columncenter_Colombus As Global.System.Data.DataColumn
        
        Private columncenter_InsuranceInvoicePassengerName As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoiceRealizeService As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoiceNumber As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoicePassanger As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoiceAirline As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoiceRoute As Global.System.Data.DataColumn
        
        Private columncenter_FPinvoiceAsk As Global.System.Data.DataColumn
        
        Private columncenter_DefaultBSPWithPositionNumberPretence_UniId As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceMustPrint As Global.System.Data.DataColumn
        
        Private columncenter_FTInvoiceAirline As Global.System.Data.DataColumn
        
        Private columncenter_CustomerInteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_CustomerExteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_AdvanceInteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_AdvanceExteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_PaymentrequestInteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_PaymentrequestExteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_OppressInteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_OppressExteriorBegin As Global.System.Data.DataColumn
        
        Private columncenter_IsResdetDateOnVoucher As Global.System.Data.DataColumn
        
        Private columncenter_XAirplusTextOnInvoice As Global.System.Data.DataColumn
        
        Private columncenter_RouteToComment As Global.System.Data.DataColumn
        
        Private columncenter_EuromondialFrom As Global.System.Data.DataColumn
        
        Private columncenter_EuromondialEmail As Global.System.Data.DataColumn
        
        Private columncenter_EuromondialSubject As Global.System.Data.DataColumn
        
        Private columncenter_VATDetailVisible As Global.System.Data.DataColumn
        
        Private columncenter_ExitInvoiceIfHaveCashreceipt As Global.System.Data.DataColumn
        
        Private columncenter_DefaultRegistrationFee As Global.System.Data.DataColumn
        
        Private columncenter_DefaultHandlingFee As Global.System.Data.DataColumn
        
        Private columncenter_SetTripDateFromFlightTicket As Global.System.Data.DataColumn
        
        Private columncenter_DefaultStornoInsInvPaymode_UniId As Global.System.Data.DataColumn
        
        Private columncenter_UniqueVoucherPrintCount As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceCerificate As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceServerTimeout As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceEMailAccess As Global.System.Data.DataColumn
        
        Private columncenter_ResClientOnOrder As Global.System.Data.DataColumn
        
        Private columncenter_ImportUser_TechId As Global.System.Data.DataColumn
        
        Private columncenter_IsPassengerAddressOnOrder As Global.System.Data.DataColumn
        
        Private columncenter_DeadlineDateDifference As Global.System.Data.DataColumn
        
        Private columncenter_ConnectionTimeout As Global.System.Data.DataColumn
        
        Private columncenter_MaxAmountB2B As Global.System.Data.DataColumn
        
        Private columncenter_MaxAmountB2C As Global.System.Data.DataColumn
        
        Private columncenter_user_TechId_B2B As Global.System.Data.DataColumn
        
        Private columncenter_user_TechId_B2C As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceTestMode As Global.System.Data.DataColumn
        
        Private columncenter_ChangeAccentOnSuiteTicket As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceCertificateKeyID As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceEmailSubject As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceTemplateId As Global.System.Data.DataColumn
        
        Private columncenter_CommandTimeoutBackup As Global.System.Data.DataColumn
        
        Private columncenter_ProgramCommentOnContract As Global.System.Data.DataColumn
        
        Private columncenter_PassengerOnInvoiceComment As Global.System.Data.DataColumn
        
        Private columncenter_ShowAdvanceInvoicesOnCustomerInvoice As Global.System.Data.DataColumn
        
        Private columncenter_VoucherDoubleUnique As Global.System.Data.DataColumn
        
        Private columncenter_Realserv_NameChangable As Global.System.Data.DataColumn
        
        Private columncenter_defaultcurrency_UniId_ApplyOnSeveralReservation As Global.System.Data.DataColumn
        
        Private columncenter_IsSupplierPretenceMustSet As Global.System.Data.DataColumn
        
        Private columncenter_DisplayPaymentTimingOnContract As Global.System.Data.DataColumn
        
        Private columncenter_DisplayPaymentTimingOnConfirmation As Global.System.Data.DataColumn
        
        Private columncenter_ShowTranslineCommentOnContract As Global.System.Data.DataColumn
        
        Private columncenter_ClientCodeIsManual As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceEmailSubjectEnglish As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceTemplateIdEnglish As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceLanguageCodeEnglish As Global.System.Data.DataColumn
        
        Private columncenter_fpservicefeerealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_fptaxrealserv_TechId As Global.System.Data.DataColumn
        
        Private columncenter_FPTaxSeparate As Global.System.Data.DataColumn
        
        Private columncenter_FPServiceFeeSeparate As Global.System.Data.DataColumn
        
        Private columncenter_ChangeTicketPriceAndTaxModify As Global.System.Data.DataColumn
        
        Private columncenter_ShowCurrRateFulfillOnInvoice As Global.System.Data.DataColumn
        
        Private columncenter_PremiumInvoiceDefaultPaymodeUniId As Global.System.Data.DataColumn
        
        Private columncenter_IsEInvoiceSzamlakozpont As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceSzamlakozpont_Email As Global.System.Data.DataColumn
        
        Private columncenter_EInvoiceSzamlakozpont_Hashcode As Global.System.Data.DataColumn
        
        Private columncenter_PaypromptEmail As Global.System.Data.DataColumn
        
        Private columncenter_IsReservationAccomodationMustSet As Global.System.Data.DataColumn
        
        Private columncenter_IsReservationMediaMustSet As Global.System.Data.DataColumn
        
        Private columncenter_IsClientFromClientTable As Global.System.Data.DataColumn
        
        Private columncenter_IsClientPretenceNumberGenerate As Global.System.Data.DataColumn
        
        Private columncenter_CustomerPreteceNumberPrefix As Global.System.Data.DataColumn
        
        Private columncenter_SupplierPreteceNumberPrefix As Global.System.Data.DataColumn
        
        Private columncenter_ClientPretenceNumberLength As Global.System.Data.DataColumn
        
        Private columncenter_SupplierNumberYearly As Global.System.Data.DataColumn
        
        Private columncenter_InvoiceGenerateOwnOffice As Global.System.Data.DataColumn
        
        Private columncenter_BookeepingInvoiceSupplierFilterDate As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketInvoiceingType As Global.System.Data.DataColumn
        
        Private columncenter_IsRevolutionPackageDeliver As Global.System.Data.DataColumn
        
        Private columncenter_NotPremiumPriceOnSupplier As Global.System.Data.DataColumn
        
        Private columncenter_IsFapadPassengerFromPassenger As Global.System.Data.DataColumn
        
        Private columncenter_IsCRSPaymodePositionNumber As Global.System.Data.DataColumn
        
        Private columncenter_IsPassengerCertNumberOnConfirmation As Global.System.Data.DataColumn
        
        Private columncenter_IsPassengerMobileOnConfirmation As Global.System.Data.DataColumn
        
        Private columncenter_DocumentAttachmentsPathBegin As Global.System.Data.DataColumn
        
        Private columncenter_IsPrinterUserOnTicket As Global.System.Data.DataColumn
        
        Private columncenter_IsInvoicesOnContract As Global.System.Data.DataColumn
        
        Private columncenter_IsRoomCountOnContract As Global.System.Data.DataColumn
        
        Private columncenter_CalendarSendingCalendarUri As Global.System.Data.DataColumn
        
        Private columncenter_CalendarSendingUsername As Global.System.Data.DataColumn
        
        Private columncenter_CalendarSendingPassword As Global.System.Data.DataColumn
        
        Private columncenter_SMSSendingRecipient As Global.System.Data.DataColumn
        
        Private columncenter_FiscalYearRound As Global.System.Data.DataColumn
        
        Private columncenter_IsCashregPrefixOnBizonylat As Global.System.Data.DataColumn
        
        Private columncenter_DisplayPaymentTimingOnUniqueConfirmation As Global.System.Data.DataColumn
        
        Private columncenter_SMSSendingPort As Global.System.Data.DataColumn
        
        Private columncenter_IsAccomNameOnContract As Global.System.Data.DataColumn
        
        Private columncenter_AdvancementPercent As Global.System.Data.DataColumn
        
        Private columncenter_AdvancementDateDifference As Global.System.Data.DataColumn
        
        Private columncenter_SMTPSSL As Global.System.Data.DataColumn
        
        Private columncenter_CalendarSendingCertificate As Global.System.Data.DataColumn
        
        Private columncenter_ProgramCommentOnVoucher2 As Global.System.Data.DataColumn
        
        Private columncenter_IsHufPriceOnPaymentRequestExterior As Global.System.Data.DataColumn
        
        Private columncenter_IsResNumberOnInvoice As Global.System.Data.DataColumn
        
        Private columncenter_RevolutionClientCodePrefix As Global.System.Data.DataColumn
        
        Private columncenter_LibraServerNameTest As Global.System.Data.DataColumn
        
        Private columncenter_LibraServerNameLive As Global.System.Data.DataColumn
        
        Private columncenter_LibraUsername As Global.System.Data.DataColumn
        
        Private columncenter_LibraPassword As Global.System.Data.DataColumn
        
        Private columncenter_LibraStartSessionDB As Global.System.Data.DataColumn
        
        Private columncenter_LibraPldDBTest As Global.System.Data.DataColumn
        
        Private columncenter_LibraPldDBLive As Global.System.Data.DataColumn
        
        Private columncenter_LibraTest As Global.System.Data.DataColumn
        
        Private columncenter_HideDiscountTextOnInvoice As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioID As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioFrom As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioTo As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioSubject As Global.System.Data.DataColumn
        
        Private columncenter_IsServPriceNameOnEnglishContractDetail As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioWSUsername As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioWSPassword As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioWSIsTest As Global.System.Data.DataColumn
        
        Private columncenter_IsCouponCodeIfMediaSet As Global.System.Data.DataColumn
        
        Private columncenter_tokenstat_UniId_OnGenerateAtReservationStorno As Global.System.Data.DataColumn
        
        Private columncenter_IsSetOrganizationStatusManually As Global.System.Data.DataColumn
        
        Private columncenter_RevolutionBankCashreceiptFilterDateIsBankReceiptDate As Global.System.Data.DataColumn
        
        Private columncenter_StornoInsuranceSendingBeginDate As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioWSClientCode As Global.System.Data.DataColumn
        
        Private columncenter_WebReservationReceiveURL As Global.System.Data.DataColumn
        
        Private columncenter_WebReservationAnswerURL As Global.System.Data.DataColumn
        
        Private columncenter_WebCashreceiptSendURL As Global.System.Data.DataColumn
        
        Private columncenter_InsuranceInvoiceDefaultMedia_UniId As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketAmadeusImportAlwaysHUF As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketGalileoRefundMinus As Global.System.Data.DataColumn
        
        Private columncenter_FlightTicketExchangeTAXChangeReadIn As Global.System.Data.DataColumn
        
        Private columncenter_ObtevioInsuranceSending As Global.System.Data.DataColumn
        
        Private columncenter_WebCashReceiptReceiveURL As Global.System.Data.DataColumn
        
        Private columncenter_WebCashReceiptAnswerURL As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istCenterRowChanging As istCenterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istCenterRowChanged As istCenterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istCenterRowDeleting As istCenterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istCenterRowDeleted As istCenterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istCenter"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_TechIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_TechId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_SysActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_SysActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_NUtra_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_NUtra_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_trag_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_trag_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_ShortNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_ShortName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_PostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_PostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_City
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Country
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_BillPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_BillPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_BillCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_BillCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_BillAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_BillAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_TelephoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Telephone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Fax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_WebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_Web
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property center_TaxNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncenter_TaxNumber
            End Get
        End Property
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istCenterDataTable
        Inherits Global.System.Data.TypedTableBase(Of istCenterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncenter_UniId = New Global.System.Data.DataColumn("center_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniId)
            Me.columncenter_TechId = New Global.System.Data.DataColumn("center_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_TechId)
            Me.columncenter_SysActive = New Global.System.Data.DataColumn("center_SysActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SysActive)
            Me.columncenter_NUtra_UniId = New Global.System.Data.DataColumn("center_NUtra_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NUtra_UniId)
            Me.columncenter_trag_UniId = New Global.System.Data.DataColumn("center_trag_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_trag_UniId)
            Me.columncenter_Name = New Global.System.Data.DataColumn("center_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Name)
            Me.columncenter_ShortName = New Global.System.Data.DataColumn("center_ShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShortName)
            Me.columncenter_PostCode = New Global.System.Data.DataColumn("center_PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PostCode)
            Me.columncenter_City = New Global.System.Data.DataColumn("center_City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_City)
            Me.columncenter_Address = New Global.System.Data.DataColumn("center_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Address)
            Me.columncenter_Country = New Global.System.Data.DataColumn("center_Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Country)
            Me.columncenter_BillPostCode = New Global.System.Data.DataColumn("center_BillPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BillPostCode)
            Me.columncenter_BillCity = New Global.System.Data.DataColumn("center_BillCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BillCity)
            Me.columncenter_BillAddress = New Global.System.Data.DataColumn("center_BillAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BillAddress)
            Me.columncenter_Telephone = New Global.System.Data.DataColumn("center_Telephone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Telephone)
            Me.columncenter_Fax = New Global.System.Data.DataColumn("center_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Fax)
            Me.columncenter_Email = New Global.System.Data.DataColumn("center_Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Email)
            Me.columncenter_Web = New Global.System.Data.DataColumn("center_Web", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Web)
            Me.columncenter_TaxNumber = New Global.System.Data.DataColumn("center_TaxNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_TaxNumber)
            Me.columncenter_EUTaxNumber = New Global.System.Data.DataColumn("center_EUTaxNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EUTaxNumber)
            Me.columncenter_Licence = New Global.System.Data.DataColumn("center_Licence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Licence)
            Me.columncenter_Date = New Global.System.Data.DataColumn("center_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Date)
            Me.columncenter_InvoiceCopy = New Global.System.Data.DataColumn("center_InvoiceCopy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceCopy)
            Me.columncenter_InvoiceDeadLine = New Global.System.Data.DataColumn("center_InvoiceDeadLine", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceDeadLine)
            Me.columncenter_GeneralProfit = New Global.System.Data.DataColumn("center_GeneralProfit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_GeneralProfit)
            Me.columncenter_ModifyFee = New Global.System.Data.DataColumn("center_ModifyFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ModifyFee)
            Me.columncenter_CancelFee = New Global.System.Data.DataColumn("center_CancelFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CancelFee)
            Me.columncenter_StornoFee = New Global.System.Data.DataColumn("center_StornoFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoFee)
            Me.columncenter_StornoNone = New Global.System.Data.DataColumn("center_StornoNone", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoNone)
            Me.columncenter_StornoInc = New Global.System.Data.DataColumn("center_StornoInc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoInc)
            Me.columncenter_StornoAdd = New Global.System.Data.DataColumn("center_StornoAdd", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoAdd)
            Me.columncenter_StornoDateFrom = New Global.System.Data.DataColumn("center_StornoDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoDateFrom)
            Me.columncenter_CurrencyEnabled = New Global.System.Data.DataColumn("center_CurrencyEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CurrencyEnabled)
            Me.columncenter_ReceiptRequired = New Global.System.Data.DataColumn("center_ReceiptRequired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReceiptRequired)
            Me.columncenter_DetailedInvoice = New Global.System.Data.DataColumn("center_DetailedInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DetailedInvoice)
            Me.columncenter_ShowPaymentInvoice = New Global.System.Data.DataColumn("center_ShowPaymentInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShowPaymentInvoice)
            Me.columncenter_ShowMite = New Global.System.Data.DataColumn("center_ShowMite", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShowMite)
            Me.columncenter_defaultcurrency_UniId = New Global.System.Data.DataColumn("center_defaultcurrency_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_defaultcurrency_UniId)
            Me.columncenter_bookkeeper_UniId = New Global.System.Data.DataColumn("center_bookkeeper_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_bookkeeper_UniId)
            Me.columncenter_CRSFilePath = New Global.System.Data.DataColumn("center_CRSFilePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CRSFilePath)
            Me.columncenter_NUraIP = New Global.System.Data.DataColumn("center_NUraIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NUraIP)
            Me.columncenter_NALogin = New Global.System.Data.DataColumn("center_NALogin", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NALogin)
            Me.columncenter_NAPassword = New Global.System.Data.DataColumn("center_NAPassword", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NAPassword)
            Me.columncenter_FinancialClose = New Global.System.Data.DataColumn("center_FinancialClose", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FinancialClose)
            Me.columncenter_CompanyLogo = New Global.System.Data.DataColumn("center_CompanyLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CompanyLogo)
            Me.columncenter_Lock = New Global.System.Data.DataColumn("center_Lock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Lock)
            Me.columncenter_VersionMajor = New Global.System.Data.DataColumn("center_VersionMajor", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VersionMajor)
            Me.columncenter_VersionMinor = New Global.System.Data.DataColumn("center_VersionMinor", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VersionMinor)
            Me.columncenter_VersionBuild = New Global.System.Data.DataColumn("center_VersionBuild", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VersionBuild)
            Me.columncenter_PdfFilesPath = New Global.System.Data.DataColumn("center_PdfFilesPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PdfFilesPath)
            Me.columncenter_BookKeepingMarkDelivered = New Global.System.Data.DataColumn("center_BookKeepingMarkDelivered", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BookKeepingMarkDelivered)
            Me.columncenter_UsePartnerBookingCode = New Global.System.Data.DataColumn("center_UsePartnerBookingCode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UsePartnerBookingCode)
            Me.columncenter_InvoiceAdvance = New Global.System.Data.DataColumn("center_InvoiceAdvance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceAdvance)
            Me.columncenter_InvoicePaymentrequest = New Global.System.Data.DataColumn("center_InvoicePaymentrequest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoicePaymentrequest)
            Me.columncenter_InvoiceOppress = New Global.System.Data.DataColumn("center_InvoiceOppress", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceOppress)
            Me.columncenter_InvoiceNumberYearly = New Global.System.Data.DataColumn("center_InvoiceNumberYearly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceNumberYearly)
            Me.columncenter_CashReceiptNumberYearly = New Global.System.Data.DataColumn("center_CashReceiptNumberYearly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CashReceiptNumberYearly)
            Me.columncenter_FinancialCloseDate = New Global.System.Data.DataColumn("center_FinancialCloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FinancialCloseDate)
            Me.columncenter_InvoiceMargin = New Global.System.Data.DataColumn("center_InvoiceMargin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceMargin)
            Me.columncenter_ClientCodeIsNumber = New Global.System.Data.DataColumn("center_ClientCodeIsNumber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ClientCodeIsNumber)
            Me.columncenter_InvoiceCheckFulFilment = New Global.System.Data.DataColumn("center_InvoiceCheckFulFilment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceCheckFulFilment)
            Me.columncenter_GenerateInvoice = New Global.System.Data.DataColumn("center_GenerateInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_GenerateInvoice)
            Me.columncenter_GenerateDays = New Global.System.Data.DataColumn("center_GenerateDays", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_GenerateDays)
            Me.columncenter_Ticket = New Global.System.Data.DataColumn("center_Ticket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Ticket)
            Me.columncenter_Voucher = New Global.System.Data.DataColumn("center_Voucher", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Voucher)
            Me.columncenter_InvoiceWithoutInsurance = New Global.System.Data.DataColumn("center_InvoiceWithoutInsurance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceWithoutInsurance)
            Me.columncenter_DetailedAdvanceInvoice = New Global.System.Data.DataColumn("center_DetailedAdvanceInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DetailedAdvanceInvoice)
            Me.columncenter_InvoiceRequired = New Global.System.Data.DataColumn("center_InvoiceRequired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceRequired)
            Me.columncenter_UniqueOrder = New Global.System.Data.DataColumn("center_UniqueOrder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueOrder)
            Me.columncenter_UniqueOrderForm = New Global.System.Data.DataColumn("center_UniqueOrderForm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueOrderForm)
            Me.columncenter_UniqueVoucher = New Global.System.Data.DataColumn("center_UniqueVoucher", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueVoucher)
            Me.columncenter_UniqueConfirmation = New Global.System.Data.DataColumn("center_UniqueConfirmation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueConfirmation)
            Me.columncenter_UniqueRequest = New Global.System.Data.DataColumn("center_UniqueRequest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueRequest)
            Me.columncenter_DefaultSupplierCurrency_UniId = New Global.System.Data.DataColumn("center_DefaultSupplierCurrency_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultSupplierCurrency_UniId)
            Me.columncenter_ReservationDeadline = New Global.System.Data.DataColumn("center_ReservationDeadline", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationDeadline)
            Me.columncenter_ReservationConditional = New Global.System.Data.DataColumn("center_ReservationConditional", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationConditional)
            Me.columncenter_ReservationMaxLength = New Global.System.Data.DataColumn("center_ReservationMaxLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationMaxLength)
            Me.columncenter_CashReceiptandInvoice = New Global.System.Data.DataColumn("center_CashReceiptandInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CashReceiptandInvoice)
            Me.columncenter_InvoiceandCashReceipt = New Global.System.Data.DataColumn("center_InvoiceandCashReceipt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceandCashReceipt)
            Me.columncenter_ManualCashRegister = New Global.System.Data.DataColumn("center_ManualCashRegister", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ManualCashRegister)
            Me.columncenter_CheckonInvoice = New Global.System.Data.DataColumn("center_CheckonInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CheckonInvoice)
            Me.columncenter_PackageWithGeneralProfit = New Global.System.Data.DataColumn("center_PackageWithGeneralProfit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PackageWithGeneralProfit)
            Me.columncenter_NonPackageWithGeneralProfit = New Global.System.Data.DataColumn("center_NonPackageWithGeneralProfit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NonPackageWithGeneralProfit)
            Me.columncenter_PackageDiscount = New Global.System.Data.DataColumn("center_PackageDiscount", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PackageDiscount)
            Me.columncenter_PaySupplierAfterConfirmed = New Global.System.Data.DataColumn("center_PaySupplierAfterConfirmed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaySupplierAfterConfirmed)
            Me.columncenter_CurrencyRateImport = New Global.System.Data.DataColumn("center_CurrencyRateImport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CurrencyRateImport)
            Me.columncenter_ReservationStornoInvoiceAdvance = New Global.System.Data.DataColumn("center_ReservationStornoInvoiceAdvance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationStornoInvoiceAdvance)
            Me.columncenter_ReservationStornoInvoice = New Global.System.Data.DataColumn("center_ReservationStornoInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationStornoInvoice)
            Me.columncenter_GenerateAdvanceInvoice = New Global.System.Data.DataColumn("center_GenerateAdvanceInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_GenerateAdvanceInvoice)
            Me.columncenter_ModulesCode = New Global.System.Data.DataColumn("center_ModulesCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ModulesCode)
            Me.columncenter_EventLogMonth = New Global.System.Data.DataColumn("center_EventLogMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EventLogMonth)
            Me.columncenter_tokeninvtype_UniId = New Global.System.Data.DataColumn("center_tokeninvtype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_tokeninvtype_UniId)
            Me.columncenter_StornoAddReq = New Global.System.Data.DataColumn("center_StornoAddReq", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoAddReq)
            Me.columncenter_DutyNumber = New Global.System.Data.DataColumn("center_DutyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DutyNumber)
            Me.columncenter_Collateral = New Global.System.Data.DataColumn("center_Collateral", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Collateral)
            Me.columncenter_ProxyHost = New Global.System.Data.DataColumn("center_ProxyHost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProxyHost)
            Me.columncenter_ProxyPort = New Global.System.Data.DataColumn("center_ProxyPort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProxyPort)
            Me.columncenter_ProxyLogin = New Global.System.Data.DataColumn("center_ProxyLogin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProxyLogin)
            Me.columncenter_ProxyPassword = New Global.System.Data.DataColumn("center_ProxyPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProxyPassword)
            Me.columncenter_FlightTicketImport = New Global.System.Data.DataColumn("center_FlightTicketImport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketImport)
            Me.columncenter_UpdateDir = New Global.System.Data.DataColumn("center_UpdateDir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UpdateDir)
            Me.columncenter_TokenCode = New Global.System.Data.DataColumn("center_TokenCode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_TokenCode)
            Me.columncenter_IndividualCatalogCode = New Global.System.Data.DataColumn("center_IndividualCatalogCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IndividualCatalogCode)
            Me.columncenter_ReservationRetro = New Global.System.Data.DataColumn("center_ReservationRetro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationRetro)
            Me.columncenter_InvoiceClientTransfer = New Global.System.Data.DataColumn("center_InvoiceClientTransfer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceClientTransfer)
            Me.columncenter_StornoInvoiceOnResMod = New Global.System.Data.DataColumn("center_StornoInvoiceOnResMod", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoInvoiceOnResMod)
            Me.columncenter_PaymentDeadlineText = New Global.System.Data.DataColumn("center_PaymentDeadlineText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaymentDeadlineText)
            Me.columncenter_MediaOnReports = New Global.System.Data.DataColumn("center_MediaOnReports", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_MediaOnReports)
            Me.columncenter_InsuranceInvoiceCopy = New Global.System.Data.DataColumn("center_InsuranceInvoiceCopy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InsuranceInvoiceCopy)
            Me.columncenter_FlightTicketInvoicing = New Global.System.Data.DataColumn("center_FlightTicketInvoicing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketInvoicing)
            Me.columncenter_StornoDays = New Global.System.Data.DataColumn("center_StornoDays", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoDays)
            Me.columncenter_PaqReqUseContractPrice = New Global.System.Data.DataColumn("center_PaqReqUseContractPrice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaqReqUseContractPrice)
            Me.columncenter_StornoMustPrint = New Global.System.Data.DataColumn("center_StornoMustPrint", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoMustPrint)
            Me.columncenter_TopMargin = New Global.System.Data.DataColumn("center_TopMargin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_TopMargin)
            Me.columncenter_BottomMargin = New Global.System.Data.DataColumn("center_BottomMargin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BottomMargin)
            Me.columncenter_LeftMargin = New Global.System.Data.DataColumn("center_LeftMargin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LeftMargin)
            Me.columncenter_RightMargin = New Global.System.Data.DataColumn("center_RightMargin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_RightMargin)
            Me.columncenter_VoucherDouble = New Global.System.Data.DataColumn("center_VoucherDouble", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VoucherDouble)
            Me.columncenter_TransDayDiff = New Global.System.Data.DataColumn("center_TransDayDiff", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_TransDayDiff)
            Me.columncenter_FTinvoiceNumber = New Global.System.Data.DataColumn("center_FTinvoiceNumber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTinvoiceNumber)
            Me.columncenter_FTinvoicePassanger = New Global.System.Data.DataColumn("center_FTinvoicePassanger", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTinvoicePassanger)
            Me.columncenter_FTinvoiceRealizeService = New Global.System.Data.DataColumn("center_FTinvoiceRealizeService", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTinvoiceRealizeService)
            Me.columncenter_FTinvoicePretence = New Global.System.Data.DataColumn("center_FTinvoicePretence", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTinvoicePretence)
            Me.columncenter_FTinvoiceAsk = New Global.System.Data.DataColumn("center_FTinvoiceAsk", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTinvoiceAsk)
            Me.columncenter_FTRegFeeToPrice = New Global.System.Data.DataColumn("center_FTRegFeeToPrice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTRegFeeToPrice)
            Me.columncenter_FTRegFeeToTAX = New Global.System.Data.DataColumn("center_FTRegFeeToTAX", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTRegFeeToTAX)
            Me.columncenter_FTRegFeeSeparate = New Global.System.Data.DataColumn("center_FTRegFeeSeparate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTRegFeeSeparate)
            Me.columncenter_ftpricerealserv_TechId = New Global.System.Data.DataColumn("center_ftpricerealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ftpricerealserv_TechId)
            Me.columncenter_fttaxrealserv_TechId = New Global.System.Data.DataColumn("center_fttaxrealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_fttaxrealserv_TechId)
            Me.columncenter_ftregfeerealserv_TechId = New Global.System.Data.DataColumn("center_ftregfeerealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ftregfeerealserv_TechId)
            Me.columncenter_fthandlingfeerealserv_TechId = New Global.System.Data.DataColumn("center_fthandlingfeerealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_fthandlingfeerealserv_TechId)
            Me.columncenter_InvoiceInHeader = New Global.System.Data.DataColumn("center_InvoiceInHeader", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceInHeader)
            Me.columncenter_ServiceCommentOnContract = New Global.System.Data.DataColumn("center_ServiceCommentOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ServiceCommentOnContract)
            Me.columncenter_CheckSupplierNumber = New Global.System.Data.DataColumn("center_CheckSupplierNumber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CheckSupplierNumber)
            Me.columncenter_Accompic_Url = New Global.System.Data.DataColumn("center_Accompic_Url", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Accompic_Url)
            Me.columncenter_PaypromptTextOnReservation = New Global.System.Data.DataColumn("center_PaypromptTextOnReservation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaypromptTextOnReservation)
            Me.columncenter_inv_PriceIsZero = New Global.System.Data.DataColumn("center_inv_PriceIsZero", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_inv_PriceIsZero)
            Me.columncenter_GenerateInvoiceWithBrokerage = New Global.System.Data.DataColumn("center_GenerateInvoiceWithBrokerage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_GenerateInvoiceWithBrokerage)
            Me.columncenter_tokenstat_UniId_OnInvoice = New Global.System.Data.DataColumn("center_tokenstat_UniId_OnInvoice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_tokenstat_UniId_OnInvoice)
            Me.columncenter_tokenstat_UniId_OnReceipt = New Global.System.Data.DataColumn("center_tokenstat_UniId_OnReceipt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_tokenstat_UniId_OnReceipt)
            Me.columncenter_FTInvoiceRoute = New Global.System.Data.DataColumn("center_FTInvoiceRoute", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTInvoiceRoute)
            Me.columncenter_FTInvoiceComment = New Global.System.Data.DataColumn("center_FTInvoiceComment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTInvoiceComment)
            Me.columncenter_ftdiscountrealserv_TechId = New Global.System.Data.DataColumn("center_ftdiscountrealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ftdiscountrealserv_TechId)
            Me.columncenter_FTDiscountToPrice = New Global.System.Data.DataColumn("center_FTDiscountToPrice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTDiscountToPrice)
            Me.columncenter_FTDiscountSeparate = New Global.System.Data.DataColumn("center_FTDiscountSeparate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTDiscountSeparate)
            Me.columncenter_UseCorrectionInvoice = New Global.System.Data.DataColumn("center_UseCorrectionInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UseCorrectionInvoice)
            Me.columncenter_Default_realserv_TechId = New Global.System.Data.DataColumn("center_Default_realserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Default_realserv_TechId)
            Me.columncenter_DefaultFT_office_TechId = New Global.System.Data.DataColumn("center_DefaultFT_office_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultFT_office_TechId)
            Me.columncenter_ReservationMustInsured = New Global.System.Data.DataColumn("center_ReservationMustInsured", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ReservationMustInsured)
            Me.columncenter_fprealserv_TechId = New Global.System.Data.DataColumn("center_fprealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_fprealserv_TechId)
            Me.columncenter_DefaultBSPPretence_UniId = New Global.System.Data.DataColumn("center_DefaultBSPPretence_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultBSPPretence_UniId)
            Me.columncenter_SMTPHost = New Global.System.Data.DataColumn("center_SMTPHost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMTPHost)
            Me.columncenter_SMTPPort = New Global.System.Data.DataColumn("center_SMTPPort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMTPPort)
            Me.columncenter_SMTPUser = New Global.System.Data.DataColumn("center_SMTPUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMTPUser)
            Me.columncenter_SMTPPassword = New Global.System.Data.DataColumn("center_SMTPPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMTPPassword)
            Me.columncenter_AtlasDaily = New Global.System.Data.DataColumn("center_AtlasDaily", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AtlasDaily)
            Me.columncenter_AtlasMonthly = New Global.System.Data.DataColumn("center_AtlasMonthly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AtlasMonthly)
            Me.columncenter_AtlasEmail = New Global.System.Data.DataColumn("center_AtlasEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AtlasEmail)
            Me.columncenter_AtlasSubject = New Global.System.Data.DataColumn("center_AtlasSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AtlasSubject)
            Me.columncenter_InsuranceSending = New Global.System.Data.DataColumn("center_InsuranceSending", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InsuranceSending)
            Me.columncenter_AtlasFrom = New Global.System.Data.DataColumn("center_AtlasFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AtlasFrom)
            Me.columncenter_user_TechId_Colombus = New Global.System.Data.DataColumn("center_user_TechId_Colombus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_user_TechId_Colombus)
            Me.columncenter_office_TechId_Colombus = New Global.System.Data.DataColumn("center_office_TechId_Colombus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_office_TechId_Colombus)
            Me.columncenter_ColombusFolder = New Global.System.Data.DataColumn("center_ColombusFolder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ColombusFolder)
            Me.columncenter_Colombus = New Global.System.Data.DataColumn("center_Colombus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Colombus)
            Me.columncenter_InsuranceInvoicePassengerName = New Global.System.Data.DataColumn("center_InsuranceInvoicePassengerName", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InsuranceInvoicePassengerName)
            Me.columncenter_FPinvoiceRealizeService = New Global.System.Data.DataColumn("center_FPinvoiceRealizeService", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoiceRealizeService)
            Me.columncenter_FPinvoiceNumber = New Global.System.Data.DataColumn("center_FPinvoiceNumber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoiceNumber)
            Me.columncenter_FPinvoicePassanger = New Global.System.Data.DataColumn("center_FPinvoicePassanger", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoicePassanger)
            Me.columncenter_FPinvoiceAirline = New Global.System.Data.DataColumn("center_FPinvoiceAirline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoiceAirline)
            Me.columncenter_FPinvoiceRoute = New Global.System.Data.DataColumn("center_FPinvoiceRoute", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoiceRoute)
            Me.columncenter_FPinvoiceAsk = New Global.System.Data.DataColumn("center_FPinvoiceAsk", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPinvoiceAsk)
            Me.columncenter_DefaultBSPWithPositionNumberPretence_UniId = New Global.System.Data.DataColumn("center_DefaultBSPWithPositionNumberPretence_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultBSPWithPositionNumberPretence_UniId)
            Me.columncenter_InvoiceMustPrint = New Global.System.Data.DataColumn("center_InvoiceMustPrint", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceMustPrint)
            Me.columncenter_FTInvoiceAirline = New Global.System.Data.DataColumn("center_FTInvoiceAirline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FTInvoiceAirline)
            Me.columncenter_CustomerInteriorBegin = New Global.System.Data.DataColumn("center_CustomerInteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CustomerInteriorBegin)
            Me.columncenter_CustomerExteriorBegin = New Global.System.Data.DataColumn("center_CustomerExteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CustomerExteriorBegin)
            Me.columncenter_AdvanceInteriorBegin = New Global.System.Data.DataColumn("center_AdvanceInteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AdvanceInteriorBegin)
            Me.columncenter_AdvanceExteriorBegin = New Global.System.Data.DataColumn("center_AdvanceExteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AdvanceExteriorBegin)
            Me.columncenter_PaymentrequestInteriorBegin = New Global.System.Data.DataColumn("center_PaymentrequestInteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaymentrequestInteriorBegin)
            Me.columncenter_PaymentrequestExteriorBegin = New Global.System.Data.DataColumn("center_PaymentrequestExteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaymentrequestExteriorBegin)
            Me.columncenter_OppressInteriorBegin = New Global.System.Data.DataColumn("center_OppressInteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_OppressInteriorBegin)
            Me.columncenter_OppressExteriorBegin = New Global.System.Data.DataColumn("center_OppressExteriorBegin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_OppressExteriorBegin)
            Me.columncenter_IsResdetDateOnVoucher = New Global.System.Data.DataColumn("center_IsResdetDateOnVoucher", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsResdetDateOnVoucher)
            Me.columncenter_XAirplusTextOnInvoice = New Global.System.Data.DataColumn("center_XAirplusTextOnInvoice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_XAirplusTextOnInvoice)
            Me.columncenter_RouteToComment = New Global.System.Data.DataColumn("center_RouteToComment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_RouteToComment)
            Me.columncenter_EuromondialFrom = New Global.System.Data.DataColumn("center_EuromondialFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EuromondialFrom)
            Me.columncenter_EuromondialEmail = New Global.System.Data.DataColumn("center_EuromondialEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EuromondialEmail)
            Me.columncenter_EuromondialSubject = New Global.System.Data.DataColumn("center_EuromondialSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EuromondialSubject)
            Me.columncenter_VATDetailVisible = New Global.System.Data.DataColumn("center_VATDetailVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VATDetailVisible)
            Me.columncenter_ExitInvoiceIfHaveCashreceipt = New Global.System.Data.DataColumn("center_ExitInvoiceIfHaveCashreceipt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ExitInvoiceIfHaveCashreceipt)
            Me.columncenter_DefaultRegistrationFee = New Global.System.Data.DataColumn("center_DefaultRegistrationFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultRegistrationFee)
            Me.columncenter_DefaultHandlingFee = New Global.System.Data.DataColumn("center_DefaultHandlingFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultHandlingFee)
            Me.columncenter_SetTripDateFromFlightTicket = New Global.System.Data.DataColumn("center_SetTripDateFromFlightTicket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SetTripDateFromFlightTicket)
            Me.columncenter_DefaultStornoInsInvPaymode_UniId = New Global.System.Data.DataColumn("center_DefaultStornoInsInvPaymode_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DefaultStornoInsInvPaymode_UniId)
            Me.columncenter_UniqueVoucherPrintCount = New Global.System.Data.DataColumn("center_UniqueVoucherPrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_UniqueVoucherPrintCount)
            Me.columncenter_EInvoiceCerificate = New Global.System.Data.DataColumn("center_EInvoiceCerificate", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceCerificate)
            Me.columncenter_EInvoiceServerTimeout = New Global.System.Data.DataColumn("center_EInvoiceServerTimeout", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceServerTimeout)
            Me.columncenter_EInvoiceEMailAccess = New Global.System.Data.DataColumn("center_EInvoiceEMailAccess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceEMailAccess)
            Me.columncenter_ResClientOnOrder = New Global.System.Data.DataColumn("center_ResClientOnOrder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ResClientOnOrder)
            Me.columncenter_ImportUser_TechId = New Global.System.Data.DataColumn("center_ImportUser_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ImportUser_TechId)
            Me.columncenter_IsPassengerAddressOnOrder = New Global.System.Data.DataColumn("center_IsPassengerAddressOnOrder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsPassengerAddressOnOrder)
            Me.columncenter_DeadlineDateDifference = New Global.System.Data.DataColumn("center_DeadlineDateDifference", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DeadlineDateDifference)
            Me.columncenter_ConnectionTimeout = New Global.System.Data.DataColumn("center_ConnectionTimeout", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ConnectionTimeout)
            Me.columncenter_MaxAmountB2B = New Global.System.Data.DataColumn("center_MaxAmountB2B", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_MaxAmountB2B)
            Me.columncenter_MaxAmountB2C = New Global.System.Data.DataColumn("center_MaxAmountB2C", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_MaxAmountB2C)
            Me.columncenter_user_TechId_B2B = New Global.System.Data.DataColumn("center_user_TechId_B2B", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_user_TechId_B2B)
            Me.columncenter_user_TechId_B2C = New Global.System.Data.DataColumn("center_user_TechId_B2C", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_user_TechId_B2C)
            Me.columncenter_EInvoiceTestMode = New Global.System.Data.DataColumn("center_EInvoiceTestMode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceTestMode)
            Me.columncenter_ChangeAccentOnSuiteTicket = New Global.System.Data.DataColumn("center_ChangeAccentOnSuiteTicket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ChangeAccentOnSuiteTicket)
            Me.columncenter_EInvoiceCertificateKeyID = New Global.System.Data.DataColumn("center_EInvoiceCertificateKeyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceCertificateKeyID)
            Me.columncenter_EInvoiceEmailSubject = New Global.System.Data.DataColumn("center_EInvoiceEmailSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceEmailSubject)
            Me.columncenter_EInvoiceTemplateId = New Global.System.Data.DataColumn("center_EInvoiceTemplateId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceTemplateId)
            Me.columncenter_CommandTimeoutBackup = New Global.System.Data.DataColumn("center_CommandTimeoutBackup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CommandTimeoutBackup)
            Me.columncenter_ProgramCommentOnContract = New Global.System.Data.DataColumn("center_ProgramCommentOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProgramCommentOnContract)
            Me.columncenter_PassengerOnInvoiceComment = New Global.System.Data.DataColumn("center_PassengerOnInvoiceComment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PassengerOnInvoiceComment)
            Me.columncenter_ShowAdvanceInvoicesOnCustomerInvoice = New Global.System.Data.DataColumn("center_ShowAdvanceInvoicesOnCustomerInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShowAdvanceInvoicesOnCustomerInvoice)
            Me.columncenter_VoucherDoubleUnique = New Global.System.Data.DataColumn("center_VoucherDoubleUnique", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_VoucherDoubleUnique)
            Me.columncenter_Realserv_NameChangable = New Global.System.Data.DataColumn("center_Realserv_NameChangable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_Realserv_NameChangable)
            Me.columncenter_defaultcurrency_UniId_ApplyOnSeveralReservation = New Global.System.Data.DataColumn("center_defaultcurrency_UniId_ApplyOnSeveralReservation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_defaultcurrency_UniId_ApplyOnSeveralReservation)
            Me.columncenter_IsSupplierPretenceMustSet = New Global.System.Data.DataColumn("center_IsSupplierPretenceMustSet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsSupplierPretenceMustSet)
            Me.columncenter_DisplayPaymentTimingOnContract = New Global.System.Data.DataColumn("center_DisplayPaymentTimingOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DisplayPaymentTimingOnContract)
            Me.columncenter_DisplayPaymentTimingOnConfirmation = New Global.System.Data.DataColumn("center_DisplayPaymentTimingOnConfirmation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DisplayPaymentTimingOnConfirmation)
            Me.columncenter_ShowTranslineCommentOnContract = New Global.System.Data.DataColumn("center_ShowTranslineCommentOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShowTranslineCommentOnContract)
            Me.columncenter_ClientCodeIsManual = New Global.System.Data.DataColumn("center_ClientCodeIsManual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ClientCodeIsManual)
            Me.columncenter_EInvoiceEmailSubjectEnglish = New Global.System.Data.DataColumn("center_EInvoiceEmailSubjectEnglish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceEmailSubjectEnglish)
            Me.columncenter_EInvoiceTemplateIdEnglish = New Global.System.Data.DataColumn("center_EInvoiceTemplateIdEnglish", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceTemplateIdEnglish)
            Me.columncenter_EInvoiceLanguageCodeEnglish = New Global.System.Data.DataColumn("center_EInvoiceLanguageCodeEnglish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceLanguageCodeEnglish)
            Me.columncenter_fpservicefeerealserv_TechId = New Global.System.Data.DataColumn("center_fpservicefeerealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_fpservicefeerealserv_TechId)
            Me.columncenter_fptaxrealserv_TechId = New Global.System.Data.DataColumn("center_fptaxrealserv_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_fptaxrealserv_TechId)
            Me.columncenter_FPTaxSeparate = New Global.System.Data.DataColumn("center_FPTaxSeparate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPTaxSeparate)
            Me.columncenter_FPServiceFeeSeparate = New Global.System.Data.DataColumn("center_FPServiceFeeSeparate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FPServiceFeeSeparate)
            Me.columncenter_ChangeTicketPriceAndTaxModify = New Global.System.Data.DataColumn("center_ChangeTicketPriceAndTaxModify", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ChangeTicketPriceAndTaxModify)
            Me.columncenter_ShowCurrRateFulfillOnInvoice = New Global.System.Data.DataColumn("center_ShowCurrRateFulfillOnInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ShowCurrRateFulfillOnInvoice)
            Me.columncenter_PremiumInvoiceDefaultPaymodeUniId = New Global.System.Data.DataColumn("center_PremiumInvoiceDefaultPaymodeUniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PremiumInvoiceDefaultPaymodeUniId)
            Me.columncenter_IsEInvoiceSzamlakozpont = New Global.System.Data.DataColumn("center_IsEInvoiceSzamlakozpont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsEInvoiceSzamlakozpont)
            Me.columncenter_EInvoiceSzamlakozpont_Email = New Global.System.Data.DataColumn("center_EInvoiceSzamlakozpont_Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceSzamlakozpont_Email)
            Me.columncenter_EInvoiceSzamlakozpont_Hashcode = New Global.System.Data.DataColumn("center_EInvoiceSzamlakozpont_Hashcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_EInvoiceSzamlakozpont_Hashcode)
            Me.columncenter_PaypromptEmail = New Global.System.Data.DataColumn("center_PaypromptEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_PaypromptEmail)
            Me.columncenter_IsReservationAccomodationMustSet = New Global.System.Data.DataColumn("center_IsReservationAccomodationMustSet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsReservationAccomodationMustSet)
            Me.columncenter_IsReservationMediaMustSet = New Global.System.Data.DataColumn("center_IsReservationMediaMustSet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsReservationMediaMustSet)
            Me.columncenter_IsClientFromClientTable = New Global.System.Data.DataColumn("center_IsClientFromClientTable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsClientFromClientTable)
            Me.columncenter_IsClientPretenceNumberGenerate = New Global.System.Data.DataColumn("center_IsClientPretenceNumberGenerate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsClientPretenceNumberGenerate)
            Me.columncenter_CustomerPreteceNumberPrefix = New Global.System.Data.DataColumn("center_CustomerPreteceNumberPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CustomerPreteceNumberPrefix)
            Me.columncenter_SupplierPreteceNumberPrefix = New Global.System.Data.DataColumn("center_SupplierPreteceNumberPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SupplierPreteceNumberPrefix)
            Me.columncenter_ClientPretenceNumberLength = New Global.System.Data.DataColumn("center_ClientPretenceNumberLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ClientPretenceNumberLength)
            Me.columncenter_SupplierNumberYearly = New Global.System.Data.DataColumn("center_SupplierNumberYearly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SupplierNumberYearly)
            Me.columncenter_InvoiceGenerateOwnOffice = New Global.System.Data.DataColumn("center_InvoiceGenerateOwnOffice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InvoiceGenerateOwnOffice)
            Me.columncenter_BookeepingInvoiceSupplierFilterDate = New Global.System.Data.DataColumn("center_BookeepingInvoiceSupplierFilterDate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_BookeepingInvoiceSupplierFilterDate)
            Me.columncenter_FlightTicketInvoiceingType = New Global.System.Data.DataColumn("center_FlightTicketInvoiceingType", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketInvoiceingType)
            Me.columncenter_IsRevolutionPackageDeliver = New Global.System.Data.DataColumn("center_IsRevolutionPackageDeliver", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsRevolutionPackageDeliver)
            Me.columncenter_NotPremiumPriceOnSupplier = New Global.System.Data.DataColumn("center_NotPremiumPriceOnSupplier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_NotPremiumPriceOnSupplier)
            Me.columncenter_IsFapadPassengerFromPassenger = New Global.System.Data.DataColumn("center_IsFapadPassengerFromPassenger", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsFapadPassengerFromPassenger)
            Me.columncenter_IsCRSPaymodePositionNumber = New Global.System.Data.DataColumn("center_IsCRSPaymodePositionNumber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsCRSPaymodePositionNumber)
            Me.columncenter_IsPassengerCertNumberOnConfirmation = New Global.System.Data.DataColumn("center_IsPassengerCertNumberOnConfirmation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsPassengerCertNumberOnConfirmation)
            Me.columncenter_IsPassengerMobileOnConfirmation = New Global.System.Data.DataColumn("center_IsPassengerMobileOnConfirmation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsPassengerMobileOnConfirmation)
            Me.columncenter_DocumentAttachmentsPathBegin = New Global.System.Data.DataColumn("center_DocumentAttachmentsPathBegin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DocumentAttachmentsPathBegin)
            Me.columncenter_IsPrinterUserOnTicket = New Global.System.Data.DataColumn("center_IsPrinterUserOnTicket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsPrinterUserOnTicket)
            Me.columncenter_IsInvoicesOnContract = New Global.System.Data.DataColumn("center_IsInvoicesOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsInvoicesOnContract)
            Me.columncenter_IsRoomCountOnContract = New Global.System.Data.DataColumn("center_IsRoomCountOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsRoomCountOnContract)
            Me.columncenter_CalendarSendingCalendarUri = New Global.System.Data.DataColumn("center_CalendarSendingCalendarUri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CalendarSendingCalendarUri)
            Me.columncenter_CalendarSendingUsername = New Global.System.Data.DataColumn("center_CalendarSendingUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CalendarSendingUsername)
            Me.columncenter_CalendarSendingPassword = New Global.System.Data.DataColumn("center_CalendarSendingPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CalendarSendingPassword)
            Me.columncenter_SMSSendingRecipient = New Global.System.Data.DataColumn("center_SMSSendingRecipient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMSSendingRecipient)
            Me.columncenter_FiscalYearRound = New Global.System.Data.DataColumn("center_FiscalYearRound", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FiscalYearRound)
            Me.columncenter_IsCashregPrefixOnBizonylat = New Global.System.Data.DataColumn("center_IsCashregPrefixOnBizonylat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsCashregPrefixOnBizonylat)
            Me.columncenter_DisplayPaymentTimingOnUniqueConfirmation = New Global.System.Data.DataColumn("center_DisplayPaymentTimingOnUniqueConfirmation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_DisplayPaymentTimingOnUniqueConfirmation)
            Me.columncenter_SMSSendingPort = New Global.System.Data.DataColumn("center_SMSSendingPort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMSSendingPort)
            Me.columncenter_IsAccomNameOnContract = New Global.System.Data.DataColumn("center_IsAccomNameOnContract", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsAccomNameOnContract)
            Me.columncenter_AdvancementPercent = New Global.System.Data.DataColumn("center_AdvancementPercent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AdvancementPercent)
            Me.columncenter_AdvancementDateDifference = New Global.System.Data.DataColumn("center_AdvancementDateDifference", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_AdvancementDateDifference)
            Me.columncenter_SMTPSSL = New Global.System.Data.DataColumn("center_SMTPSSL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_SMTPSSL)
            Me.columncenter_CalendarSendingCertificate = New Global.System.Data.DataColumn("center_CalendarSendingCertificate", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_CalendarSendingCertificate)
            Me.columncenter_ProgramCommentOnVoucher2 = New Global.System.Data.DataColumn("center_ProgramCommentOnVoucher2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ProgramCommentOnVoucher2)
            Me.columncenter_IsHufPriceOnPaymentRequestExterior = New Global.System.Data.DataColumn("center_IsHufPriceOnPaymentRequestExterior", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsHufPriceOnPaymentRequestExterior)
            Me.columncenter_IsResNumberOnInvoice = New Global.System.Data.DataColumn("center_IsResNumberOnInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsResNumberOnInvoice)
            Me.columncenter_RevolutionClientCodePrefix = New Global.System.Data.DataColumn("center_RevolutionClientCodePrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_RevolutionClientCodePrefix)
            Me.columncenter_LibraServerNameTest = New Global.System.Data.DataColumn("center_LibraServerNameTest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraServerNameTest)
            Me.columncenter_LibraServerNameLive = New Global.System.Data.DataColumn("center_LibraServerNameLive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraServerNameLive)
            Me.columncenter_LibraUsername = New Global.System.Data.DataColumn("center_LibraUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraUsername)
            Me.columncenter_LibraPassword = New Global.System.Data.DataColumn("center_LibraPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraPassword)
            Me.columncenter_LibraStartSessionDB = New Global.System.Data.DataColumn("center_LibraStartSessionDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraStartSessionDB)
            Me.columncenter_LibraPldDBTest = New Global.System.Data.DataColumn("center_LibraPldDBTest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraPldDBTest)
            Me.columncenter_LibraPldDBLive = New Global.System.Data.DataColumn("center_LibraPldDBLive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraPldDBLive)
            Me.columncenter_LibraTest = New Global.System.Data.DataColumn("center_LibraTest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_LibraTest)
            Me.columncenter_HideDiscountTextOnInvoice = New Global.System.Data.DataColumn("center_HideDiscountTextOnInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_HideDiscountTextOnInvoice)
            Me.columncenter_ObtevioID = New Global.System.Data.DataColumn("center_ObtevioID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioID)
            Me.columncenter_ObtevioFrom = New Global.System.Data.DataColumn("center_ObtevioFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioFrom)
            Me.columncenter_ObtevioTo = New Global.System.Data.DataColumn("center_ObtevioTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioTo)
            Me.columncenter_ObtevioSubject = New Global.System.Data.DataColumn("center_ObtevioSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioSubject)
            Me.columncenter_IsServPriceNameOnEnglishContractDetail = New Global.System.Data.DataColumn("center_IsServPriceNameOnEnglishContractDetail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsServPriceNameOnEnglishContractDetail)
            Me.columncenter_ObtevioWSUsername = New Global.System.Data.DataColumn("center_ObtevioWSUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioWSUsername)
            Me.columncenter_ObtevioWSPassword = New Global.System.Data.DataColumn("center_ObtevioWSPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioWSPassword)
            Me.columncenter_ObtevioWSIsTest = New Global.System.Data.DataColumn("center_ObtevioWSIsTest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioWSIsTest)
            Me.columncenter_IsCouponCodeIfMediaSet = New Global.System.Data.DataColumn("center_IsCouponCodeIfMediaSet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsCouponCodeIfMediaSet)
            Me.columncenter_tokenstat_UniId_OnGenerateAtReservationStorno = New Global.System.Data.DataColumn("center_tokenstat_UniId_OnGenerateAtReservationStorno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_tokenstat_UniId_OnGenerateAtReservationStorno)
            Me.columncenter_IsSetOrganizationStatusManually = New Global.System.Data.DataColumn("center_IsSetOrganizationStatusManually", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_IsSetOrganizationStatusManually)
            Me.columncenter_RevolutionBankCashreceiptFilterDateIsBankReceiptDate = New Global.System.Data.DataColumn("center_RevolutionBankCashreceiptFilterDateIsBankReceiptDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_RevolutionBankCashreceiptFilterDateIsBankReceiptDate)
            Me.columncenter_StornoInsuranceSendingBeginDate = New Global.System.Data.DataColumn("center_StornoInsuranceSendingBeginDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_StornoInsuranceSendingBeginDate)
            Me.columncenter_ObtevioWSClientCode = New Global.System.Data.DataColumn("center_ObtevioWSClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioWSClientCode)
            Me.columncenter_WebReservationReceiveURL = New Global.System.Data.DataColumn("center_WebReservationReceiveURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_WebReservationReceiveURL)
            Me.columncenter_WebReservationAnswerURL = New Global.System.Data.DataColumn("center_WebReservationAnswerURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_WebReservationAnswerURL)
            Me.columncenter_WebCashreceiptSendURL = New Global.System.Data.DataColumn("center_WebCashreceiptSendURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_WebCashreceiptSendURL)
            Me.columncenter_InsuranceInvoiceDefaultMedia_UniId = New Global.System.Data.DataColumn("center_InsuranceInvoiceDefaultMedia_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_InsuranceInvoiceDefaultMedia_UniId)
            Me.columncenter_FlightTicketAmadeusImportAlwaysHUF = New Global.System.Data.DataColumn("center_FlightTicketAmadeusImportAlwaysHUF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketAmadeusImportAlwaysHUF)
            Me.columncenter_FlightTicketGalileoRefundMinus = New Global.System.Data.DataColumn("center_FlightTicketGalileoRefundMinus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketGalileoRefundMinus)
            Me.columncenter_FlightTicketExchangeTAXChangeReadIn = New Global.System.Data.DataColumn("center_FlightTicketExchangeTAXChangeReadIn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_FlightTicketExchangeTAXChangeReadIn)
            Me.columncenter_ObtevioInsuranceSending = New Global.System.Data.DataColumn("center_ObtevioInsuranceSending", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_ObtevioInsuranceSending)
            Me.columncenter_WebCashReceiptReceiveURL = New Global.System.Data.DataColumn("center_WebCashReceiptReceiveURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_WebCashReceiptReceiveURL)
            Me.columncenter_WebCashReceiptAnswerURL = New Global.System.Data.DataColumn("center_WebCashReceiptAnswerURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncenter_WebCashReceiptAnswerURL)
            'istCenterDataTable
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncenter_UniId}, true))
            Me.columncenter_UniId.AutoIncrement = true
            Me.columncenter_UniId.AllowDBNull = false
            Me.columncenter_UniId.ReadOnly = true
            Me.columncenter_UniId.Unique = true
            'columncenter_TechId
            Me.columncenter_TechId.DefaultValue = CType(0,Integer)
            'columncenter_SysActive
            Me.columncenter_SysActive.DefaultValue = CType(true,Boolean)
            'columncenter_NUtra_UniId
            Me.columncenter_NUtra_UniId.DefaultValue = CType(0,Integer)
            'columncenter_Name
            Me.columncenter_Name.DefaultValue = ""
            'columncenter_ShortName
            Me.columncenter_ShortName.DefaultValue = ""
            'columncenter_PostCode
            Me.columncenter_PostCode.DefaultValue = ""
            'columncenter_City
            Me.columncenter_City.DefaultValue = ""
            'columncenter_Address
            Me.columncenter_Address.DefaultValue = ""
            'columncenter_Country
            Me.columncenter_Country.DefaultValue = ""
            'columncenter_BillPostCode
            Me.columncenter_BillPostCode.DefaultValue = ""
            'columncenter_BillCity
            Me.columncenter_BillCity.DefaultValue = ""
            'columncenter_BillAddress
            Me.columncenter_BillAddress.DefaultValue = ""
            'columncenter_Telephone
            Me.columncenter_Telephone.DefaultValue = ""
            'columncenter_Fax
            Me.columncenter_Fax.DefaultValue = ""
            'columncenter_Email
            Me.columncenter_Email.DefaultValue = ""
            'columncenter_Web
            Me.columncenter_Web.DefaultValue = ""
            'columncenter_TaxNumber
            Me.columncenter_TaxNumber.DefaultValue = ""
            'columncenter_EUTaxNumber
            Me.columncenter_EUTaxNumber.DefaultValue = ""
            'columncenter_Licence
            Me.columncenter_Licence.DefaultValue = ""
            'columncenter_InvoiceCopy
            Me.columncenter_InvoiceCopy.DefaultValue = CType(1,Integer)
            'columncenter_InvoiceDeadLine
            Me.columncenter_InvoiceDeadLine.DefaultValue = CType(1,Integer)
            'columncenter_GeneralProfit
            Me.columncenter_GeneralProfit.DefaultValue = System.Decimal.Zero
            'columncenter_ModifyFee
            Me.columncenter_ModifyFee.DefaultValue = System.Decimal.Zero
            'columncenter_CancelFee
            Me.columncenter_CancelFee.DefaultValue = System.Decimal.Zero
            'columncenter_StornoFee
            Me.columncenter_StornoFee.DefaultValue = System.Decimal.Zero
            'columncenter_StornoNone
            Me.columncenter_StornoNone.DefaultValue = CType(false,Boolean)
            'columncenter_StornoInc
            Me.columncenter_StornoInc.DefaultValue = CType(false,Boolean)
            'columncenter_StornoAdd
            Me.columncenter_StornoAdd.DefaultValue = CType(false,Boolean)
            'columncenter_CurrencyEnabled
            Me.columncenter_CurrencyEnabled.DefaultValue = CType(false,Boolean)
            'columncenter_ReceiptRequired
            Me.columncenter_ReceiptRequired.DefaultValue = CType(false,Boolean)
            'columncenter_DetailedInvoice
            Me.columncenter_DetailedInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_ShowPaymentInvoice
            Me.columncenter_ShowPaymentInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_ShowMite
            Me.columncenter_ShowMite.DefaultValue = CType(false,Boolean)
            'columncenter_defaultcurrency_UniId
            Me.columncenter_defaultcurrency_UniId.DefaultValue = CType(0,Integer)
            'columncenter_bookkeeper_UniId
            Me.columncenter_bookkeeper_UniId.DefaultValue = CType(0,Integer)
            'columncenter_CRSFilePath
            Me.columncenter_CRSFilePath.DefaultValue = ""
            'columncenter_NUraIP
            Me.columncenter_NUraIP.DefaultValue = ""
            'columncenter_FinancialClose
            Me.columncenter_FinancialClose.DefaultValue = CType(false,Boolean)
            'columncenter_Lock
            Me.columncenter_Lock.DefaultValue = CType(false,Boolean)
            'columncenter_VersionMajor
            Me.columncenter_VersionMajor.DefaultValue = CType(0,Byte)
            'columncenter_VersionMinor
            Me.columncenter_VersionMinor.DefaultValue = CType(0,Byte)
            'columncenter_VersionBuild
            Me.columncenter_VersionBuild.DefaultValue = CType(0,Byte)
            'columncenter_PdfFilesPath
            Me.columncenter_PdfFilesPath.DefaultValue = ""
            'columncenter_BookKeepingMarkDelivered
            Me.columncenter_BookKeepingMarkDelivered.DefaultValue = CType(false,Boolean)
            'columncenter_UsePartnerBookingCode
            Me.columncenter_UsePartnerBookingCode.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceAdvance
            Me.columncenter_InvoiceAdvance.DefaultValue = CType(false,Boolean)
            'columncenter_InvoicePaymentrequest
            Me.columncenter_InvoicePaymentrequest.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceOppress
            Me.columncenter_InvoiceOppress.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceNumberYearly
            Me.columncenter_InvoiceNumberYearly.DefaultValue = CType(false,Boolean)
            'columncenter_CashReceiptNumberYearly
            Me.columncenter_CashReceiptNumberYearly.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceMargin
            Me.columncenter_InvoiceMargin.DefaultValue = CType(false,Boolean)
            'columncenter_ClientCodeIsNumber
            Me.columncenter_ClientCodeIsNumber.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceCheckFulFilment
            Me.columncenter_InvoiceCheckFulFilment.DefaultValue = CType(false,Boolean)
            'columncenter_GenerateDays
            Me.columncenter_GenerateDays.DefaultValue = CType(0,Byte)
            'columncenter_Ticket
            Me.columncenter_Ticket.DefaultValue = CType(false,Boolean)
            'columncenter_Voucher
            Me.columncenter_Voucher.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceWithoutInsurance
            Me.columncenter_InvoiceWithoutInsurance.DefaultValue = CType(false,Boolean)
            'columncenter_DetailedAdvanceInvoice
            Me.columncenter_DetailedAdvanceInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceRequired
            Me.columncenter_InvoiceRequired.DefaultValue = CType(false,Boolean)
            'columncenter_UniqueOrder
            Me.columncenter_UniqueOrder.DefaultValue = CType(false,Boolean)
            'columncenter_UniqueOrderForm
            Me.columncenter_UniqueOrderForm.DefaultValue = CType(false,Boolean)
            'columncenter_UniqueVoucher
            Me.columncenter_UniqueVoucher.DefaultValue = CType(false,Boolean)
            'columncenter_UniqueConfirmation
            Me.columncenter_UniqueConfirmation.DefaultValue = CType(false,Boolean)
            'columncenter_UniqueRequest
            Me.columncenter_UniqueRequest.DefaultValue = CType(false,Boolean)
            'columncenter_CashReceiptandInvoice
            Me.columncenter_CashReceiptandInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceandCashReceipt
            Me.columncenter_InvoiceandCashReceipt.DefaultValue = CType(false,Boolean)
            'columncenter_ManualCashRegister
            Me.columncenter_ManualCashRegister.DefaultValue = CType(false,Boolean)
            'columncenter_CheckonInvoice
            Me.columncenter_CheckonInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_PackageWithGeneralProfit
            Me.columncenter_PackageWithGeneralProfit.DefaultValue = CType(false,Boolean)
            'columncenter_NonPackageWithGeneralProfit
            Me.columncenter_NonPackageWithGeneralProfit.DefaultValue = CType(false,Boolean)
            'columncenter_PackageDiscount
            Me.columncenter_PackageDiscount.DefaultValue = CType(0,Byte)
            'columncenter_CurrencyRateImport
            Me.columncenter_CurrencyRateImport.DefaultValue = CType(false,Boolean)
            'columncenter_ReservationStornoInvoiceAdvance
            Me.columncenter_ReservationStornoInvoiceAdvance.DefaultValue = CType(false,Boolean)
            'columncenter_ReservationStornoInvoice
            Me.columncenter_ReservationStornoInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_GenerateAdvanceInvoice
            Me.columncenter_GenerateAdvanceInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_ModulesCode
            Me.columncenter_ModulesCode.DefaultValue = CType(0,Integer)
            'columncenter_EventLogMonth
            Me.columncenter_EventLogMonth.DefaultValue = CType(6,Integer)
            'columncenter_tokeninvtype_UniId
            Me.columncenter_tokeninvtype_UniId.DefaultValue = CType(2,Integer)
            'columncenter_StornoAddReq
            Me.columncenter_StornoAddReq.DefaultValue = CType(false,Boolean)
            'columncenter_DutyNumber
            Me.columncenter_DutyNumber.DefaultValue = ""
            'columncenter_Collateral
            Me.columncenter_Collateral.DefaultValue = ""
            'columncenter_ProxyHost
            Me.columncenter_ProxyHost.DefaultValue = ""
            'columncenter_ProxyPort
            Me.columncenter_ProxyPort.DefaultValue = CType(0,Integer)
            'columncenter_ProxyLogin
            Me.columncenter_ProxyLogin.DefaultValue = ""
            'columncenter_ProxyPassword
            Me.columncenter_ProxyPassword.DefaultValue = ""
            'columncenter_FlightTicketImport
            Me.columncenter_FlightTicketImport.DefaultValue = CType(false,Boolean)
            'columncenter_UpdateDir
            Me.columncenter_UpdateDir.DefaultValue = ""
            'columncenter_TokenCode
            Me.columncenter_TokenCode.DefaultValue = CType(false,Boolean)
            'columncenter_IndividualCatalogCode
            Me.columncenter_IndividualCatalogCode.DefaultValue = ""
            'columncenter_ReservationRetro
            Me.columncenter_ReservationRetro.DefaultValue = CType(false,Boolean)
            'columncenter_InvoiceClientTransfer
            Me.columncenter_InvoiceClientTransfer.DefaultValue = CType(false,Boolean)
            'columncenter_StornoInvoiceOnResMod
            Me.columncenter_StornoInvoiceOnResMod.DefaultValue = CType(false,Boolean)
            'columncenter_PaymentDeadlineText
            Me.columncenter_PaymentDeadlineText.DefaultValue = ""
            'columncenter_MediaOnReports
            Me.columncenter_MediaOnReports.DefaultValue = CType(false,Boolean)
            'columncenter_InsuranceInvoiceCopy
            Me.columncenter_InsuranceInvoiceCopy.DefaultValue = CType(0,Integer)
            'columncenter_FlightTicketInvoicing
            Me.columncenter_FlightTicketInvoicing.DefaultValue = CType(true,Boolean)
            'columncenter_StornoDays
            Me.columncenter_StornoDays.DefaultValue = CType(0,Short)
            'columncenter_PaqReqUseContractPrice
            Me.columncenter_PaqReqUseContractPrice.DefaultValue = CType(false,Boolean)
            'columncenter_StornoMustPrint
            Me.columncenter_StornoMustPrint.DefaultValue = CType(false,Boolean)
            'columncenter_TopMargin
            Me.columncenter_TopMargin.DefaultValue = CType(0,Integer)
            'columncenter_BottomMargin
            Me.columncenter_BottomMargin.DefaultValue = CType(0,Integer)
            'columncenter_LeftMargin
            Me.columncenter_LeftMargin.DefaultValue = CType(0,Integer)
            'columncenter_RightMargin
            Me.columncenter_RightMargin.DefaultValue = CType(0,Integer)
            'columncenter_VoucherDouble
            Me.columncenter_VoucherDouble.DefaultValue = CType(false,Boolean)
            'columncenter_TransDayDiff
            Me.columncenter_TransDayDiff.DefaultValue = CType(0,Integer)
            'columncenter_FTinvoiceNumber
            Me.columncenter_FTinvoiceNumber.DefaultValue = CType(false,Boolean)
            'columncenter_FTinvoicePassanger
            Me.columncenter_FTinvoicePassanger.DefaultValue = CType(false,Boolean)
            'columncenter_FTinvoiceRealizeService
            Me.columncenter_FTinvoiceRealizeService.DefaultValue = CType(false,Boolean)
            'columncenter_FTinvoicePretence
            Me.columncenter_FTinvoicePretence.DefaultValue = CType(false,Boolean)
            'columncenter_FTinvoiceAsk
            Me.columncenter_FTinvoiceAsk.DefaultValue = CType(false,Boolean)
            'columncenter_FTRegFeeToPrice
            Me.columncenter_FTRegFeeToPrice.DefaultValue = CType(false,Boolean)
            'columncenter_FTRegFeeToTAX
            Me.columncenter_FTRegFeeToTAX.DefaultValue = CType(false,Boolean)
            'columncenter_FTRegFeeSeparate
            Me.columncenter_FTRegFeeSeparate.DefaultValue = CType(false,Boolean)
            'columncenter_ftpricerealserv_TechId
            Me.columncenter_ftpricerealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_fttaxrealserv_TechId
            Me.columncenter_fttaxrealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_ftregfeerealserv_TechId
            Me.columncenter_ftregfeerealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_fthandlingfeerealserv_TechId
            Me.columncenter_fthandlingfeerealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_InvoiceInHeader
            Me.columncenter_InvoiceInHeader.DefaultValue = CType(false,Boolean)
            'columncenter_ServiceCommentOnContract
            Me.columncenter_ServiceCommentOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_CheckSupplierNumber
            Me.columncenter_CheckSupplierNumber.DefaultValue = CType(true,Boolean)
            'columncenter_Accompic_Url
            Me.columncenter_Accompic_Url.DefaultValue = ""
            'columncenter_PaypromptTextOnReservation
            Me.columncenter_PaypromptTextOnReservation.DefaultValue = CType(true,Boolean)
            'columncenter_inv_PriceIsZero
            Me.columncenter_inv_PriceIsZero.DefaultValue = CType(false,Boolean)
            'columncenter_GenerateInvoiceWithBrokerage
            Me.columncenter_GenerateInvoiceWithBrokerage.DefaultValue = CType(false,Boolean)
            'columncenter_tokenstat_UniId_OnInvoice
            Me.columncenter_tokenstat_UniId_OnInvoice.DefaultValue = CType(0,Integer)
            'columncenter_tokenstat_UniId_OnReceipt
            Me.columncenter_tokenstat_UniId_OnReceipt.DefaultValue = CType(0,Integer)
            'columncenter_FTInvoiceRoute
            Me.columncenter_FTInvoiceRoute.DefaultValue = CType(false,Boolean)
            'columncenter_FTInvoiceComment
            Me.columncenter_FTInvoiceComment.DefaultValue = CType(false,Boolean)
            'columncenter_ftdiscountrealserv_TechId
            Me.columncenter_ftdiscountrealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_FTDiscountToPrice
            Me.columncenter_FTDiscountToPrice.DefaultValue = CType(false,Boolean)
            'columncenter_FTDiscountSeparate
            Me.columncenter_FTDiscountSeparate.DefaultValue = CType(false,Boolean)
            'columncenter_UseCorrectionInvoice
            Me.columncenter_UseCorrectionInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_DefaultFT_office_TechId
            Me.columncenter_DefaultFT_office_TechId.DefaultValue = CType(0,Integer)
            'columncenter_ReservationMustInsured
            Me.columncenter_ReservationMustInsured.DefaultValue = CType(false,Boolean)
            'columncenter_InsuranceInvoicePassengerName
            Me.columncenter_InsuranceInvoicePassengerName.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoiceRealizeService
            Me.columncenter_FPinvoiceRealizeService.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoiceNumber
            Me.columncenter_FPinvoiceNumber.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoicePassanger
            Me.columncenter_FPinvoicePassanger.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoiceAirline
            Me.columncenter_FPinvoiceAirline.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoiceRoute
            Me.columncenter_FPinvoiceRoute.DefaultValue = CType(false,Boolean)
            'columncenter_FPinvoiceAsk
            Me.columncenter_FPinvoiceAsk.DefaultValue = CType(false,Boolean)
            'columncenter_XAirplusTextOnInvoice
            Me.columncenter_XAirplusTextOnInvoice.DefaultValue = ""
            'columncenter_RouteToComment
            Me.columncenter_RouteToComment.DefaultValue = CType(false,Boolean)
            'columncenter_EuromondialFrom
            Me.columncenter_EuromondialFrom.DefaultValue = ""
            'columncenter_EuromondialEmail
            Me.columncenter_EuromondialEmail.DefaultValue = ""
            'columncenter_EuromondialSubject
            Me.columncenter_EuromondialSubject.DefaultValue = ""
            'columncenter_VATDetailVisible
            Me.columncenter_VATDetailVisible.DefaultValue = CType(true,Boolean)
            'columncenter_ExitInvoiceIfHaveCashreceipt
            Me.columncenter_ExitInvoiceIfHaveCashreceipt.DefaultValue = CType(false,Boolean)
            'columncenter_DefaultRegistrationFee
            Me.columncenter_DefaultRegistrationFee.DefaultValue = System.Decimal.Zero
            'columncenter_DefaultHandlingFee
            Me.columncenter_DefaultHandlingFee.DefaultValue = System.Decimal.Zero
            'columncenter_DefaultStornoInsInvPaymode_UniId
            Me.columncenter_DefaultStornoInsInvPaymode_UniId.DefaultValue = CType(0,Integer)
            'columncenter_EInvoiceServerTimeout
            Me.columncenter_EInvoiceServerTimeout.DefaultValue = CType(0,Integer)
            'columncenter_EInvoiceEMailAccess
            Me.columncenter_EInvoiceEMailAccess.DefaultValue = ""
            'columncenter_ResClientOnOrder
            Me.columncenter_ResClientOnOrder.DefaultValue = CType(false,Boolean)
            'columncenter_ImportUser_TechId
            Me.columncenter_ImportUser_TechId.DefaultValue = CType(0,Integer)
            'columncenter_IsPassengerAddressOnOrder
            Me.columncenter_IsPassengerAddressOnOrder.DefaultValue = CType(false,Boolean)
            'columncenter_DeadlineDateDifference
            Me.columncenter_DeadlineDateDifference.DefaultValue = CType(0,Integer)
            'columncenter_ConnectionTimeout
            Me.columncenter_ConnectionTimeout.DefaultValue = CType(30,Integer)
            'columncenter_MaxAmountB2B
            Me.columncenter_MaxAmountB2B.DefaultValue = CType(0,Integer)
            'columncenter_MaxAmountB2C
            Me.columncenter_MaxAmountB2C.DefaultValue = CType(0,Integer)
            'columncenter_user_TechId_B2B
            Me.columncenter_user_TechId_B2B.DefaultValue = CType(0,Integer)
            'columncenter_user_TechId_B2C
            Me.columncenter_user_TechId_B2C.DefaultValue = CType(0,Integer)
            'columncenter_EInvoiceTestMode
            Me.columncenter_EInvoiceTestMode.DefaultValue = CType(false,Boolean)
            'columncenter_ChangeAccentOnSuiteTicket
            Me.columncenter_ChangeAccentOnSuiteTicket.DefaultValue = CType(false,Boolean)
            'columncenter_EInvoiceCertificateKeyID
            Me.columncenter_EInvoiceCertificateKeyID.DefaultValue = ""
            'columncenter_EInvoiceEmailSubject
            Me.columncenter_EInvoiceEmailSubject.DefaultValue = ""
            'columncenter_EInvoiceTemplateId
            Me.columncenter_EInvoiceTemplateId.DefaultValue = CType(0,Integer)
            'columncenter_CommandTimeoutBackup
            Me.columncenter_CommandTimeoutBackup.DefaultValue = CType(360,Integer)
            'columncenter_ProgramCommentOnContract
            Me.columncenter_ProgramCommentOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_PassengerOnInvoiceComment
            Me.columncenter_PassengerOnInvoiceComment.DefaultValue = CType(false,Boolean)
            'columncenter_ShowAdvanceInvoicesOnCustomerInvoice
            Me.columncenter_ShowAdvanceInvoicesOnCustomerInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_VoucherDoubleUnique
            Me.columncenter_VoucherDoubleUnique.DefaultValue = CType(false,Boolean)
            'columncenter_Realserv_NameChangable
            Me.columncenter_Realserv_NameChangable.DefaultValue = CType(false,Boolean)
            'columncenter_defaultcurrency_UniId_ApplyOnSeveralReservation
            Me.columncenter_defaultcurrency_UniId_ApplyOnSeveralReservation.DefaultValue = CType(false,Boolean)
            'columncenter_IsSupplierPretenceMustSet
            Me.columncenter_IsSupplierPretenceMustSet.DefaultValue = CType(false,Boolean)
            'columncenter_DisplayPaymentTimingOnContract
            Me.columncenter_DisplayPaymentTimingOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_DisplayPaymentTimingOnConfirmation
            Me.columncenter_DisplayPaymentTimingOnConfirmation.DefaultValue = CType(false,Boolean)
            'columncenter_ShowTranslineCommentOnContract
            Me.columncenter_ShowTranslineCommentOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_ClientCodeIsManual
            Me.columncenter_ClientCodeIsManual.DefaultValue = CType(false,Boolean)
            'columncenter_EInvoiceEmailSubjectEnglish
            Me.columncenter_EInvoiceEmailSubjectEnglish.DefaultValue = ""
            'columncenter_EInvoiceTemplateIdEnglish
            Me.columncenter_EInvoiceTemplateIdEnglish.DefaultValue = CType(0,Integer)
            'columncenter_EInvoiceLanguageCodeEnglish
            Me.columncenter_EInvoiceLanguageCodeEnglish.DefaultValue = ""
            'columncenter_fpservicefeerealserv_TechId
            Me.columncenter_fpservicefeerealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_fptaxrealserv_TechId
            Me.columncenter_fptaxrealserv_TechId.DefaultValue = CType(0,Integer)
            'columncenter_FPTaxSeparate
            Me.columncenter_FPTaxSeparate.DefaultValue = CType(false,Boolean)
            'columncenter_FPServiceFeeSeparate
            Me.columncenter_FPServiceFeeSeparate.DefaultValue = CType(false,Boolean)
            'columncenter_ChangeTicketPriceAndTaxModify
            Me.columncenter_ChangeTicketPriceAndTaxModify.DefaultValue = CType(false,Boolean)
            'columncenter_ShowCurrRateFulfillOnInvoice
            Me.columncenter_ShowCurrRateFulfillOnInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_PremiumInvoiceDefaultPaymodeUniId
            Me.columncenter_PremiumInvoiceDefaultPaymodeUniId.DefaultValue = CType(0,Integer)
            'columncenter_IsEInvoiceSzamlakozpont
            Me.columncenter_IsEInvoiceSzamlakozpont.DefaultValue = CType(true,Boolean)
            'columncenter_EInvoiceSzamlakozpont_Email
            Me.columncenter_EInvoiceSzamlakozpont_Email.DefaultValue = ""
            'columncenter_EInvoiceSzamlakozpont_Hashcode
            Me.columncenter_EInvoiceSzamlakozpont_Hashcode.DefaultValue = ""
            'columncenter_PaypromptEmail
            Me.columncenter_PaypromptEmail.DefaultValue = ""
            'columncenter_IsReservationAccomodationMustSet
            Me.columncenter_IsReservationAccomodationMustSet.DefaultValue = CType(false,Boolean)
            'columncenter_IsReservationMediaMustSet
            Me.columncenter_IsReservationMediaMustSet.DefaultValue = CType(false,Boolean)
            'columncenter_IsClientFromClientTable
            Me.columncenter_IsClientFromClientTable.DefaultValue = CType(false,Boolean)
            'columncenter_IsClientPretenceNumberGenerate
            Me.columncenter_IsClientPretenceNumberGenerate.DefaultValue = CType(false,Boolean)
            'columncenter_CustomerPreteceNumberPrefix
            Me.columncenter_CustomerPreteceNumberPrefix.DefaultValue = ""
            'columncenter_SupplierPreteceNumberPrefix
            Me.columncenter_SupplierPreteceNumberPrefix.DefaultValue = ""
            'columncenter_ClientPretenceNumberLength
            Me.columncenter_ClientPretenceNumberLength.DefaultValue = CType(0,Integer)
            'columncenter_SupplierNumberYearly
            Me.columncenter_SupplierNumberYearly.DefaultValue = CType(true,Boolean)
            'columncenter_InvoiceGenerateOwnOffice
            Me.columncenter_InvoiceGenerateOwnOffice.DefaultValue = CType(false,Boolean)
            'columncenter_BookeepingInvoiceSupplierFilterDate
            Me.columncenter_BookeepingInvoiceSupplierFilterDate.DefaultValue = CType(0,Integer)
            'columncenter_FlightTicketInvoiceingType
            Me.columncenter_FlightTicketInvoiceingType.DefaultValue = CType(false,Boolean)
            'columncenter_IsRevolutionPackageDeliver
            Me.columncenter_IsRevolutionPackageDeliver.DefaultValue = CType(false,Boolean)
            'columncenter_NotPremiumPriceOnSupplier
            Me.columncenter_NotPremiumPriceOnSupplier.DefaultValue = CType(false,Boolean)
            'columncenter_IsFapadPassengerFromPassenger
            Me.columncenter_IsFapadPassengerFromPassenger.DefaultValue = CType(false,Boolean)
            'columncenter_IsCRSPaymodePositionNumber
            Me.columncenter_IsCRSPaymodePositionNumber.DefaultValue = CType(false,Boolean)
            'columncenter_IsPassengerCertNumberOnConfirmation
            Me.columncenter_IsPassengerCertNumberOnConfirmation.DefaultValue = CType(true,Boolean)
            'columncenter_IsPassengerMobileOnConfirmation
            Me.columncenter_IsPassengerMobileOnConfirmation.DefaultValue = CType(false,Boolean)
            'columncenter_DocumentAttachmentsPathBegin
            Me.columncenter_DocumentAttachmentsPathBegin.DefaultValue = ""
            'columncenter_IsPrinterUserOnTicket
            Me.columncenter_IsPrinterUserOnTicket.DefaultValue = CType(false,Boolean)
            'columncenter_IsInvoicesOnContract
            Me.columncenter_IsInvoicesOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_IsRoomCountOnContract
            Me.columncenter_IsRoomCountOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_CalendarSendingCalendarUri
            Me.columncenter_CalendarSendingCalendarUri.DefaultValue = ""
            'columncenter_CalendarSendingUsername
            Me.columncenter_CalendarSendingUsername.DefaultValue = ""
            'columncenter_CalendarSendingPassword
            Me.columncenter_CalendarSendingPassword.DefaultValue = ""
            'columncenter_SMSSendingRecipient
            Me.columncenter_SMSSendingRecipient.DefaultValue = ""
            'columncenter_IsCashregPrefixOnBizonylat
            Me.columncenter_IsCashregPrefixOnBizonylat.DefaultValue = CType(false,Boolean)
            'columncenter_DisplayPaymentTimingOnUniqueConfirmation
            Me.columncenter_DisplayPaymentTimingOnUniqueConfirmation.DefaultValue = CType(false,Boolean)
            'columncenter_SMSSendingPort
            Me.columncenter_SMSSendingPort.DefaultValue = ""
            'columncenter_IsAccomNameOnContract
            Me.columncenter_IsAccomNameOnContract.DefaultValue = CType(false,Boolean)
            'columncenter_AdvancementPercent
            Me.columncenter_AdvancementPercent.DefaultValue = CType(0,Integer)
            'columncenter_AdvancementDateDifference
            Me.columncenter_AdvancementDateDifference.DefaultValue = CType(0,Integer)
            'columncenter_SMTPSSL
            Me.columncenter_SMTPSSL.DefaultValue = CType(false,Boolean)
            'columncenter_IsHufPriceOnPaymentRequestExterior
            Me.columncenter_IsHufPriceOnPaymentRequestExterior.DefaultValue = CType(false,Boolean)
            'columncenter_IsResNumberOnInvoice
            Me.columncenter_IsResNumberOnInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_RevolutionClientCodePrefix
            Me.columncenter_RevolutionClientCodePrefix.DefaultValue = ""
            'columncenter_LibraServerNameTest
            Me.columncenter_LibraServerNameTest.DefaultValue = ""
            'columncenter_LibraServerNameLive
            Me.columncenter_LibraServerNameLive.DefaultValue = ""
            'columncenter_LibraUsername
            Me.columncenter_LibraUsername.DefaultValue = ""
            'columncenter_LibraPassword
            Me.columncenter_LibraPassword.DefaultValue = ""
            'columncenter_LibraStartSessionDB
            Me.columncenter_LibraStartSessionDB.DefaultValue = ""
            'columncenter_LibraPldDBTest
            Me.columncenter_LibraPldDBTest.DefaultValue = ""
            'columncenter_LibraPldDBLive
            Me.columncenter_LibraPldDBLive.DefaultValue = ""
            'columncenter_LibraTest
            Me.columncenter_LibraTest.DefaultValue = CType(true,Boolean)
            'columncenter_HideDiscountTextOnInvoice
            Me.columncenter_HideDiscountTextOnInvoice.DefaultValue = CType(false,Boolean)
            'columncenter_ObtevioID
            Me.columncenter_ObtevioID.DefaultValue = ""
            'columncenter_ObtevioFrom
            Me.columncenter_ObtevioFrom.DefaultValue = ""
            'columncenter_ObtevioTo
            Me.columncenter_ObtevioTo.DefaultValue = ""
            'columncenter_ObtevioSubject
            Me.columncenter_ObtevioSubject.DefaultValue = ""
            'columncenter_IsServPriceNameOnEnglishContractDetail
            Me.columncenter_IsServPriceNameOnEnglishContractDetail.DefaultValue = CType(false,Boolean)
            'columncenter_ObtevioWSUsername
            Me.columncenter_ObtevioWSUsername.DefaultValue = ""
            'columncenter_ObtevioWSPassword
            Me.columncenter_ObtevioWSPassword.DefaultValue = ""
            'columncenter_ObtevioWSIsTest
            Me.columncenter_ObtevioWSIsTest.DefaultValue = CType(true,Boolean)
            'columncenter_IsCouponCodeIfMediaSet
            Me.columncenter_IsCouponCodeIfMediaSet.DefaultValue = CType(false,Boolean)
            'columncenter_tokenstat_UniId_OnGenerateAtReservationStorno
            Me.columncenter_tokenstat_UniId_OnGenerateAtReservationStorno.DefaultValue = CType(0,Integer)
            'columncenter_IsSetOrganizationStatusManually
            Me.columncenter_IsSetOrganizationStatusManually.DefaultValue = CType(false,Boolean)
            'columncenter_RevolutionBankCashreceiptFilterDateIsBankReceiptDate
            Me.columncenter_RevolutionBankCashreceiptFilterDateIsBankReceiptDate.DefaultValue = CType(false,Boolean)
            'columncenter_ObtevioWSClientCode
            Me.columncenter_ObtevioWSClientCode.DefaultValue = ""
            'columncenter_WebReservationReceiveURL
            Me.columncenter_WebReservationReceiveURL.DefaultValue = ""
            'columncenter_WebReservationAnswerURL
            Me.columncenter_WebReservationAnswerURL.DefaultValue = ""
            'columncenter_WebCashreceiptSendURL
            Me.columncenter_WebCashreceiptSendURL.DefaultValue = ""
            'columncenter_InsuranceInvoiceDefaultMedia_UniId
            Me.columncenter_InsuranceInvoiceDefaultMedia_UniId.DefaultValue = CType(0,Integer)
            'columncenter_FlightTicketAmadeusImportAlwaysHUF
            Me.columncenter_FlightTicketAmadeusImportAlwaysHUF.DefaultValue = CType(false,Boolean)
            'columncenter_FlightTicketGalileoRefundMinus
            Me.columncenter_FlightTicketGalileoRefundMinus.DefaultValue = CType(false,Boolean)
            'columncenter_FlightTicketExchangeTAXChangeReadIn
            Me.columncenter_FlightTicketExchangeTAXChangeReadIn.DefaultValue = CType(false,Boolean)
            'columncenter_ObtevioInsuranceSending
            Me.columncenter_ObtevioInsuranceSending.DefaultValue = CType(false,Boolean)
            'columncenter_WebCashReceiptReceiveURL
            Me.columncenter_WebCashReceiptReceiveURL.DefaultValue = ""
            'columncenter_WebCashReceiptAnswerURL
            Me.columncenter_WebCashReceiptAnswerURL.DefaultValue = ""
        End Sub
        
    End Class
    
End Class

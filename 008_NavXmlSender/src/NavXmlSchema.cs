using System;
using System.CodeDom.Compiler;
using System.Xml.Serialization;

// Classes of the online-invoice API v3.0 schemas (common, api, base and data namespaces) that the
// request builders, the invoice builders, the responses and the parsers use. Only the members those
// callers read or write are declared; elements are in the order the schemas give them.

#region common (http://schemas.nav.gov.hu/NTCA/1.0/common)

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
public class BasicHeaderType
{
    public string requestId { get; set; }
    public string timestamp { get; set; }
    public string requestVersion { get; set; }
    public string headerVersion { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
public class UserHeaderType
{
    public string login { get; set; }
    public CryptoType passwordHash { get; set; }
    public string taxNumber { get; set; }
    public CryptoType requestSignature { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
public class CryptoType
{
    [XmlAttribute]
    public string cryptoType { get; set; }

    [XmlText]
    public string Value { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
public class BasicResultType
{
    public FunctionCodeType funcCode { get; set; }
    public string errorCode { get; set; }
    public string message { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common", IsNullable = false)]
public class GeneralExceptionResponse : BasicResultType
{
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
public class TechnicalValidationResultType
{
    public TechnicalResultCodeType validationResultCode { get; set; }
    public string validationErrorCode { get; set; }
    public string message { get; set; }
}

#endregion

#region api (http://schemas.nav.gov.hu/OSA/3.0/api)

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class BasicOnlineInvoiceRequestType
{
    [XmlElement(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
    public BasicHeaderType header { get; set; }

    [XmlElement(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
    public UserHeaderType user { get; set; }

    public SoftwareType software { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class SoftwareType
{
    public string softwareId { get; set; }
    public string softwareName { get; set; }
    public SoftwareOperationType softwareOperation { get; set; }
    public string softwareMainVersion { get; set; }
    public string softwareDevName { get; set; }
    public string softwareDevContact { get; set; }
    public string softwareDevCountryCode { get; set; }
    public string softwareDevTaxNumber { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class TokenExchangeRequest : BasicOnlineInvoiceRequestType
{
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class ManageInvoiceRequest : BasicOnlineInvoiceRequestType
{
    public string exchangeToken { get; set; }
    public InvoiceOperationListType invoiceOperations { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class InvoiceOperationListType
{
    public bool compressedContent { get; set; }

    [XmlElement("invoiceOperation")]
    public InvoiceOperationType[] invoiceOperation { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class InvoiceOperationType
{
    public int index { get; set; }
    public ManageInvoiceOperationType invoiceOperation { get; set; }

    [XmlElement(DataType = "base64Binary")]
    public byte[] invoiceData { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class QueryTransactionStatusRequest : BasicOnlineInvoiceRequestType
{
    public string transactionId { get; set; }
    public bool returnOriginalRequest { get; set; }

    [XmlIgnore]
    public bool returnOriginalRequestSpecified { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class QueryInvoiceDataRequest : BasicOnlineInvoiceRequestType
{
    public InvoiceNumberQueryType invoiceNumberQuery { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class InvoiceNumberQueryType
{
    public string invoiceNumber { get; set; }
    public InvoiceDirectionType invoiceDirection { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class BasicOnlineInvoiceResponseType
{
    [XmlElement(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
    public BasicHeaderType header { get; set; }

    [XmlElement(Namespace = "http://schemas.nav.gov.hu/NTCA/1.0/common")]
    public BasicResultType result { get; set; }

    public SoftwareType software { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class GeneralErrorResponse : BasicOnlineInvoiceResponseType
{
    [XmlElement("technicalValidationMessages")]
    public TechnicalValidationResultType[] technicalValidationMessages { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class TokenExchangeResponse : BasicOnlineInvoiceResponseType
{
    [XmlElement(DataType = "base64Binary")]
    public byte[] encodedExchangeToken { get; set; }
    public DateTime tokenValidityFrom { get; set; }
    public DateTime tokenValidityTo { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class ManageInvoiceResponse : BasicOnlineInvoiceResponseType
{
    public string transactionId { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class QueryTransactionStatusResponse : BasicOnlineInvoiceResponseType
{
    public ProcessingResultListType processingResults { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class ProcessingResultListType
{
    [XmlElement("processingResult")]
    public ProcessingResultType[] processingResult { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class ProcessingResultType
{
    public int index { get; set; }
    public InvoiceStatusType invoiceStatus { get; set; }

    [XmlElement("technicalValidationMessages")]
    public TechnicalValidationResultType[] technicalValidationMessages { get; set; }

    [XmlElement("businessValidationMessages")]
    public BusinessValidationResultType[] businessValidationMessages { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class BusinessValidationResultType
{
    public BusinessResultCodeType validationResultCode { get; set; }
    public string validationErrorCode { get; set; }
    public string message { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api", IsNullable = false)]
public class QueryInvoiceDataResponse : BasicOnlineInvoiceResponseType
{
    public InvoiceDataResultType invoiceDataResult { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/api")]
public class InvoiceDataResultType
{
    [XmlElement(DataType = "base64Binary")]
    public byte[] invoiceData { get; set; }
}

#endregion

#region base (http://schemas.nav.gov.hu/OSA/3.0/base)

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/base")]
public class TaxNumberType
{
    public string taxpayerId { get; set; }
    public string vatCode { get; set; }
    public string countyCode { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/base")]
public class AddressType
{
    [XmlElement("simpleAddress")]
    public SimpleAddressType Item { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/base")]
public class SimpleAddressType
{
    public string countryCode { get; set; }
    public string postalCode { get; set; }
    public string city { get; set; }
    public string additionalAddressDetail { get; set; }
}

#endregion

#region data (http://schemas.nav.gov.hu/OSA/3.0/data)

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(AnonymousType = true, Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
[XmlRoot(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data", IsNullable = false)]
public class InvoiceData
{
    public string invoiceNumber { get; set; }

    [XmlElement(DataType = "date")]
    public DateTime invoiceIssueDate { get; set; }

    public bool completenessIndicator { get; set; }
    public InvoiceMainType invoiceMain { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class InvoiceMainType
{
    [XmlElement("invoice")]
    public InvoiceType[] Items { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class InvoiceType
{
    public InvoiceReferenceType invoiceReference { get; set; }
    public InvoiceHeadType invoiceHead { get; set; }
    public LinesType invoiceLines { get; set; }
    public SummaryType invoiceSummary { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class InvoiceReferenceType
{
    public string originalInvoiceNumber { get; set; }
    public bool modifyWithoutMaster { get; set; }
    public int modificationIndex { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class InvoiceHeadType
{
    public SupplierInfoType supplierInfo { get; set; }
    public CustomerInfoType customerInfo { get; set; }
    public InvoiceDetailType invoiceDetail { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class SupplierInfoType
{
    public TaxNumberType supplierTaxNumber { get; set; }
    public string supplierName { get; set; }
    public AddressType supplierAddress { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class CustomerInfoType
{
    public CustomerVatStatusType customerVatStatus { get; set; }
    public CustomerVatDataType customerVatData { get; set; }
    public string customerName { get; set; }
    public AddressType customerAddress { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class CustomerVatDataType
{
    [XmlElement("communityVatNumber", typeof(string))]
    [XmlElement("customerTaxNumber", typeof(CustomerTaxNumberType))]
    [XmlElement("thirdStateTaxId", typeof(string))]
    [XmlChoiceIdentifier("ItemElementName")]
    public object Item { get; set; }

    [XmlIgnore]
    public ItemChoiceType ItemElementName { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class CustomerTaxNumberType : TaxNumberType
{
    public TaxNumberType groupMemberTaxNumber { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class InvoiceDetailType
{
    public InvoiceCategoryType invoiceCategory { get; set; }

    [XmlElement(DataType = "date")]
    public DateTime invoiceDeliveryDate { get; set; }

    [XmlElement(DataType = "date")]
    public DateTime invoiceAccountingDeliveryDate { get; set; }

    [XmlIgnore]
    public bool invoiceAccountingDeliveryDateSpecified { get; set; }

    public string currencyCode { get; set; }
    public decimal exchangeRate { get; set; }
    public PaymentMethodType paymentMethod { get; set; }

    [XmlIgnore]
    public bool paymentMethodSpecified { get; set; }

    [XmlElement(DataType = "date")]
    public DateTime paymentDate { get; set; }

    [XmlIgnore]
    public bool paymentDateSpecified { get; set; }

    public InvoiceAppearanceType invoiceAppearance { get; set; }
    public ConventionalInvoiceInfoType conventionalInvoiceInfo { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class ConventionalInvoiceInfoType
{
    [XmlArrayItem("contractNumber", IsNullable = false)]
    public string[] contractNumbers { get; set; }

    [XmlArrayItem("projectNumber", IsNullable = false)]
    public string[] projectNumbers { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LinesType
{
    public bool mergedItemIndicator { get; set; }

    [XmlElement("line")]
    public LineType[] line { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineType
{
    [XmlElement(DataType = "nonNegativeInteger")]
    public string lineNumber { get; set; }

    public LineModificationReferenceType lineModificationReference { get; set; }
    public AdvanceDataType advanceData { get; set; }
    public bool lineExpressionIndicator { get; set; }
    public string lineDescription { get; set; }
    public decimal quantity { get; set; }

    [XmlIgnore]
    public bool quantitySpecified { get; set; }

    public UnitOfMeasureType unitOfMeasure { get; set; }

    [XmlIgnore]
    public bool unitOfMeasureSpecified { get; set; }

    public string unitOfMeasureOwn { get; set; }
    public decimal unitPrice { get; set; }

    [XmlIgnore]
    public bool unitPriceSpecified { get; set; }

    public decimal unitPriceHUF { get; set; }

    [XmlIgnore]
    public bool unitPriceHUFSpecified { get; set; }

    [XmlElement("lineAmountsNormal")]
    public LineAmountsNormalType Item { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineModificationReferenceType
{
    [XmlElement(DataType = "nonNegativeInteger")]
    public string lineNumberReference { get; set; }

    public LineOperationType lineOperation { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class AdvanceDataType
{
    public bool advanceIndicator { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineAmountsNormalType
{
    public LineNetAmountDataType lineNetAmountData { get; set; }
    public VatRateType lineVatRate { get; set; }
    public LineVatDataType lineVatData { get; set; }
    public LineGrossAmountDataType lineGrossAmountData { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineNetAmountDataType
{
    public decimal lineNetAmount { get; set; }
    public decimal lineNetAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineVatDataType
{
    public decimal lineVatAmount { get; set; }
    public decimal lineVatAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class LineGrossAmountDataType
{
    public decimal lineGrossAmountNormal { get; set; }
    public decimal lineGrossAmountNormalHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class VatRateType
{
    [XmlElement("marginSchemeIndicator", typeof(MarginSchemeType))]
    [XmlElement("noVatCharge", typeof(bool))]
    [XmlElement("vatContent", typeof(decimal))]
    [XmlElement("vatDomesticReverseCharge", typeof(bool))]
    [XmlElement("vatExemption", typeof(DetailedReasonType))]
    [XmlElement("vatOutOfScope", typeof(DetailedReasonType))]
    [XmlElement("vatPercentage", typeof(decimal))]
    [XmlChoiceIdentifier("ItemElementName")]
    public object Item { get; set; }

    [XmlIgnore]
    public ItemChoiceType2 ItemElementName { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class DetailedReasonType
{
    public string @case { get; set; }
    public string reason { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class SummaryType
{
    [XmlElement("summaryNormal")]
    public SummaryNormalType[] Items { get; set; }

    public SummaryGrossDataType summaryGrossData { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class SummaryNormalType
{
    [XmlElement("summaryByVatRate")]
    public SummaryByVatRateType[] summaryByVatRate { get; set; }

    public decimal invoiceNetAmount { get; set; }
    public decimal invoiceNetAmountHUF { get; set; }
    public decimal invoiceVatAmount { get; set; }
    public decimal invoiceVatAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class SummaryByVatRateType
{
    public VatRateType vatRate { get; set; }
    public VatRateNetDataType vatRateNetData { get; set; }
    public VatRateVatDataType vatRateVatData { get; set; }
    public VatRateGrossDataType vatRateGrossData { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class VatRateNetDataType
{
    public decimal vatRateNetAmount { get; set; }
    public decimal vatRateNetAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class VatRateVatDataType
{
    public decimal vatRateVatAmount { get; set; }
    public decimal vatRateVatAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class VatRateGrossDataType
{
    public decimal vatRateGrossAmount { get; set; }
    public decimal vatRateGrossAmountHUF { get; set; }
}

[Serializable]
[GeneratedCode("xsd", "4.0.30319.1")]
[XmlType(Namespace = "http://schemas.nav.gov.hu/OSA/3.0/data")]
public class SummaryGrossDataType
{
    public decimal invoiceGrossAmount { get; set; }
    public decimal invoiceGrossAmountHUF { get; set; }
}

#endregion

/*
 * Turns one invoice row, with its detail and VAT rows, into invoice data XML. BuildInvoice creates
 * the InvoiceData and fills, in order, the storno reference, the head (supplier, customer, invoice
 * details), the lines and the summary, then serializes the result. Line items and per-rate VAT
 * summaries go to the detail and VAT builders created in the constructor. Everything else is read
 * column by column from the row view held by the base class. A missing column or an unconvertible
 * value throws out of BuildInvoice.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using System.Data;

using CaltaVik;

using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlCrypto;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlResponse;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlExtensions;
using NavXmlSender.NavXmlLog;
using NavXmlSender.NavXmlInvoice;

namespace NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder
{
    class NavXmlInvoiceBuilder : NavXmlInvoiceBuilderBase
    {
        // countrycode: HU, 
        // postalcode: nem lehet ures
        private const string DEFAULT_POSTALCODE = "0000";

        private NavXmlInvoiceDetailBuilder invoicedetailbuilder;
        private NavXmlInvoiceVatBuilder invoicevatbuilder;

        /// <summary>
        /// Both helper builders share the row and the storno flag; the detail rows and VAT rows are
        /// handed over untouched.
        /// </summary>
        public NavXmlInvoiceBuilder(DataRowView invoicerow, DataRow[] invdetails, DataRow[] invvats, bool storno):base(invoicerow, storno)
        {
            invoicedetailbuilder = new NavXmlInvoiceDetailBuilder(invoicerow, storno, invdetails);
            invoicevatbuilder = new NavXmlInvoiceVatBuilder(invoicerow, storno, invvats);
        }

        /// <summary>
        /// The returned string is the serialized InvoiceData. A storno whose original still has a
        /// pending status throws from here.
        /// </summary>
        public string BuildInvoice()
        {
                    InvoiceData invoicedata = new InvoiceData();
                    BuildInvoiceData(invoicedata);
                    return NavXmlSerializer.XMLSerialize<InvoiceData>(invoicedata);
        }

        private void BuildInvoiceData(InvoiceData invoicedata)
        {
            InvoiceType invoice = new InvoiceType();

            invoicedata.invoiceMain=new InvoiceMainType();
            invoicedata.invoiceMain.Items = new InvoiceType[] { invoice };

            invoicedata.invoiceNumber = Convert.ToString(invoicerowview["invoiceNumber"]);
            invoicedata.invoiceIssueDate = Convert.ToDateTime(invoicerowview["invoiceIssueDate"]);
            invoicedata.completenessIndicator = false;


            // The reference is built first, so a storno whose original is still pending throws
            // before any other part is built.
            BuildInvoiceReference(invoice);
            BuildInvoiceHead(invoice);
            BuildInvoiceLines(invoice);
            BuildInvoiceSummary(invoice);
        }

        private void BuildInvoiceReference(InvoiceType invoice)
        {
            // Only storno invoices get a reference; for normal invoices invoiceReference stays
            // null.
            if (isstorno) 
            {

                InvoiceReferenceType invoicereference = new InvoiceReferenceType();

                invoicereference.originalInvoiceNumber = Convert.ToString(invoicerowview["navStornozottInvoiceNumber"]);
                // Fixed at 1 for every storno built here.
                invoicereference.modificationIndex = 1;

                // Original never sent: the storno goes without master, and the original's status
                // isn't checked.
                if (Convert.ToBoolean(invoicerowview["navStornozottNotSent"]))
                {
                    invoicereference.modifyWithoutMaster = true;                    
                }
                else
                {
                    String navstatus = Convert.ToString(invoicerowview["navStornozottNavStatus"]);
                    // Any other status, e.g. RECEIVED, PROCESSING or an empty column, stops the
                    // build with NavXmlInvoiceStornoWaitForOriginalStatus.
                    if (navstatus != InvoiceStatusType.ABORTED.ToString() 
                        && navstatus != InvoiceStatusType.DONE.ToString() 
                        && navstatus != NavXmlInvoiceDataType.INVALID_XML.ToString() )
                    {
                        throw new NavXmlInvoiceStornoWaitForOriginalStatus();
                    }
                    // Only DONE gives modifyWithoutMaster false; ABORTED and INVALID_XML both give
                    // true.
                    invoicereference.modifyWithoutMaster = (navstatus == InvoiceStatusType.DONE.ToString()?false:true);

                }           

                invoice.invoiceReference = invoicereference;
            }
        }

        private void BuildInvoiceHead(InvoiceType invoice)
        {
            // Created before the three helpers, and each of them assigns one part of it.
            invoice.invoiceHead = new InvoiceHeadType();

            BuildInvoiceSupplier(invoice);
            BuildInvoiceCustomer(invoice);
            BuildInvoiceHeadData(invoice);

        }

        private void BuildInvoiceSupplier(InvoiceType invoice)
        {
            SupplierInfoType supplierInfo = new SupplierInfoType();

            supplierInfo.supplierName = Convert.ToString(invoicerowview["supplierName"]);
            supplierInfo.supplierTaxNumber = new TaxNumberType();
            FillTaxNumber(
                supplierInfo.supplierTaxNumber,
                Convert.ToString(invoicerowview["supplierTaxNumber"])
                );

            SimpleAddressType supplierAddressSimple = new SimpleAddressType();
            // The supplier's country is always HU; only the customer's country comes from the row.
            supplierAddressSimple.countryCode = "HU";

            string postcode=Convert.ToString(invoicerowview["supplierPostalCode"]);
            supplierAddressSimple.postalCode = postcode == ""?DEFAULT_POSTALCODE: postcode;

            supplierAddressSimple.city = Convert.ToString(invoicerowview["supplierCity"]);
            supplierAddressSimple.additionalAddressDetail = Convert.ToString(invoicerowview["supplierAddress"]);

            supplierInfo.supplierAddress = new AddressType();
            supplierInfo.supplierAddress.Item = supplierAddressSimple;

            invoice.invoiceHead.supplierInfo = supplierInfo;
        }

        private void BuildInvoiceCustomer(InvoiceType invoice)
        {
            CustomerInfoType customerInfo = new CustomerInfoType();

            // Enum.Parse is case-sensitive here and throws ArgumentException for text that isn't a
            // member name, e.g. "domestic" or an empty column.
            customerInfo.customerVatStatus = (CustomerVatStatusType)Enum.Parse(typeof(CustomerVatStatusType), Convert.ToString(invoicerowview["customerVatStatus"]));
            // A private-person customer gets only the status: name, VAT data and address all stay
            // null.
            if (customerInfo.customerVatStatus != CustomerVatStatusType.PRIVATE_PERSON)
            {
                customerInfo.customerName = Convert.ToString(invoicerowview["customerName"]);
                BuildInvoiceCustomerVatData(customerInfo);


                SimpleAddressType customerAddressSimpleType = new SimpleAddressType();

                // Unlike the supplier's, the customer's country code is taken as is, with no
                // default when empty.
                customerAddressSimpleType.countryCode = Convert.ToString(invoicerowview["customerCountryCode"]);

                string postcode = Convert.ToString(invoicerowview["customerPostCode"]);
                customerAddressSimpleType.postalCode = postcode == "" ? DEFAULT_POSTALCODE : postcode;

                customerAddressSimpleType.city = Convert.ToString(invoicerowview["customerCity"]);
                customerAddressSimpleType.additionalAddressDetail = Convert.ToString(invoicerowview["customerAddress"]);

                customerInfo.customerAddress = new AddressType();
                customerInfo.customerAddress.Item = customerAddressSimpleType;

            }

            invoice.invoiceHead.customerInfo = customerInfo;

            /* 
             * customer vat statues
             * 
             * private személy eseten nem lehet egyáltalán cím vagy név
             * 
                customerVatStatus = DOMESTIC, PRIVATE_PERSON, OTHER

                customerVatData: customerTaxNumber (customerGroupMemberTaxNumber-rel),
                communityVatNumber vagy thirdStateTaxId
             */

        }
        /// <summary>
        /// Picks the first non-empty identifier in this order: tax number, community VAT number,
        /// third-state tax id. If all three are empty, customerVatData stays null. The group member
        /// tax number is only read together with a tax number.
        /// </summary>
        private void BuildInvoiceCustomerVatData(CustomerInfoType customerInfo)
        {
            
            if (Convert.ToString(invoicerowview["customerTaxNumber"]).Length > 0)
            {
                CustomerTaxNumberType customerTaxNUmber = new CustomerTaxNumberType();
                FillTaxNumber(customerTaxNUmber, Convert.ToString(invoicerowview["customerTaxNumber"]));

                if (Convert.ToString(invoicerowview["customerGroupMemberTaxNumber"]).Length > 0)
                {
                    customerTaxNUmber.groupMemberTaxNumber = new TaxNumberType();
                    FillTaxNumber(customerTaxNUmber.groupMemberTaxNumber, Convert.ToString(invoicerowview["customerGroupMemberTaxNumber"]));
                }

                customerInfo.customerVatData = new CustomerVatDataType();

                // ItemElementName tells the serializer which choice element Item is written as, so
                // it has to match the kind of value stored in Item.
                customerInfo.customerVatData.ItemElementName = ItemChoiceType.customerTaxNumber; ;
                customerInfo.customerVatData.Item = customerTaxNUmber;

            } else if (Convert.ToString(invoicerowview["communityVatNumber"]).Length > 0)
            {
                customerInfo.customerVatData = new CustomerVatDataType();

                customerInfo.customerVatData.ItemElementName = ItemChoiceType.communityVatNumber;
                customerInfo.customerVatData.Item = Convert.ToString(invoicerowview["communityVatNumber"]);

            } else if (Convert.ToString(invoicerowview["thirdStateTaxId"]).Length > 0)
            {
                customerInfo.customerVatData = new CustomerVatDataType();

                customerInfo.customerVatData.ItemElementName = ItemChoiceType.thirdStateTaxId;
                customerInfo.customerVatData.Item = Convert.ToString(invoicerowview["thirdStateTaxId"]);
            }
        }

        /// <summary>
        /// Splits a hyphenated tax number into its parts. For example, "HU12345678-2-41" gives
        /// taxpayerId "12345678", vatCode "2" and countyCode "41". "12345678" alone fills only
        /// taxpayerId, and any fields after the third are ignored.
        /// </summary>
        private void FillTaxNumber(TaxNumberType taxnumber, string taxnumber_full)
        {
            //'xxxxxxxx-y-zz'

            String[] taxnumber_fields = taxnumber_full.Split(new string[]{"-"}, StringSplitOptions.None);

            taxnumber.taxpayerId = taxnumber_fields[0];
            String hcountrycode = "HU";
            // The HU prefix is stripped from the first field only, and only in upper case.
            if (taxnumber.taxpayerId.StartsWith(hcountrycode))
            {
                taxnumber.taxpayerId = taxnumber.taxpayerId.Substring(hcountrycode.Length);
            }

            if (taxnumber_fields.Length > 1)
            {
                taxnumber.vatCode = taxnumber_fields[1];
            }
            if (taxnumber_fields.Length > 2)
            {
                taxnumber.countyCode = taxnumber_fields[2];
            }
        }

        private void BuildInvoiceHeadData(InvoiceType invoice)
        {
            InvoiceDetailType invoicedetail = new InvoiceDetailType();

            invoicedetail.invoiceCategory = InvoiceCategoryType.NORMAL; //'NORMAL | SIMPLIFIED | AGGREGATE'
            invoicedetail.invoiceDeliveryDate = Convert.ToDateTime(invoicerowview["invoiceDeliveryDate"]);
            invoicedetail.currencyCode = Convert.ToString(invoicerowview["currencyCode"]);
            // The value is read through its string form, so Convert.ToDecimal parses it with the
            // current culture's decimal separator. For example, "1,5" is 1.5 under a Hungarian
            // culture but 15 under an English one.
            invoicedetail.exchangeRate = Convert.ToDecimal(Convert.ToString(invoicerowview["exchangeRate"]));
            
            // The Specified flags make XmlSerializer write these optional elements; without them,
            // paymentMethod and paymentDate would be left out.
            invoicedetail.paymentMethodSpecified = true;
            invoicedetail.paymentMethod = GetPaymentMethod();   //'TRANSFER | CASH | CARD | VOUCHER | OTHER'
                        
            invoicedetail.paymentDateSpecified = true;
            invoicedetail.paymentDate = Convert.ToDateTime(invoicerowview["paymentDate"]);

            // The column must hold a boxed int: the cast throws for DBNull or other numeric types.
            // 0 means paper, and any other id means electronic.
            invoicedetail.invoiceAppearance = 
                ((int)invoicerowview["inv_EInvoiceId"]) == 0
                    ? InvoiceAppearanceType.PAPER
                    : InvoiceAppearanceType.ELECTRONIC;

            // Optional: only a non-null column sets the date and its Specified flag; otherwise the
            // element is omitted.
            if (invoicerowview["invoiceAccountingDeliveryDate"] != DBNull.Value)
            {
                invoicedetail.invoiceAccountingDeliveryDateSpecified = true;
                invoicedetail.invoiceAccountingDeliveryDate = Convert.ToDateTime(invoicerowview["invoiceAccountingDeliveryDate"]);
            }

            BuildConventionalInvoiceInfo(invoicedetail);

            invoice.invoiceHead.invoiceDetail = invoicedetail;
            
        }

        private PaymentMethodType GetPaymentMethod()
        {
            // The same boxed-int rule applies as for inv_EInvoiceId. Any code outside 1 to 4, e.g.
            // 0 or 5, becomes OTHER.
            switch ((int)invoicerowview["inv_paymode_UniId"])
            {
                case 1: return PaymentMethodType.CASH; // készpénz
	            case 2: return PaymentMethodType.TRANSFER; // átutalás
	            case 3: return PaymentMethodType.VOUCHER; // utalvány
	            case 4: return PaymentMethodType.CARD; // bankkártya
                default: return PaymentMethodType.OTHER;
            }
        }

        /// <summary>
        /// conventionalInvoiceInfo is always created, even when both lists come back null.
        /// </summary>
        private void BuildConventionalInvoiceInfo(InvoiceDetailType invoiceDetail)
        {
            invoiceDetail.conventionalInvoiceInfo = new ConventionalInvoiceInfoType();
            invoiceDetail.conventionalInvoiceInfo.contractNumbers = BuildConventionalData("contractNumber");
            invoiceDetail.conventionalInvoiceInfo.projectNumbers = BuildConventionalData("projectNumber");
        }

         /// <summary>
         /// Wraps a non-empty column value in a one-element array. An empty or DBNull column gives
         /// null instead of an empty array.
         /// </summary>
         private string[] BuildConventionalData(string fieldname)
        {
             string contractdata = Convert.ToString(invoicerowview[fieldname]);

             if (contractdata.Length > 0)
             {
                 return new List<string>() { contractdata}.ToArray();
            } else return null;
        }

        private void BuildInvoiceLines(InvoiceType invoice)
        {
            invoicedetailbuilder.BuildInvoiceLines(invoice);
        }

        /// <summary>
        /// The net, VAT and net HUF totals come back from the VAT builder through the ref variables
        /// while it builds the per-rate entries. The HUF VAT total and both gross amounts are read
        /// straight from the row rather than summed.
        /// </summary>
        private void BuildInvoiceSummary(InvoiceType invoice)
        {
            
            SummaryType invoicesummary = new SummaryType();
            invoice.invoiceSummary = invoicesummary;
            SummaryNormalType invoicesummarynormal = new SummaryNormalType();
            invoicesummary.Items = new SummaryNormalType[] { invoicesummarynormal };

            decimal invoiceNetAmount = 0;
            decimal invoiceVatAmount = 0;
            decimal invoiceNetAmountHUF = 0;
            invoicesummarynormal.summaryByVatRate = invoicevatbuilder.BuildInvoiceSummaryVat(
                ref invoiceNetAmount, ref invoiceVatAmount, ref invoiceNetAmountHUF).ToArray();

            invoicesummarynormal.invoiceNetAmount = invoiceNetAmount;
            invoicesummarynormal.invoiceNetAmountHUF = invoiceNetAmountHUF;
            invoicesummarynormal.invoiceVatAmount = invoiceVatAmount;
            // Math.Round uses banker's rounding by default: 12.5 becomes 12 and 13.5 becomes 14.
            invoicesummarynormal.invoiceVatAmountHUF = Math.Round(Convert.ToDecimal(invoicerowview["VatPriceHuf"]), 0);

            invoicesummary.summaryGrossData = new SummaryGrossDataType();
            invoicesummary.summaryGrossData.invoiceGrossAmount = Convert.ToDecimal(invoicerowview["invoiceGrossAmount"]);
            invoicesummary.summaryGrossData.invoiceGrossAmountHUF = Convert.ToDecimal(invoicerowview["invoiceGrossAmountHUF"]);
        }
    }
}

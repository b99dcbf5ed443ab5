/*
 * Builds one VAT rate summary per VAT row, in invvat_UniId order, and adds each row's net, VAT and
 * HUF net amounts to totals passed in by reference. The gross figures are computed as net plus
 * VAT, and the VAT rate comes from the base class builder.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Serialization;
using CaltaVik;
using System.Data;

namespace NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder
{
    /// <summary>
    /// Számla ÁFA elemeinek létrehozásához szükséges funkciók
    /// </summary>
    class NavXmlInvoiceVatBuilder : NavXmlInvoiceVatBuilderBase
    {
        /// <summary>
        /// Számla ÁFA-k listája
        /// </summary>
        private DataRow[] invoicevats;

        /// <summary>
        /// Constructor
        /// </summary>
        public NavXmlInvoiceVatBuilder(DataRowView invoicerow, bool storno, DataRow[] invvats)
            : base(invoicerow, storno)
        {
            invoicevats = invvats;
        }

        /// <summary>
        /// Számla ÁFA elemeit létrehozza
        /// </summary>
        public List<SummaryByVatRateType> BuildInvoiceSummaryVat(ref decimal invoiceNetAmount,
            ref decimal invoiceVatAmount, ref decimal invoiceNetAmountHUF)
        {
            List<SummaryByVatRateType> hsbvrt = new List<SummaryByVatRateType>();
            // Sorting by invvat_UniId keeps the summary order stable between runs.
            foreach (DataRow invvatrow in invoicevats.OrderBy(x=> x["invvat_UniId"]))
            {
                decimal vatRateNetAmount = Convert.ToDecimal(invvatrow["invvat_NetPrice"]);
                decimal vatRateNetAmountHUF = Convert.ToDecimal(invvatrow["invvat_NetPriceHUF"]);
                decimal vatRateVatAmount = Convert.ToDecimal(invvatrow["invvat_VatPrice"]);
                decimal vatRateVatAmountHUF = Convert.ToDecimal(invvatrow["invvat_VatPriceHUF"]);

                SummaryByVatRateType sbyt = new SummaryByVatRateType();
                sbyt.vatRate = BuildVatRate(invvatrow);
                sbyt.vatRateNetData = new VatRateNetDataType();
                sbyt.vatRateNetData.vatRateNetAmount = vatRateNetAmount;
                sbyt.vatRateNetData.vatRateNetAmountHUF = vatRateNetAmountHUF;
                sbyt.vatRateVatData = new VatRateVatDataType();
                sbyt.vatRateVatData.vatRateVatAmount = vatRateVatAmount;
                sbyt.vatRateVatData.vatRateVatAmountHUF = vatRateVatAmountHUF;
                sbyt.vatRateGrossData = new VatRateGrossDataType();
                // Gross is derived rather than read from the row; for example, net 1000 and VAT
                // 270 give 1270, in both currency and HUF.
                sbyt.vatRateGrossData.vatRateGrossAmount = vatRateNetAmount + vatRateVatAmount;
                sbyt.vatRateGrossData.vatRateGrossAmountHUF = vatRateNetAmountHUF + vatRateVatAmountHUF;

                hsbvrt.Add(sbyt);

                // The ref totals are added to and not reset, so the caller's starting values are
                // included in the result; the HUF VAT amount is not summed here.
                invoiceNetAmount = invoiceNetAmount + vatRateNetAmount;
                invoiceVatAmount = invoiceVatAmount + vatRateVatAmount;
                invoiceNetAmountHUF = invoiceNetAmountHUF + vatRateNetAmountHUF;                
            }

            // With no VAT rows, the list is empty and the totals are returned unchanged.
            return hsbvrt;
        }
    }
}

/*
 * Builds and serializes a QueryInvoiceDataRequest that looks up one outbound invoice by its
 * number, with the common request header added by the base builder.
 */
using System.Xml.Serialization;
using NavXmlSender.NavXmlCrypto;
using NavXmlSender.NavXmlInvoice;

namespace NavXmlSender.NavXmlRequestBuilders
{
    class NavXmlQueryInvoiceDataRequestBuilder : NavXmlBasicOnlineInvoiceRequestBuilder
    {
        /// <summary>
        ///  Konstruktor
        /// </summary>
        public NavXmlQueryInvoiceDataRequestBuilder(NavXmlConfig nxc) : base(nxc)
        {
        }

        /// <summary>
        /// Számlaadat lekérdezés XML leírójának elkészítése
        /// </summary>
        public string BuildQueryInvoiceDataRequestXml(string invoiceNumber)
        {
            return (NavXmlSerializer.XMLSerialize(BuildQueryInvoiceDataRequest(invoiceNumber)));
        }

        /// <summary>
        /// Számlaadat lekérdezés request objektum elkészítése
        /// </summary>
        private QueryInvoiceDataRequest BuildQueryInvoiceDataRequest(string invoiceNumber)
        {
            QueryInvoiceDataRequest qidrt = new QueryInvoiceDataRequest();
            qidrt.invoiceNumberQuery = new InvoiceNumberQueryType();
            // The direction is fixed to OUTBOUND, so only invoices in that direction are queried.
            qidrt.invoiceNumberQuery.invoiceDirection = InvoiceDirectionType.OUTBOUND;
            qidrt.invoiceNumberQuery.invoiceNumber = invoiceNumber;
            // The query fields are set first, and the inherited builder then adds the common
            // request fields.
            BuildBasicRequest(qidrt);
            return qidrt;
        }
    }
}

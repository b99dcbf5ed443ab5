/*
 * Builds and serializes a ManageInvoiceRequest that carries the exchange token and one operation
 * per invoice. Operations are numbered from 1, and each index is written back to its
 * NavXmlInvoiceData so results can later be matched by index. The signature ending hashes each
 * operation's type together with its base64 invoice data, in index order.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Xml.Serialization;
using System.Linq;
using NavXmlSender.NavXmlCrypto;
using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlDto;

namespace NavXmlSender.NavXmlRequestBuilders
{
    public class NavXmlManageInvoiceRequestBuilder : NavXmlBasicOnlineInvoiceRequestBuilder
    {
        public NavXmlManageInvoiceRequestBuilder(NavXmlConfig nxc)
            : base(nxc)
        {
        }

        /// <summary>
        /// Számlakiállítás XML leírójának elkészítése
        /// </summary>
        public string BuildManageInvoiceRequestXml(string exchangeToken, List<NavXmlInvoiceData> invoicedatalist)
        {
            return (NavXmlSerializer.XMLSerialize(BuildManageInvoiceRequest(exchangeToken, invoicedatalist)));
        }

        /// <summary>
        /// Számlakiállítás request objektum elkészítése
        /// </summary>
        private ManageInvoiceRequest BuildManageInvoiceRequest(string exchangeToken, List<NavXmlInvoiceData> invoicedatalist)
        {
            ManageInvoiceRequest mir = new ManageInvoiceRequest();
            mir.exchangeToken = exchangeToken;
            // The operations are built before BuildBasicRequest, since the signature override
            // below reads invoiceOperations from the request.
            BuildInvoiceOperations(mir, invoicedatalist);
            BuildBasicRequest(mir);
            return mir;
        }

        /// <summary>
        /// Számlaműveletek listájának elkészítése, a számlák indexének beállításával
        /// </summary>
        private void BuildInvoiceOperations(ManageInvoiceRequest mir, List<NavXmlInvoiceData> invoicedatalist)
        {
            mir.invoiceOperations = new InvoiceOperationListType();
            // The invoice data goes out as plain UTF-8 bytes, not compressed.
            mir.invoiceOperations.compressedContent = false;
            List<InvoiceOperationType> lio = new List<InvoiceOperationType>();
            int cntr = 1;
            foreach (NavXmlInvoiceData nid in invoicedatalist)
            {
                InvoiceOperationType io = new InvoiceOperationType();
                io.invoiceOperation = nid.IsStorno ? ManageInvoiceOperationType.STORNO : ManageInvoiceOperationType.CREATE;
                // The chained assignment stores the same index on the operation and on the invoice
                // data; the third invoice in the list gets index 3.
                io.index = nid.NavIndex = cntr;
                // XmlSerializer writes this byte array as base64 in the request XML.
                io.invoiceData = NavXmlConfig.GetEncodingDefault().GetBytes(nid.InvoiceXml);
                lio.Add(io);
                cntr++;
            }
            mir.invoiceOperations.invoiceOperation = lio.ToArray();
        }

        /// <summary>
        /// Egyedi XML leíró kiegészítő elemeiből készített kapcsolási szöveg
        /// </summary>
        protected override string CreateRequestSignatureCustomEnding(BasicOnlineInvoiceRequestType brt)
        {
            string sb = "";
            // Operations are ordered by index before hashing, so the hash order follows index
            // order and not array order.
            List<InvoiceOperationType> lis = ((ManageInvoiceRequest)brt).invoiceOperations.invoiceOperation.ToList();
            foreach (var io in lis.OrderBy(io => io.index).ToList())
            {
                // Each operation adds a hash of, for example, "CREATE" followed by the base64
                // invoice data; the hashes are joined without separators.
                sb += NavXmlSHA3.Encode(io.invoiceOperation.ToString() + Convert.ToBase64String(io.invoiceData));
            }

            return sb;
        }
    }
}

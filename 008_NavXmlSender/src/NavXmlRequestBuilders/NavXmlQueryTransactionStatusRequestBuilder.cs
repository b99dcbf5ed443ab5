/*
 * Builds the transaction status query request and serializes it to XML.
 */
using NavXmlSender.NavXmlInvoice;

namespace NavXmlSender.NavXmlRequestBuilders
{
    public class NavXmlQueryTransactionStatusRequestBuilder : NavXmlBasicOnlineInvoiceRequestBuilder
    {
        public NavXmlQueryTransactionStatusRequestBuilder(NavXmlConfig nxc) : base(nxc)
        {
        }

        public string BuildQueryTransactionStatusRequestXml(string transactionId)
        {
            return NavXmlSerializer.XMLSerialize<QueryTransactionStatusRequest>(BuildQueryTransactionStatusRequest(transactionId));
        }

        private QueryTransactionStatusRequest BuildQueryTransactionStatusRequest(string transactionId)
        {
            QueryTransactionStatusRequest statusrequest = new QueryTransactionStatusRequest();

            // The header, user and signature are filled first. The base signature ending is empty
            // here, so transactionId isn't part of the signature.
            BuildBasicRequest(statusrequest);

            statusrequest.transactionId = transactionId;
            // The Specified flag makes XmlSerializer emit returnOriginalRequest even though its
            // value is false.
            statusrequest.returnOriginalRequestSpecified = true;
            statusrequest.returnOriginalRequest = false;

            return statusrequest;
        }
    }
}

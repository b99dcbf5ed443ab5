/*
 * Names the operations, each becoming the final URL path segment.
 */
namespace NavXmlSender.NavXmlCommunication
{
    public enum NavXmlRestOperation
    {
        tokenExchange,
        manageInvoice,
        queryTransactionStatus,
        queryInvoiceData
    }
}

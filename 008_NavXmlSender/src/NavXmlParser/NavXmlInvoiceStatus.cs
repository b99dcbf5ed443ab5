/*
 * Lists three invoice status values: sent, invalid XML, manual.
 */
namespace NavXmlSender.NavXmlParser
{
    public enum NavXmlInvoiceStatus
    {
        SENT,
        INVALID_XML,
        MANUAL
    }
}

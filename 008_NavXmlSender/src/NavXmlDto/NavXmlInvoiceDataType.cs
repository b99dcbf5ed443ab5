/*
 * Lists four invoice data outcomes, from OK to other errors.
 */
namespace NavXmlSender.NavXmlDto
{
    public enum NavXmlInvoiceDataType
    {
        OK,
        INVALID_XML,
        STORNO_WAIT,
        OTHER_ERROR
    }
}

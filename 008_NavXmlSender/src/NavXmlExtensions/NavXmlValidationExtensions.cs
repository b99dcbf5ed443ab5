using System.Xml.Schema;

namespace NavXmlSender.NavXmlExtensions
{
    public static class NavXmlValidationExtensions
    {
        /// <summary>
        /// Schema validation event as one message: severity, position in the invoice XML and text.
        /// </summary>
        public static string ToNavXmlValidationMessage(this ValidationEventArgs e)
        {
            string position = e.Exception != null
                ? "(" + e.Exception.LineNumber + "," + e.Exception.LinePosition + ") "
                : "";
            return e.Severity.ToString() + " " + position + e.Message;
        }
    }
}

using System.Linq;
using NavXmlSender.Log;
using NavXmlSender.NavXmlException;

namespace NavXmlSender.NavXmlParser
{
    public class NavXmlInvoiceXmlValidationExceptionParser : NavXmlParserBase
    {
        /// <summary>
        /// The schema validation messages of the invoice XML, one a line.
        /// </summary>
        public static string ParseInvoiceXmlValidationException(NavXmlInvoiceXmlValidationException ex)
        {
            if (ex.XmlValidationMessages == null)
            {
                return "";
            }
            return NavXmlLogText.Join(false, ex.XmlValidationMessages.Cast<object>().Select(m => System.Convert.ToString(m)));
        }
    }
}

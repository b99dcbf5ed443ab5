/*
 * A StringWriter that reports the configured default encoding, which XmlWriter then writes into
 * the XML declaration.
 */
using System.Text;

using System.IO;

namespace NavXmlSender.NavXmlInvoice
{
    public class NavXmlStringWriter : StringWriter
    {

        public override Encoding Encoding
        {
            get
            {
                return NavXmlConfig.GetEncodingDefault();
            }
        }

    }
}

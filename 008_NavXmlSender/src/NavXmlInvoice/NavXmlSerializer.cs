/*
 * Converts request and invoice objects to XML text, and response XML back to objects, with
 * XmlSerializer. Serialization writes unindented XML with fixed prefixes for two schema
 * namespaces. Deserialization refuses DTDs and resolves no external resources.
 */
using System.Xml;
using System.IO;
using System.Xml.Serialization;

namespace NavXmlSender.NavXmlInvoice
{
    public class NavXmlSerializer
    {
        public static string XMLSerialize<T>(T input)
        {
            XmlSerializerNamespaces ns = new XmlSerializerNamespaces();
            ns.Add("common", "http://schemas.nav.gov.hu/NTCA/1.0/common");
            ns.Add("base", "http://schemas.nav.gov.hu/OSA/3.0/base");

            // input.GetType() serializes the runtime type of the object, which can be a subclass
            // of T.
            XmlSerializer Serializer = new XmlSerializer(input.GetType());

            XmlWriterSettings settings = new XmlWriterSettings();
            settings.Indent = false;

            // NavXmlStringWriter makes the XML declaration name the configured encoding instead of
            // StringWriter's UTF-16.
            using (StringWriter stringWriter = new NavXmlStringWriter())
            {
                using (XmlWriter xmlWriter = XmlWriter.Create(stringWriter, settings))
                {
                    Serializer.Serialize(xmlWriter, input, ns);
                }
                // Read only after the inner using has disposed the XmlWriter, which flushes its
                // buffered output into the string writer.
                return stringWriter.ToString();
            }
        }

        public static T XMLDeserialize<T>(string input) where T : class
        {
            XmlSerializer Serializer = new XmlSerializer(typeof(T));

            XmlReaderSettings settings = new XmlReaderSettings();
            settings.DtdProcessing = DtdProcessing.Prohibit;
            settings.XmlResolver = null;

            using (StringReader stringReader = new StringReader(input))
            {
                using (XmlReader xmlReader = XmlReader.Create(stringReader, settings))
                {
                    return (T)Serializer.Deserialize(xmlReader);
                }
            }
        }
    }
}

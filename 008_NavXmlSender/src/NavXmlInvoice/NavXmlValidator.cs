/*
 * Validates invoice XML against two schemas that are read from embedded resources once, compiled
 * into one static XmlSchemaSet and shared under a lock. ValidateNavXml reads the whole document
 * through a validating XmlReader and gathers each warning and error as a string. It throws only
 * after the read ends, so one call reports every problem.
 */
using System.Collections;
using System.IO;
using System.Reflection;
using System.Xml;
using System.Xml.Schema;
using NavXmlSender.NavXmlExtensions;

namespace NavXmlSender.NavXmlInvoice
{
    /// <summary>
    /// Validates an invoice's XML against the invoice-data schema (data and base namespaces), which
    /// ships as embedded .xsd resources.
    /// </summary>
    public class NavXmlValidator
    {
        public const string SCHEMA_RESOURCE_DATA = "NavXmlSender.NavXmlInvoice.Schemas.invoiceData.xsd";
        public const string SCHEMA_RESOURCE_BASE = "NavXmlSender.NavXmlInvoice.Schemas.invoiceBase.xsd";

        /// <summary>
        /// GetSchemaSet builds this on first use and never rebuilds it; it stays null until then.
        /// </summary>
        private static XmlSchemaSet schemaset;
        private static readonly object schemalock = new object();

        /// <summary>
        /// Collects every validation message and throws NavXmlInvoiceXmlValidationException with
        /// them when there is at least one; XML that is not well formed throws XmlException.
        /// </summary>
        public void ValidateNavXml(string invoicexml)
        {
            ArrayList messages = new ArrayList();

            XmlReaderSettings settings = new XmlReaderSettings();
            // DTDs are refused and no resolver is set, so the reader loads nothing beyond the
            // given string.
            settings.DtdProcessing = DtdProcessing.Prohibit;
            settings.XmlResolver = null;
            settings.ValidationType = ValidationType.Schema;
            // Warnings are collected along with errors, so a warning alone also leads to the
            // exception.
            settings.ValidationFlags |= XmlSchemaValidationFlags.ReportValidationWarnings;
            settings.Schemas = GetSchemaSet();
            settings.ValidationEventHandler += (sender, e) => messages.Add(e.ToNavXmlValidationMessage());

            using (StringReader stringReader = new StringReader(invoicexml))
            using (XmlReader reader = XmlReader.Create(stringReader, settings))
            {
                // The loop body is empty because reading to the end is what drives validation and
                // fills messages.
                while (reader.Read())
                {
                }
            }

            if (messages.Count > 0)
            {
                throw new NavXmlException.NavXmlInvoiceXmlValidationException(messages);
            }
        }

        private static XmlSchemaSet GetSchemaSet()
        {
            lock (schemalock)
            {
                if (schemaset == null)
                {
                    XmlSchemaSet set = new XmlSchemaSet();
                    set.XmlResolver = null;
                    // Both schemas are added before the single Compile. A failure here leaves the
                    // lock by exception with schemaset still null, so the next call tries again.
                    set.Add(ReadSchema(SCHEMA_RESOURCE_BASE));
                    set.Add(ReadSchema(SCHEMA_RESOURCE_DATA));
                    set.Compile();
                    schemaset = set;
                }
                return schemaset;
            }
        }

        private static XmlSchema ReadSchema(string resourcename)
        {
            using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourcename))
            {
                return XmlSchema.Read(stream, null);
            }
        }
    }
}

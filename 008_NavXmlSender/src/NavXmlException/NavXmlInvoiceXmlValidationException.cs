using System.Collections;

namespace NavXmlSender.NavXmlException
{
    public class NavXmlInvoiceXmlValidationException : NavXmlException
    {
        /// <summary>
        /// XML megfeleltetés során a generált XML dokumentumon lefuttatott ellenőrzési pontok miatt keletkezett hibaüzenetek listája
        /// </summary>
        public ArrayList XmlValidationMessages { get; set; }

        /// <summary>
        /// The base gets empty texts; the details are in XmlValidationMessages.
        /// </summary>
        public NavXmlInvoiceXmlValidationException(ArrayList messages)
            : base("", "", "")
        {
            XmlValidationMessages = messages;
        }
    }
}

using NavXmlSender.NavXmlInvoice;

namespace NavXmlSender.NavXmlParser
{
    /// <summary>
    /// Recognises the API's two generic error replies in a response text.
    /// </summary>
    public class NavXmlParserBase
    {
        /// <summary>
        /// Null unless the text is a GeneralExceptionResponse.
        /// </summary>
        public static GeneralExceptionResponse ExtractGeneralExceptionResponse(string responsemessage)
        {
            return Extract<GeneralExceptionResponse>(responsemessage, "GeneralExceptionResponse");
        }

        /// <summary>
        /// Null unless the text is a GeneralErrorResponse.
        /// </summary>
        public static GeneralErrorResponse ExtractGeneralErrorResponse(string responsemessage)
        {
            return Extract<GeneralErrorResponse>(responsemessage, "GeneralErrorResponse");
        }

        private static T Extract<T>(string responsemessage, string rootname) where T : class
        {
            if (string.IsNullOrEmpty(responsemessage) || responsemessage.IndexOf(rootname) < 0)
            {
                return null;
            }
            try
            {
                // The serializer only accepts the root element (name and namespace) of T.
                return NavXmlSerializer.XMLDeserialize<T>(responsemessage);
            }
            catch
            {
                return null;
            }
        }
    }
}

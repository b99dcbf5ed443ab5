using System.Collections.Generic;
using NavXmlSender.Log;
using NavXmlSender.NavXmlException;

namespace NavXmlSender.NavXmlParser
{
    public class NavXmlErrorExceptionParser : NavXmlParserBase
    {
        /// <summary>
        /// An error reply of the API in the response gives the text of its result (and, in the long
        /// form, its technical validation messages); otherwise the exception's own message is used,
        /// the short form taking only its first line.
        /// </summary>
        public static string ParseNavXmlErrorException(NavXmlErrorException ex, bool shortmessage)
        {
            GeneralErrorResponse errorresponse = ExtractGeneralErrorResponse(ex.ResponseMessage);
            if (errorresponse != null)
            {
                List<string> parts = new List<string>();
                parts.Add(NavXmlBasicResultParser.ParseBasicResultType(errorresponse.result, shortmessage));
                if (!shortmessage && errorresponse.technicalValidationMessages != null)
                {
                    foreach (TechnicalValidationResultType tvr in errorresponse.technicalValidationMessages)
                    {
                        parts.Add(NavXmlProcessingResultParser.ParseTechnicalValidationResult(tvr));
                    }
                }
                return NavXmlLogText.Join(shortmessage, parts);
            }

            GeneralExceptionResponse exceptionresponse = ExtractGeneralExceptionResponse(ex.ResponseMessage);
            if (exceptionresponse != null)
            {
                return NavXmlBasicResultParser.ParseBasicResultType(exceptionresponse, shortmessage);
            }

            return shortmessage ? NavXmlLogText.FirstLine(ex.Message) : ex.Message;
        }
    }
}

/*
 * Turns an invoice's processing result into log text: the status first, then its technical
 * messages, then its business messages. NavXmlLogText joins them into one line, or one part per
 * line. ParseTechnicalValidationResult formats a single technical message and is also used by the
 * error-response parser.
 */
using System.Collections.Generic;
using NavXmlSender.Log;

namespace NavXmlSender.NavXmlParser
{
    public class NavXmlProcessingResultParser : NavXmlParserBase
    {
        /// <summary>
        /// Short form: translated invoice status and the codes of the validation messages; long
        /// form: the status and every validation message with its text, one a line.
        /// </summary>
        public static string ParseProcessingResult(ProcessingResultType result, bool shortmessage)
        {
            List<string> parts = new List<string>();
            parts.Add(shortmessage
                ? NavXmlMessageTranslator.GetNavXmlInvoiceStatusTranslation(result.invoiceStatus.ToString())
                : "invoiceStatus: " + result.invoiceStatus);

            // Missing arrays are skipped, so a result with no messages yields only the status.
            if (result.technicalValidationMessages != null)
            {
                foreach (TechnicalValidationResultType tvr in result.technicalValidationMessages)
                {
                    parts.Add(shortmessage
                        ? NavXmlMessageTranslator.GetNavXmlTechnivalResultCodeTypeTranslation(tvr.validationResultCode) + " " + tvr.validationErrorCode
                        : ParseTechnicalValidationResult(tvr));
                }
            }
            if (result.businessValidationMessages != null)
            {
                foreach (BusinessValidationResultType bvr in result.businessValidationMessages)
                {
                    string code = NavXmlMessageTranslator.GetNavXmlBusinessResultCodeTypeTranslation(bvr.validationResultCode) + " " + bvr.validationErrorCode;
                    // The short form keeps only the translated result code and the error code; the
                    // long form appends ": " and the message text.
                    parts.Add(shortmessage ? code : code + ": " + bvr.message);
                }
            }
            return NavXmlLogText.Join(shortmessage, parts);
        }

        public static string ParseTechnicalValidationResult(TechnicalValidationResultType tvr)
        {
            // Builds the translated code, a space, the error code, a colon and the message; a null
            // message leaves nothing after the colon.
            return NavXmlMessageTranslator.GetNavXmlTechnivalResultCodeTypeTranslation(tvr.validationResultCode)
                   + " " + tvr.validationErrorCode + ": " + tvr.message;
        }
    }
}

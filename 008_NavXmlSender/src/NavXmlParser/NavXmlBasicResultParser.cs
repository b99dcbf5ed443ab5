using NavXmlSender.Log;

namespace NavXmlSender.NavXmlParser
{
    public class NavXmlBasicResultParser : NavXmlParserBase
    {
        /// <summary>
        /// Short form: translated function code, error code and message; long form: each field with
        /// its name on its own line.
        /// </summary>
        public static string ParseBasicResultType(BasicResultType result, bool shortmessage)
        {
            if (result == null)
            {
                return "";
            }
            if (shortmessage)
            {
                return NavXmlLogText.Join(true,
                    NavXmlMessageTranslator.GetNavXmlFunctionCodeTypeTranslation(result.funcCode),
                    result.errorCode,
                    result.message);
            }
            return NavXmlLogText.Join(false,
                "funcCode: " + result.funcCode,
                string.IsNullOrEmpty(result.errorCode) ? "" : "errorCode: " + result.errorCode,
                string.IsNullOrEmpty(result.message) ? "" : "message: " + result.message);
        }
    }
}

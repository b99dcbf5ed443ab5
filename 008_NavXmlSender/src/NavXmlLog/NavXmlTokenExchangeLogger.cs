/*
 * Turns token exchange outcomes into log rows: a success, a NAV error reply or an undecodable
 * token. Each static method fills a NavXmlLogData with an operation label, messages and the raw
 * request and response XML. Each then writes the row through LogToDatabase with false. The two
 * failure methods share one operation label, so both errors group together in the log.
 */
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlResponse;
using System.Data.SqlClient;

namespace NavXmlSender.NavXmlLog
{
    class NavXmlTokenExchangeLogger : NavXmlLogger
    {
        #region CONSTANTS

        /// <summary>
        /// This constant is public so that other code can reuse the success label.
        /// </summary>
        public const string MESSAGE_TOKENREQUEST = "Token igénylés";
        private const string MESSAGE_TOKENDECODEERROR = "Token dekódolás sikertelen!";

        #endregion

        #region PUBLIC METHODS

        public static void LogNavXmlTokenExchange(NavXmlTokenExchangeResponse ter, SqlConnection conn)
        {
            var nlog = new NavXmlLogData();
            nlog.Operation = MESSAGE_TOKENREQUEST;
            // The decoded token text is stored as the long message of the success row.
            nlog.MessageLong = ter.TokenExchangeDecodedToken;
            nlog.RequestMessage = ter.RequestMessage;
            nlog.ResponseMessage = ter.ResponseMessage;

            NavXmlLogger.LogToDatabase(nlog, conn, false);
        }

        public static void LogNavXmlTokenExchangeError(NavXmlErrorException neex, SqlConnection conn)
        {
            var nlog = new NavXmlLogData();
            nlog.Operation = "Token igénylés hiba";
            // The same parser fills both fields; its boolean flag selects which rendering goes
            // into Message and which into MessageLong.
            nlog.Message = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, true);
            nlog.MessageLong = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, false);
            nlog.RequestMessage = neex.RequestMessage;
            nlog.ResponseMessage = neex.ResponseMessage;

            NavXmlLogger.LogToDatabase(nlog, conn, false);
        }

        public static void LogNavXmlTokenDecodeError(NavXmlTokenDecodeException tdex, SqlConnection conn)
        {
            var nlog = new NavXmlLogData();
            nlog.Operation = "Token igénylés hiba";
            // The fixed short text marks a decode failure, and the exception's own message goes
            // into MessageLong.
            nlog.Message = MESSAGE_TOKENDECODEERROR;
            nlog.MessageLong = tdex.Message;
            nlog.RequestMessage = tdex.RequestMessage;
            nlog.ResponseMessage = tdex.ResponseMessage;

            NavXmlLogger.LogToDatabase(nlog, conn, false);
        } 

        #endregion
    }
}

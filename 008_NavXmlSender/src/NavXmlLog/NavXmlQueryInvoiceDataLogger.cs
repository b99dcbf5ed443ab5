/*
 * Logs query-invoice-data calls to the database. It records either the found or not-found outcome
 * with the raw request and response, or an error's parsed messages with the request and response
 * the exception carries.
 */
using CaltaVik;
using NavXmlSender.NavXmlResponse;
using NavXmlSender.NavXmlParser;
using NavXmlSender.Log;
using NavXmlSender.NavXmlDto;
using System.Data.SqlClient;
using NavXmlSender.NavXmlException;

namespace NavXmlSender.NavXmlLog
{
    class NavXmlQueryInvoiceDataLogger : NavXmlLogger
    {
        public const string MESSAGE_QUERYINVOICEDATA = "Számla adat lekérés";


        /// <summary>
        /// Stores INVOICE_FOUND or INVOICE_NOT_FOUND as the long message and uniid as DataId; the
        /// short message is left unset.
        /// </summary>
        public static void LogNavXmlQueryInvoiceData(NavXmlQueryInvoiceDataResponse qidr, SqlConnection conn, int uniid)
        {
            NavXmlLogData logdata = new NavXmlLogData()
            {
                Operation = MESSAGE_QUERYINVOICEDATA,

                MessageLong = qidr.IsInvoiceFound?"INVOICE_FOUND":"INVOICE_NOT_FOUND",

                DataId = uniid,

                RequestMessage = qidr.RequestMessage,
                ResponseMessage = qidr.ResponseMessage
            };


            LogToDatabase(logdata, conn, false);
        }

        /// <summary>
        /// Builds both messages with the same parser, passing true for Message and false for
        /// MessageLong, and marks the operation with the error postfix.
        /// </summary>
        public static void LogNavXmlQueryInvoiceDataError(NavXmlErrorException neex, SqlConnection conn, int uniid)
        {
            NavXmlLogData logdata = new NavXmlLogData()
            {
                Operation = "Számla adat lekérés" + NavXmlLogger.MESSAGE_ERROR_POSTFIX,

                Message = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, true),
                MessageLong = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, false),
                DataId = uniid,




                RequestMessage = neex.RequestMessage,
                ResponseMessage = neex.ResponseMessage
            };


            LogToDatabase(logdata, conn, false);
        }
    }
}

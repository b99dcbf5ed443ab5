/*
 * Writes one database log entry per invoice for the outcome of a send batch.
 * LogNavXmlManageInvoice covers both sent invoices and invoices held back before sending; it
 * derives the operation label, status and messages from each item's Type.
 * LogNavXmlManageInvoiceError records the same service error against every invoice in a failed
 * request. In the first method, a failure while logging one invoice is caught and logged
 * separately, so the remaining invoices still get their entries.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlLog;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlResponse;

namespace NavXmlSender.NavXmlLog
{
    internal class NavXmlManageInvoiceLogger : NavXmlLogger
    {
        public const string MESSAGE_MANAGEINVOICE = "Számla küldés";
        private const string MESSAGE_XMLVALIDATIONERROR_POSTFIX = " xml validációs hiba";
        private const string MESSAGE_STORNOINVOICEWAITFORORIGINALSTATUS_POSTFIX = " stornó várakoztatás";

        /// <summary>
        /// mir is read only for OK items, so the controller passes null when the list holds only
        /// unsendable invoices.
        /// </summary>
        public static void LogNavXmlManageInvoice(List<NavXmlInvoiceData> invoices,
                                                  NavXmlManageInvoiceResponse mir, SqlConnection conn)
        {
            NavXmlLogData logdata;
            foreach (NavXmlInvoiceData id in invoices)
            {
                try
                {
                    logdata = new NavXmlLogData();
                    string sstatus = "";
                    string operation = MESSAGE_MANAGEINVOICE;
                    string messagelong = "";
                    // For example, INVALID_XML gives the operation label plus " xml validációs
                    // hiba", the status INVALID_XML, and a long message of "INVALID_XML: "
                    // followed by the validation text.
                    switch (id.Type)
                    {
                        case NavXmlInvoiceDataType.OK:
                            sstatus = NavXmlInvoiceStatus.SENT.ToString();
                            messagelong = sstatus;
                            break;
                        case NavXmlInvoiceDataType.INVALID_XML:
                            sstatus = NavXmlInvoiceStatus.INVALID_XML.ToString();
                            operation += MESSAGE_XMLVALIDATIONERROR_POSTFIX;
                            messagelong = sstatus + ": " + id.ErrorMessage;
                            break;
                        // STORNO_WAIT and OTHER_ERROR leave sstatus empty, so the status and its
                        // translation are looked up for an empty value.
                        case NavXmlInvoiceDataType.STORNO_WAIT:
                            operation += MESSAGE_STORNOINVOICEWAITFORORIGINALSTATUS_POSTFIX;
                            messagelong = id.ErrorMessage;
                            break;
                        case NavXmlInvoiceDataType.OTHER_ERROR:
                            operation += MESSAGE_ERROR_POSTFIX;
                            messagelong = id.ErrorMessage;
                            break;
                    }
                    logdata.Operation = operation;
                    logdata.Message =
                        NavXmlMessageTranslator.GetNavXmlInvoiceStatusTranslation(sstatus);
                    logdata.MessageLong = messagelong;
                    logdata.DataId = id.UniId;
                    logdata.Status = sstatus;
                    // The transaction id, request and response come from the shared batch response
                    // only for sent invoices, so every sent invoice in one batch gets the same
                    // transaction id.
                    logdata.TransactionId = (id.Type == NavXmlInvoiceDataType.OK
                                                  ? mir.ManageInvoiceResponse.transactionId
                                                  : "");
                    logdata.Index = id.NavIndex;
                    logdata.InvoiceXml = id.InvoiceXml;
                    logdata.RequestMessage = (id.Type == NavXmlInvoiceDataType.OK ? mir.RequestMessage : "");
                    logdata.ResponseMessage = (id.Type == NavXmlInvoiceDataType.OK ? mir.ResponseMessage : "");
                    LogToDatabase(logdata, conn, true);
                }
                catch (Exception ex)
                {
                    LogException(conn, "Számla küldés hiba", ex.ToString(), "", "", id.UniId);
                }
            }
        }

        /// <summary>
        /// This method has no per-item catch, so an exception while logging one entry ends the loop
        /// and reaches the caller. Status and TransactionId are left unset.
        /// </summary>
        public static void LogNavXmlManageInvoiceError(NavXmlException.NavXmlErrorException neex, SqlConnection conn,
                                                       List<NavXmlInvoiceData> invoices)
        {
            NavXmlLogData logdata;
            foreach (NavXmlInvoiceData id in invoices)
            {
                logdata = new NavXmlLogData();
                logdata.Operation = "Számla küldés hiba";
                // The short and long messages are two renderings of the same exception, chosen by
                // the boolean argument.
                logdata.Message = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, true);
                logdata.MessageLong = NavXmlErrorExceptionParser.ParseNavXmlErrorException(neex, false);
                logdata.DataId = id.UniId;
                logdata.Index = id.NavIndex;
                logdata.InvoiceXml = id.InvoiceXml;
                logdata.RequestMessage = neex.RequestMessage;
                logdata.ResponseMessage = neex.ResponseMessage;
                LogToDatabase(logdata, conn, false);
            }
        }
    }
}

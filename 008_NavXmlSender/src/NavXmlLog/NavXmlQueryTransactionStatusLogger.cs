/*
 * Builds NavXmlLogData records and passes them to the inherited LogToDatabase for three events:
 * the status returned for one invoice by a transaction status query, a query error recorded
 * against each invoice of a batch, and the transaction id and index saved after sending. Each
 * invoice is identified by its inv_UniId, NAV transaction id and NAV index.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlResponse;
using NavXmlSender.NavXmlDto;

namespace NavXmlSender.NavXmlLog
{
    class NavXmlQueryTransactionStatusLogger : NavXmlLogger
    {
        /// <summary>
        /// Operation names written into the log records; the error operation's name is written
        /// inline below.
        /// </summary>
        public const string MESSAGE_QUERYTRANSACTIONSTATUS = @"Számla státusz lekérdezés";
        public const string MESSAGE_TRANSACTIONSTATUS_AND_INDEX_SAVE = @"Számla tranzakcióazonosító és index mentése";

        /// <summary>
        /// Lekérdezendő számlák tranzakcióazonosítójával kapott státuszok logolása
        /// </summary>
        public static void LogNavXmlQueryTransactionStatus(DataRow invoiceRow, NavXmlQueryTransactionStatusResponse querytransactionstatus_response, SqlConnection conn, bool writetodatatable)
        {
            NavXmlLogData nxld = new NavXmlLogData();

            // NavIndex is the invoice's position in the sent batch and is matched against the
            // index of each processing result.
            int invoiceindex = Convert.ToInt32(invoiceRow["NavIndex"]);
            nxld.Operation = MESSAGE_QUERYTRANSACTIONSTATUS;
            // If several results share the index, the last one wins; if none matches, the status
            // and messages stay unset.
            foreach (ProcessingResultType prt in querytransactionstatus_response.QueryTransactionStatusResponse.processingResults.processingResult)
            {
                if (prt.index == invoiceindex)
                {
                    nxld.Status = Convert.ToString(prt.invoiceStatus);
                    // The same processing result is parsed twice, short form for Message and long
                    // form for MessageLong.
                    nxld.Message = NavXmlProcessingResultParser.ParseProcessingResult(prt, true);
                    nxld.MessageLong = NavXmlProcessingResultParser.ParseProcessingResult(prt, false);
                }
            }

            nxld.DataId = Convert.ToInt32(invoiceRow["inv_UniId"]);
            nxld.TransactionId = Convert.ToString(invoiceRow["NavTransactionId"]);
            nxld.Index = invoiceindex;
            // The NAV version is recorded only when the status is DONE, using the current
            // NAV_VERSION; any other status stores an empty text.
            nxld.NavVersion = nxld.Status == Convert.ToString(InvoiceStatusType.DONE) ? Convert.ToString(NavXmlConfig.NAV_VERSION) : "";
            
            nxld.RequestMessage = querytransactionstatus_response.RequestMessage;
            nxld.ResponseMessage = querytransactionstatus_response.ResponseMessage;

            // The caller decides whether the record is also written to the data table.
            LogToDatabase(nxld, conn, writetodatatable);
        }

        /// <summary>
        /// Lekérdezendő számlák tranzakcióazonosítójával kapott státuszok hibájainak logolása
        /// </summary>
        public static void LogNavXmlQueryTransactionStatusError(NavXmlErrorException nex, SqlConnection conn, DataRow[] invoices)
        {
            // The same error is logged once for each invoice in the batch, since the failed query
            // covered all of them.
            foreach (DataRow invoiceRow in invoices)
            {

                NavXmlLogData nxld = new NavXmlLogData();

                nxld.Operation = @"Számla státusz lekérdezés hiba";
                nxld.Message = NavXmlErrorExceptionParser.ParseNavXmlErrorException(nex, true);
                nxld.MessageLong = NavXmlErrorExceptionParser.ParseNavXmlErrorException(nex, false);
                nxld.DataId = Convert.ToInt32(invoiceRow["inv_UniId"]);
                nxld.TransactionId = Convert.ToString(invoiceRow["NavTransactionId"]);
                nxld.Index = Convert.ToInt32(invoiceRow["NavIndex"]);
                nxld.RequestMessage = nex.RequestMessage;
                nxld.ResponseMessage = nex.ResponseMessage;

                // Error records are never written to the data table.
                LogToDatabase(nxld, conn, false);
            }
        }

        /// <summary>
        /// Számlázásnál kapott tranzakciészám, indextszám elmentése
        /// </summary>
        public static void LogNavXmlTransactionIdAndIndexSave(DataRow invoiceRow, string navtransactionid, int navindex, System.Data.SqlClient.SqlConnection conn)
        {
            NavXmlLogData nxld = new NavXmlLogData();

            nxld.Operation = MESSAGE_TRANSACTIONSTATUS_AND_INDEX_SAVE;
            // The status is fixed to SENT, because this record is made when the send succeeds and
            // before any status query.
            nxld.Status = Convert.ToString(NavXmlInvoiceStatus.SENT);            
            nxld.DataId = Convert.ToInt32(invoiceRow["inv_UniId"]);
            nxld.TransactionId = navtransactionid;
            nxld.Index = navindex;

            // This record is always written to the data table as well.
            LogToDatabase(nxld, conn, true); 
        }
    }
}

/*
 * Runs one invoice-sending batch. It loads at most NAVXMLINVOICE_MAXINDEX invoice headers with
 * their detail and VAT rows and builds and validates an XML for each invoice. It logs the invoices
 * that cannot be sent, then sends the rest together in one manageInvoice request under a freshly
 * exchanged token. The config must be loaded first, because both the row limit and the request URL
 * come from it. Unsendable invoices are logged before the send, so their outcome is recorded even
 * if sending fails.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Linq;
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlLog;
using NavXmlSender.NavXmlRequestBuilders;
using NavXmlSender.NavXmlResponse;

namespace NavXmlSender.NavXmlControllers
{
    public class NavXmlManageInvoiceController : NavXmlController
    {
        public NavXmlManageInvoiceController(SqlConnection conn, EventLog elog)
            : base(conn, elog)
        {
        }

        /// <summary>
        /// Entry point for the batch. Any exception that escapes loading, building or logging is
        /// caught here and logged with no request XML, no response and no data id.
        /// </summary>
        public void ProcessManageInvoice()
        {
            InitConfig();
            try
            {
                NavXmlManageInvoiceTables inv_tables = new NavXmlManageInvoiceTables();

                inv_tables.LoadTables(connection, nxconfig.NAVXMLINVOICE_MAXINDEX);
                List<NavXmlInvoiceData> invoices = new NavXmlInvoiceDataListBuilder().BuildNavXmlInvoiceList(inv_tables);
                ManageInvoicesNotToSend(invoices);
                ManageInvoicesToSend(invoices);
            }
            catch (Exception ex)
            {
                LogControllerException("Számla küldés", ex, "", null);
            }
        }

        private void ManageInvoicesNotToSend(List<NavXmlInvoiceData> invoices)
        {
            // Every invoice whose Type is not OK is logged with a null response; the logger reads
            // the response only for OK items.
            List<NavXmlInvoiceData> invoices_nottosend = invoices.Where(x => x.Type != NavXmlInvoiceDataType.OK).ToList();
            if (invoices_nottosend.Count > 0)
            {
                NavXmlManageInvoiceLogger.LogNavXmlManageInvoice(invoices_nottosend, null, connection);
            }
        }

        private void ManageInvoicesToSend(List<NavXmlInvoiceData> invoices)
        {
            List<NavXmlInvoiceData> invoices_tosend = invoices.Where(x => x.Type == NavXmlInvoiceDataType.OK).ToList();
            if (invoices_tosend.Count > 0)
            {
                SendInvoices(invoices_tosend);
            }
            else
            {
                // When nothing is sendable, only an informational event-log entry is written and
                // no token is requested.
                NavXmlLogger.LogToService("No sendable invoice", EventLogEntryType.Information);
            }
        }

        private void SendInvoices(List<NavXmlInvoiceData> invoices_tosend)
        {
            // A new token controller shares this connection and event log and reuses the config
            // already loaded here instead of reading it again.
            TokenExchangeControllerResponse tt_response = new NavXmlTokenRequestController(connection, NavXmlLogger.ELog).ProcessTokenExchange(nxconfig);
            // Sending needs both a valid login result and a non-empty token; otherwise the method
            // returns without sending. Token failures are logged inside ProcessTokenExchange.
            if (tt_response.LoginDataProcessResponseCode == LoginDataProcessResponseCode.LOGINDATA_VALID && tt_response.TokenExchangeDecodedToken.Length > 0)
            {
                string postData = "";
                NavXmlManageInvoiceResponse mir = null;
                try
                {
                    // All sendable invoices go into a single request, so a NavXmlErrorException
                    // records the same error against every one of them.
                    postData =
                        new NavXmlManageInvoiceRequestBuilder(nxconfig).BuildManageInvoiceRequestXml(
                            tt_response.TokenExchangeDecodedToken, invoices_tosend);
                    mir = new NavXmlManageInvoiceResponse(ProcessRequest(NavXmlCommunication.NavXmlRestOperation.manageInvoice,
                                                                 postData));
                    mir.ImportResponseData();
                    NavXmlManageInvoiceLogger.LogNavXmlManageInvoice(invoices_tosend, mir, connection);
                }
                catch (NavXmlErrorException nex)
                {
                    NavXmlManageInvoiceLogger.LogNavXmlManageInvoiceError(nex, connection, invoices_tosend);
                }
                catch (Exception ex)
                {
                    // postData and mir are declared outside the try, so whatever was built before
                    // the failure is included in the log entry.
                    LogControllerException("Számla küldés", ex, postData, mir);
                }
            }
        }
    }
}

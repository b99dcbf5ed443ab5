/*
 * Queries the invoice data of one invoice row. It builds the request XML from the invoice number,
 * sends it through the inherited ProcessRequest and imports the reply into the same row. It then
 * logs the result against inv_UniId. Every failure inside the try is logged and turned into a null
 * return.
 */
using NavXmlSender.NavXmlResponse;
using NavXmlSender.NavXmlRequestBuilders;
using System;
using System.Data;
using NavXmlSender.NavXmlLog;
using System.Data.SqlClient;
using System.Diagnostics;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlCommunication;

namespace NavXmlSender.NavXmlControllers
{
    public class NavXmlQueryInvoiceDataController : NavXmlController
    {
        #region CONSTRUCTORS

        public NavXmlQueryInvoiceDataController(SqlConnection conn, EventLog elog, NavXmlConfig nxc)
            : base(conn, elog)
        {
            // Kept for the request builder created on each query.
            this.nxconfig = nxc;
        } 

        #endregion

        #region PUBLIC METHODS

        public NavXmlQueryInvoiceDataResponse ProcessQueryInvoiceData(DataRow invoiceRow)
        {
            // These reads are outside the try, so a missing column or a DBNull inv_UniId throws to
            // the caller unlogged.
            string invoicenumber = Convert.ToString(invoiceRow["invoiceNumber"]);

            int seqnumber = Convert.ToInt32(invoiceRow["inv_UniId"]);

            NavXmlQueryInvoiceDataResponse retval = null;

            // These are declared before the try so the catch can log the stage reached: empty if
            // building failed, null response if sending or wrapping failed.
            string requestmessage = String.Empty;
            NavXmlQueryInvoiceDataResponse response = null;
            try
            {
                var builder = new NavXmlQueryInvoiceDataRequestBuilder(nxconfig);
                requestmessage = builder.BuildQueryInvoiceDataRequestXml(invoicenumber);
                response = new NavXmlQueryInvoiceDataResponse(ProcessRequest(NavXmlRestOperation.queryInvoiceData, requestmessage));
                response.ImportResponseData(invoiceRow);
                NavXmlQueryInvoiceDataLogger.LogNavXmlQueryInvoiceData(response, connection, seqnumber);
                // This is set last, so a non-null result means the import and the logging both
                // succeeded.
                retval = response;
            }
            catch(NavXmlErrorException neex)
            {
                // NAV error replies get their own logger; retval stays null.
                NavXmlQueryInvoiceDataLogger.LogNavXmlQueryInvoiceDataError(neex, this.connection, seqnumber);
            }
            catch (Exception ex)
            {
                LogControllerException("Számla adat lekérés", ex, requestmessage, response, seqnumber);
            }
            
            return retval;
        }

        #endregion
    }
}

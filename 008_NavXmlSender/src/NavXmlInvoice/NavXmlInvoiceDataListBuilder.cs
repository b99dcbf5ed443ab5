/*
 * Turns the loaded invoice tables into one NavXmlInvoiceData per header row, in inv_UniId order.
 * For each header it selects that invoice's detail and VAT rows by inv_UniId, builds the invoice
 * XML, and validates the XML only if building left the item OK. Failures do not stop the loop;
 * they are recorded on the item as a Type and an ErrorMessage. The returned list therefore has one
 * entry per header, and the controller splits it into sendable and unsendable items.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder;

namespace NavXmlSender.NavXmlInvoice
{
    public class NavXmlInvoiceDataListBuilder
    {
        public NavXmlInvoiceDataListBuilder()
        {
        }

        public List<NavXmlInvoiceData> BuildNavXmlInvoiceList(NavXmlInvoiceTables invoicetables)
        {
            List<NavXmlInvoiceData> retval = new List<NavXmlInvoiceData>();
            DataView dv = new DataView(invoicetables.InvoiceTable);
            dv.Sort = NavXmlInvoiceTables.UNIID_FIELDNAME + " ASC";
            foreach (DataRowView drv in dv)
            {
                NavXmlInvoiceData invdata = new NavXmlInvoiceData();
                invdata.UniId = Convert.ToInt32(drv[NavXmlInvoiceTables.UNIID_FIELDNAME]);
                // An invoice counts as storno when it has a stornoed invoice number. DBNull
                // converts to an empty string, so a null value means not storno.
                invdata.IsStorno = Convert.ToString(drv[NavXmlInvoiceTables.STORNOZOTT_INVOICENUMBER_FIELDNAME]) != "";
                BuildInvoiceXml(invoicetables, drv, invdata);
                // Validation runs only while Type is still OK, so a validation result never
                // overwrites a build failure.
                if (invdata.Type == NavXmlInvoiceDataType.OK)
                {
                    ValidateInvoiceXml(invdata);
                }
                retval.Add(invdata);
            }
            return retval;
        }

        private void BuildInvoiceXml(NavXmlInvoiceTables invoicetables, DataRowView invoicerowview,
                                     NavXmlInvoiceData invoicedata)
        {
            try
            {
                // A DataTable.Select filter on the numeric id, such as "inv_UniId = 42", picks
                // this invoice's rows out of child tables that hold every loaded invoice.
                string filter = "inv_UniId = " + Convert.ToString(invoicedata.UniId);
                NavXmlInvoiceBuilder.NavXmlInvoiceBuilder nib =
                    new NavXmlInvoiceBuilder.NavXmlInvoiceBuilder(invoicerowview,
                                                                  invoicetables.InvoiceDetailTable.Select(filter),
                                                                  invoicetables.InvoiceVatTable.Select(filter),
                                                                  invoicedata.IsStorno);
                invoicedata.InvoiceXml = nib.BuildInvoice();
            }
            catch (NavXmlException.NavXmlInvoiceStornoWaitForOriginalStatus ex)
            {
                // The storno-wait exception is stored with only its Message, while every other
                // build failure keeps the full ToString text.
                invoicedata.Type = NavXmlInvoiceDataType.STORNO_WAIT;
                invoicedata.ErrorMessage = ex.Message;
            }
            catch (Exception ex)
            {
                invoicedata.Type = NavXmlInvoiceDataType.OTHER_ERROR;
                invoicedata.ErrorMessage = ex.ToString();
            }
        }

        private void ValidateInvoiceXml(NavXmlInvoiceData invoicedata)
        {
            // An empty XML skips validation and leaves the item's Type as it is.
            if (invoicedata.InvoiceXml.Length > 0)
            {
                try
                {
                    NavXmlValidator validator = new NavXmlValidator();
                    validator.ValidateNavXml(invoicedata.InvoiceXml);
                }
                catch (NavXmlException.NavXmlInvoiceXmlValidationException ex)
                {
                    invoicedata.Type = NavXmlInvoiceDataType.INVALID_XML;
                    // Schema validation errors are turned into a readable message by the parser;
                    // other exceptions keep their full text.
                    invoicedata.ErrorMessage =
                        NavXmlParser.NavXmlInvoiceXmlValidationExceptionParser.ParseInvoiceXmlValidationException(ex);
                }
                catch (Exception ex)
                {
                    invoicedata.Type = NavXmlInvoiceDataType.OTHER_ERROR;
                    invoicedata.ErrorMessage = ex.ToString();
                }
            }
        }
    }
}

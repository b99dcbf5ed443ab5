/*
 * Holds the invoice row and the storno flag for the builders. The inv_Package column is read in
 * the constructor, so a row lacking it fails there.
 */
using System;

using System.Data;

namespace NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder
{
    class NavXmlInvoiceBuilderBase
    {
        protected DataRowView invoicerowview;
        protected bool isstorno;
        protected bool ismargin;

        public NavXmlInvoiceBuilderBase(DataRowView invrow, bool storno)
        {
            invoicerowview = invrow;
            isstorno = storno;
            ismargin = Convert.ToBoolean(invoicerowview["inv_Package"]);
        }
    }
}

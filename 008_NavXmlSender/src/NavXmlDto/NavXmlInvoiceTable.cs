/*
 * Holds invoice data read from SQL Server views in three DataTables (header, detail and VAT), plus
 * the column names other code reads from them. The base class supplies the tables and a LoadTable
 * helper that fills a table through a SqlDataAdapter; subclasses choose which views to read. The
 * manage-invoice subclass reads a capped batch of headers. Then, for each header, it appends that
 * invoice's detail and VAT rows, so the child tables hold rows for every loaded invoice and
 * consumers must filter them by inv_UniId.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using CaltaVik;

namespace NavXmlSender.NavXmlDto
{
    public class NavXmlInvoiceTables
    {
        /// <summary>
        /// Column names read by the data-list and invoice builders. A name missing from the loaded
        /// view makes the row access that uses it throw.
        /// </summary>
        public const string UNIID_FIELDNAME = "inv_UniId";
        public const string INVOICENUMBER_FIELDNAME = "invoiceNumber";
        public const string INVOICEISSUEDATE_FIELDNAME = "invoiceIssueDate";
        public const string NAVINDEX_FIELDNAME = "NavIndex";
        public const string TRANSACTIONID_FIELDNAME = "NavTransactionId";
        public const string NAVSTATUS_FIELDNAME = "NavStatus";
        public const string STORNOZOTT_INVOICENUMBER_FIELDNAME = "navStornozottInvoiceNumber";
        public const string STORNOZOTT_STATUS_FIELDNAME = "navStornozottNavStatus";
        public const string STORNOZOTT_NOTSENT_FIELDNAME = "navStornozottNotSent";
        public const string STORNOZOTT_NAV_VERSION_FIELDNAME = "navStornozottNavVersion";
        public const string STORNOZOTT_INVOICEVATROWCOUNT_FIELDNAME = "navStornozottInvoiceVatRowCount";

        private DataTable _invoicetable;
        public DataTable InvoiceTable
        {
            get { return _invoicetable; }
            set { _invoicetable = value; }
        }

        private DataTable _invoicedetailtable;
        public DataTable InvoiceDetailTable
        {
            get { return _invoicedetailtable; }
            set { _invoicedetailtable = value; }
        }

        private DataTable _invoicevattable;
        public DataTable InvoiceVatTable
        {
            get { return _invoicevattable; }
            set { _invoicevattable = value; }
        }

        /// <summary>
        /// The tables start empty and without columns; Fill creates the columns on the first load.
        /// </summary>
        public NavXmlInvoiceTables()
        {
            InvoiceTable = new DataTable();
            InvoiceDetailTable = new DataTable();
            InvoiceVatTable = new DataTable();
        }
        /// <summary>
        /// Fill adds rows to the given table, so repeated calls accumulate rows. The command
        /// timeout comes from Globals.DataAdapterTimeout.
        /// </summary>
        protected void LoadTable(SqlConnection conn, string sql, DataTable table, params SqlParameter[] parameters)
        {
            var adap = new SqlDataAdapter(sql, conn);
            adap.SelectCommand.CommandTimeout = Globals.DataAdapterTimeout;
            adap.SelectCommand.Parameters.AddRange(parameters);
            adap.Fill(table);
        }
    }

    class NavXmlQueryTransactionStatusTables: NavXmlInvoiceTables
    {
        /// <summary>
        /// Reads every row of the status view, ordered by inv_UniId.
        /// </summary>
        private const string SQL_SELECT_INVOICE = "SELECT * FROM isvNavXmlInvoiceStatus ORDER BY inv_UniId";
        public NavXmlQueryTransactionStatusTables()
        {
        }
        public void LoadTables(SqlConnection conn)
        {
           LoadTable(conn, SQL_SELECT_INVOICE, InvoiceTable);
        }
    }

    public class NavXmlManageInvoiceTables: NavXmlInvoiceTables
    {
        public const string SQL_INVOICE_TO_SEND_VIEWNAME = "isvNavXmlInvoiceSend";
        private const string SQL_SELECT_INVOICE = "SELECT TOP @top * FROM @viewname ORDER BY inv_UniId";
        private const string SQL_SELECT_INVOICEDETAIL = "SELECT * FROM isvNavXmlInvoiceDetail WHERE inv_UniId = @UniId ORDER BY invdet_UniId ";
        private const string SQL_SELECT_INVOICEVAT = "SELECT * FROM isvNavXmlInvoiceVat WHERE inv_UniId = @UniId ORDER BY invvat_UniId ";

        public NavXmlManageInvoiceTables()
        {
        }
        /// <summary>
        /// top comes from the config limit. For example, top 50 produces "SELECT TOP 50 * FROM
        /// isvNavXmlInvoiceSend ORDER BY inv_UniId". Each header row then costs two more queries,
        /// each bound by that row's inv_UniId.
        /// </summary>
        public void LoadTables(SqlConnection conn, int top)
        {
            LoadTable(conn, SQL_SELECT_INVOICE.Replace("@top", top.ToString())
                .Replace("@viewname", SQL_INVOICE_TO_SEND_VIEWNAME), InvoiceTable);
            foreach (DataRow r in InvoiceTable.Rows)
            {
                // A fresh SqlParameter is created for each call, because a parameter object can
                // belong to only one command's parameter collection.
                LoadTable(conn, SQL_SELECT_INVOICEDETAIL, InvoiceDetailTable, new SqlParameter("@UniId", r[UNIID_FIELDNAME]));
                LoadTable(conn, SQL_SELECT_INVOICEVAT, InvoiceVatTable, new SqlParameter("@UniId", r[UNIID_FIELDNAME]));
            }
        }

    }
}

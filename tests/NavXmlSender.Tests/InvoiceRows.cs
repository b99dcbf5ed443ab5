/*
 * Builds in-memory invoice tables shaped like the sender's send views, so the invoice list builder
 * can run without a database. Tables adds the columns, and Add then appends an invoice with one
 * detail and one VAT row by position. Add therefore needs tables from Tables, and its values must
 * follow the column order set there.
 */
using System;
using System.Data;
using NavXmlSender.NavXmlDto;

namespace NavXmlSender.Tests
{
    /// <summary>
    /// Invoice, detail and VAT rows with the columns of the isvNavXmlInvoiceSend, -Detail and -Vat
    /// views, as NavXmlManageInvoiceTables loads them: one margin-scheme line a invoice.
    /// </summary>
    public static class InvoiceRows
    {
        public static NavXmlInvoiceTables Tables()
        {
            NavXmlInvoiceTables t = new NavXmlInvoiceTables();
            // A name without a suffix is a string column; Columns reads the suffixes.
            Columns(t.InvoiceTable, "inv_UniId:int", "invoiceNumber", "invoiceIssueDate:date",
                "navStornozottInvoiceNumber", "navStornozottNotSent:bool", "navStornozottNavStatus",
                "navStornozottNavVersion", "navStornozottInvoiceVatRowCount:int", "inv_Package:bool",
                "supplierName", "supplierTaxNumber", "supplierPostalCode", "supplierCity", "supplierAddress",
                "customerVatStatus", "customerName", "customerTaxNumber", "customerGroupMemberTaxNumber",
                "communityVatNumber", "thirdStateTaxId", "customerCountryCode", "customerPostCode",
                "customerCity", "customerAddress", "invoiceDeliveryDate:date", "currencyCode",
                "exchangeRate:dec", "paymentDate:date", "inv_EInvoiceId:int", "invoiceAccountingDeliveryDate:date",
                "inv_paymode_UniId:int", "contractNumber", "projectNumber", "VatPriceHuf:dec",
                "invoiceGrossAmount:dec", "invoiceGrossAmountHUF:dec");
            Columns(t.InvoiceDetailTable, "inv_UniId:int", "invdet_UniId:int", "inv_invtype_UniId:int",
                "lineDescription", "lineAmount:dec", "lineUnitOfMeasure", "lineUnitPrice:dec", "lineUnitPriceHUF:dec",
                "lineNetAmount:dec", "lineNetAmountHUF:dec", "lineVatAmount:dec", "lineVatAmountHUF:dec",
                "lineGrossAmount:dec", "lineGrossAmountHUF:dec", "vat_Multiply:dec", "vat_NavType", "vat_NavCode", "vat_Name");
            Columns(t.InvoiceVatTable, "inv_UniId:int", "invvat_UniId:int", "invvat_NetPrice:dec",
                "invvat_NetPriceHUF:dec", "invvat_VatPrice:dec", "invvat_VatPriceHUF:dec", "vat_Multiply:dec",
                "vat_NavType", "vat_NavCode", "vat_Name");
            return t;
        }

        /// <summary>
        /// A storno names its original's number, status and version; storno is null for an invoice.
        /// </summary>
        public static void Add(NavXmlInvoiceTables t, int uniid, string number, DateTime issuedate,
                               string suppliertaxnumber = "12345678-2-41",
                               string storno = null, string originalstatus = "")
        {
            // Values follow the column order above. A plain invoice gets an empty stornoed number,
            // version v3 and a NULL VAT row count. The payment date is eight days after issue, so
            // 2 Nov gives 10 Nov, and key 1 gives contract K-1. The header VAT of 270 and gross of
            // 1270 stay positive for a storno as well.
            t.InvoiceTable.Rows.Add(uniid, number, issuedate, storno ?? "", false, originalstatus, "v3", DBNull.Value, true,
                "Utazási Iroda Kft.", suppliertaxnumber, "1111", "Budapest", "Fő utca 1.",
                "DOMESTIC", "Vevő Bt.", "23456789-2-13", "", "", "", "HU", "9021", "Győr", "Kis utca 2.",
                issuedate, "HUF", 1m, issuedate.AddDays(8), 0, DBNull.Value, 2, "K-" + uniid, "",
                270m, 1270m, 1270m);
            // Only the detail and VAT rows are negated for a storno.
            decimal sign = storno == null ? 1m : -1m;
            // The detail key is ten times the invoice key, so invoice 2 gets 20. The quantity is
            // the sign itself, so a storno line has -1 × 1000 = -1000 net, -270 VAT and -1270
            // gross.
            t.InvoiceDetailTable.Rows.Add(uniid, uniid * 10, 1, "Társasutazás", sign, "fő", 1000m, 1000m,
                sign * 1000m, sign * 1000m, sign * 270m, sign * 270m, sign * 1270m, sign * 1270m, 0m, "", "", "");
            // A VAT row with the same key and amounts as the detail line.
            t.InvoiceVatTable.Rows.Add(uniid, uniid * 10, sign * 1000m, sign * 1000m, sign * 270m, sign * 270m, 0m, "", "", "");
        }

        private static void Columns(DataTable table, params string[] columns)
        {
            foreach (string column in columns)
            {
                string[] c = column.Split(':');
                // Only the text after the first colon is read: int, date and bool map to their
                // types, and any other suffix, such as dec, gives decimal.
                Type type = c.Length == 1 ? typeof(string)
                          : c[1] == "int" ? typeof(int)
                          : c[1] == "date" ? typeof(DateTime)
                          : c[1] == "bool" ? typeof(bool)
                          : typeof(decimal);
                table.Columns.Add(c[0], type);
            }
        }
    }
}

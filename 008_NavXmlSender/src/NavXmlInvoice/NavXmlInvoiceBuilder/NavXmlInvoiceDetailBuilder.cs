/*
 * Turns the invoice's detail rows into numbered LineType entries on an InvoiceType. Rows are
 * sorted by invdet_UniId and numbered from 1, and each is filled with a description, quantity,
 * unit prices, unit of measure and normal line amounts. The storno flag, margin flag, invoice row
 * and VAT rate builder used here come from the base class. A storno adds a line modification
 * reference whose number depends on the margin flag and on the NAV version of the cancelled
 * invoice.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Serialization;
using CaltaVik;
using System.Data;

namespace NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder
{
    /// <summary>
    /// Számla tételeinek létrehozásához szükséges funkciók
    /// </summary>
    class NavXmlInvoiceDetailBuilder : NavXmlInvoiceVatBuilderBase
    {
        /// <summary>
        /// Alapértelmezett mértékegység, ha üres a lekértdezésből származó érték
        /// </summary>
        private const string DEFAULT_UNITOFMEASURE = @"db";

        /// <summary>
        /// Számlatételek listája
        /// </summary>
        private DataRow[] invoicedetails;

        /// <summary>
        /// Constructor
        /// </summary>
        public NavXmlInvoiceDetailBuilder(DataRowView invoicerow, bool storno, DataRow[] invdetails)
            : base(invoicerow, storno)
        {
            // The whole array is kept because it is used both for building the lines and for its
            // Length when storno line numbers are computed.
            invoicedetails = invdetails;
        }

        /// <summary>
        /// Számlatételek felépítése
        /// </summary>
        public void BuildInvoiceLines(InvoiceType invoice)
        {
            // Lines are collected in a list first and set on the invoice as an array once all rows
            // are done.
            List<LineType> invoicelines = new List<LineType>();
            invoice.invoiceLines = new LinesType();
            invoice.invoiceLines.mergedItemIndicator = false;
            int linenum = 1;
            // Sorting by invdet_UniId keeps line numbers stable between runs; line numbers start
            // at 1 and rise by one per row.
            foreach (DataRow invdetrow in invoicedetails.OrderBy(x => x["invdet_UniId"]))
            {
                invoicelines.Add(BuildInvoiceLine(invdetrow, linenum));
                linenum++;
            }
            invoice.invoiceLines.line = invoicelines.ToArray();
        }

        /// <summary>
        /// Számlatétel létrehozása
        /// </summary>
        private LineType BuildInvoiceLine(DataRow invdetrow, int linenum)
        {
            LineType line = new LineType();
            // The line number is the 1-based position in the sorted rows, not a value from the
            // database.
            line.lineNumber = Convert.ToString(linenum);

            /* Stornelésnél kötelező mező */
            if (isstorno)
            {
                // Only storno invoices get a modification reference; normal invoices leave it
                // unset.
                BuildLineModificationReference(linenum, line);
            }

            /* Ha előlegbekérő számla lenne, akkor: */
            if (Convert.ToInt32(invdetrow["inv_invtype_UniId"]) == 2)
            {
                // An invoice type id of 2 in the detail row marks the line as an advance payment
                // line.
                line.advanceData = new AdvanceDataType();
                line.advanceData.advanceIndicator = true;
            }

            line.lineDescription = Convert.ToString(invdetrow["lineDescription"]);
            line.quantitySpecified = true;
            // The quantity comes from the lineAmount column, while the net, VAT and gross amounts
            // are read separately in BuildLineAmountsNormal.
            line.quantity = Convert.ToDecimal(invdetrow["lineAmount"]);
            line.lineExpressionIndicator = true;
            BuildLineUnitOfMeasure(line, invdetrow);
            line.unitPriceSpecified = true;
            line.unitPrice = Convert.ToDecimal(invdetrow["lineUnitPrice"]);
            line.unitPriceHUFSpecified = true;
            line.unitPriceHUF = Convert.ToDecimal(invdetrow["lineUnitPriceHUF"]);
            line.Item = BuildLineAmountsNormal(invdetrow);

            return line;
        }

        /// <summary>
        /// Stornelésnél kötelező mező létrehozása
        /// </summary>
        private void BuildLineModificationReference(int linenum, LineType line)
        {
            line.lineModificationReference = new LineModificationReferenceType();
            line.lineModificationReference.lineOperation = LineOperationType.CREATE;
            string referencedFromNulla = Convert.ToString(invoicedetails.Length + linenum);
            if (!ismargin)
            {
                /* Sima stornónál az új sorszám mindig a számlatételek számához hozzáadott sorszám lesz! */
                line.lineModificationReference.lineNumberReference = referencedFromNulla;
            }
            else
            {
                /* Különbözeti adózású számláknál:
                 * ha a stornózott számla v2 (vagy ismeretlen) verzióval ment be, a sorszám a stornózott számla ÁFA sorainak számához adódik,
                 * egyébként a számlatételek számához.
                */
                string navversion = Convert.ToString(invoicerowview["navStornozottNavVersion"]);
                if (navversion == "" || navversion == NavXmlNavVersion.v2.ToString())
                {
                    int invoicevatcount = Convert.ToInt32(invoicerowview["navStornozottInvoiceVatRowCount"]);
                    line.lineModificationReference.lineNumberReference = Convert.ToString(invoicevatcount + linenum);
                }
                else
                {
                    // For margin invoices sent with a later version, the offset is the detail row
                    // count, as in a plain storno.
                    line.lineModificationReference.lineNumberReference = referencedFromNulla;
                }
            }
        }

        /// <summary>
        /// Mértékegység létrehozása
        /// </summary>
        private void BuildLineUnitOfMeasure(LineType line, DataRow invdetrow)
        {
            line.unitOfMeasureSpecified = true;

            // A null or empty unit falls back to "db", so unitOfMeasureOwn is never empty.
            if (invdetrow["lineUnitOfMeasure"] == DBNull.Value || Convert.ToString(invdetrow["lineUnitOfMeasure"]) == "")
            {
                line.unitOfMeasureOwn = DEFAULT_UNITOFMEASURE;
            }
            else
            {
                line.unitOfMeasureOwn = Convert.ToString(invdetrow["lineUnitOfMeasure"]);
            }

            // Dots, spaces and commas are removed only for matching, so "db." and "d b" both match
            // "db"; unitOfMeasureOwn keeps the text as stored.
            string checkValueMu = line.unitOfMeasureOwn.Replace(@".","").Replace(@" ", "").Replace(@",", "");

            string[] stringPieceCompareArray = { DEFAULT_UNITOFMEASURE, "drb", "darab" };
            string[] stringMonthCompareArray = { "hó", "hónap" };
            string[] stringKilometerCompareArray = { "km" };
            string[] stringDayCompareArray = { "nap" };

            // Matching is exact and case-sensitive, so "DB" does not match and becomes OWN.
            if (stringPieceCompareArray.Contains(checkValueMu))
            {
                line.unitOfMeasure = UnitOfMeasureType.PIECE;
            }
            else if (stringMonthCompareArray.Contains(checkValueMu))
            {
                line.unitOfMeasure = UnitOfMeasureType.MONTH;
            }
            else if (stringKilometerCompareArray.Contains(checkValueMu))
            {
                line.unitOfMeasure = UnitOfMeasureType.KILOMETER;
            }
            else if (stringDayCompareArray.Contains(checkValueMu))
            {
                line.unitOfMeasure = UnitOfMeasureType.DAY;
            }
            else
            {
                // Any unit not in the lists above is sent as OWN, with its text carried in
                // unitOfMeasureOwn.
                line.unitOfMeasure = UnitOfMeasureType.OWN;
            }
        }

        /// <summary>
        /// LineAmountsNormalType létrehozása
        /// </summary>
        private LineAmountsNormalType BuildLineAmountsNormal(DataRow invdetrow)
        {
            LineAmountsNormalType lantype = new LineAmountsNormalType();
            lantype.lineNetAmountData = new LineNetAmountDataType();
            // Net, VAT and gross amounts are copied from the row as stored; none of them is
            // derived from the others here.
            lantype.lineNetAmountData.lineNetAmount = Convert.ToDecimal(invdetrow["lineNetAmount"]);
            lantype.lineNetAmountData.lineNetAmountHUF = Convert.ToDecimal(invdetrow["lineNetAmountHUF"]);
            lantype.lineVatRate = BuildVatRate(invdetrow);
            lantype.lineVatData = new LineVatDataType();
            lantype.lineVatData.lineVatAmount = Convert.ToDecimal(invdetrow["lineVatAmount"]);
            lantype.lineVatData.lineVatAmountHUF = Convert.ToDecimal(invdetrow["lineVatAmountHUF"]);
            lantype.lineGrossAmountData = new LineGrossAmountDataType();
            lantype.lineGrossAmountData.lineGrossAmountNormal = Convert.ToDecimal(invdetrow["lineGrossAmount"]);
            lantype.lineGrossAmountData.lineGrossAmountNormalHUF = Convert.ToDecimal(invdetrow["lineGrossAmountHUF"]);
            return lantype;
        }
    }
}

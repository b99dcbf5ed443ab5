/*
 * Builds the VatRateType choice element for one VAT row and decides which XML element the rate is
 * written as. Margin-scheme invoices always get marginSchemeIndicator with TRAVEL_AGENCY.
 * Otherwise a non-zero vat_Multiply becomes vatPercentage, and a zero one falls back to the
 * element named in vat_NavType. ismargin, isstorno and invoicerowview come from the base builder.
 */
using System;
using System.Data;
using NavXmlSender.NavXmlConfigHandler;

namespace NavXmlSender.NavXmlInvoice.NavXmlInvoiceBuilder
{
    internal class NavXmlInvoiceVatBuilderBase : NavXmlInvoiceBuilderBase
    {
        public NavXmlInvoiceVatBuilderBase(DataRowView invoicerow, bool storno)
            : base(invoicerow, storno)
        {
        }

        protected VatRateType BuildVatRate(DataRow row)
        {
            VatRateType retval = new VatRateType();
            if (ismargin)
            {
                BuildMarginVat(row, retval);
            }
            else
            {
                BuildNotMarginVat(row, retval);
            }
            return retval;
        }

        private static void BuildMarginVat(DataRow row, VatRateType retval)
        {
            retval.ItemElementName = ItemChoiceType2.marginSchemeIndicator;
            retval.Item = MarginSchemeType.TRAVEL_AGENCY;
        }
        private void BuildNotMarginVat(DataRow row, VatRateType retval)
        {
            // For example, vat_Multiply 0.27 yields vatPercentage 0.27, while 0 takes the
            // named-element path.
            if (Convert.ToDecimal(row["vat_Multiply"]) != 0)
            {
                BuildMultiplyVat(row, retval);
            }
            else
            {
                BuildNotMultiplyVat(row, retval);
            }
        }

        private static void BuildMultiplyVat(DataRow row, VatRateType retval)
        {
            retval.ItemElementName = ItemChoiceType2.vatPercentage;
            retval.Item = Convert.ToDecimal(row["vat_Multiply"]);
        }
        private void BuildNotMultiplyVat(DataRow row, VatRateType retval)
        {
            // vat_NavType must be the exact name of an ItemChoiceType2 member, or Enum.Parse
            // throws. An empty value leaves the VatRateType with no element set.
            string navVatSubNodeName = Convert.ToString(row["vat_NavType"]);
            if (navVatSubNodeName.Length > 0)
            {
                ItemChoiceType2 allapotkod = (ItemChoiceType2)Enum.Parse(typeof(ItemChoiceType2), navVatSubNodeName);
                retval.ItemElementName = allapotkod;
                if (allapotkod == ItemChoiceType2.vatDomesticReverseCharge)
                {
                    retval.Item = true;
                }
                else
                {
                    // For storno invoices, the NAV version of the stornoed invoice decides the
                    // case code. When that version is empty or v2, the case is written as UNKNOWN
                    // instead of vat_NavCode; the reason is vat_Name in every case.
                    string stornovers = Convert.ToString(invoicerowview["navStornozottNavVersion"]);
                    bool storno2 = isstorno && (stornovers == "" || stornovers == NavXmlNavVersion.v2.ToString());
                    DetailedReasonType drt = new DetailedReasonType();
                    drt.@case = storno2 ? "UNKNOWN" : Convert.ToString(row["vat_NavCode"]);
                    drt.reason = Convert.ToString(row["vat_Name"]);
                    retval.Item = drt;
                }
            }
        }
    }
}

/*
 * Wraps a raw query response and, when ImportResponseData is called, deserializes it, checks the
 * basic result and decodes any returned invoice data as UTF-8. The invoice counts as found only
 * when the issue date in NAV's data falls on the same day as the local invoice row's.
 */
using System;
using System.Text;
using NavXmlSender.NavXmlException;
using System.Xml.Serialization;
using System.Data;
using System.Xml;

namespace NavXmlSender.NavXmlResponse
{
    public class NavXmlQueryInvoiceDataResponse : NavXmlResponseBase
    {
        /// <summary>
        /// NAV válaszobjektum
        /// </summary>
        public QueryInvoiceDataResponse QueryInvoiceDataResponse { get; set; }

        /// <summary>
        /// A számlát megtaláltuk-e a NAV rendszerben
        /// </summary>
        public bool IsInvoiceFound { get; set; }

        /// <summary>
        /// A NAV rendszeréből visszakapott számla adatai
        /// </summary>
        public string QueryInvoiceDataResponseXmlInvoiceData { get; set; }

        /// <summary>
        ///  Konstruktor
        /// </summary>
        public NavXmlQueryInvoiceDataResponse(NavXmlResponseBase responsebase)
            : base(responsebase.RequestMessage, responsebase.ResponseMessage, responsebase.HttpError)
        {
            // Defaults mean "not found" with no data until ImportResponseData sets them.
            IsInvoiceFound = false;
            QueryInvoiceDataResponseXmlInvoiceData = "";
        }

        /// <summary>
        /// A válaszból kinyerjük a szükséges infókat és elmentjük az obejktumba
        /// </summary>
        public void ImportResponseData(DataRow invoiceRow)
        {
            QueryInvoiceDataResponse = DeserializeXml<QueryInvoiceDataResponse>();

            // The basic result is checked before the invoice data is read.
            ProcessBasicResult(QueryInvoiceDataResponse.result);

            // With no invoiceDataResult, IsInvoiceFound stays false and the data text stays empty.
            if (QueryInvoiceDataResponse.invoiceDataResult != null)
            {
                QueryInvoiceDataResponseXmlInvoiceData = NavXmlConfig.GetEncodingDefault().GetString(QueryInvoiceDataResponse.invoiceDataResult.invoiceData);
                // A number match alone is not enough; the issue dates must also agree.
                IsInvoiceFound = IsInvoicesEquals(QueryInvoiceDataResponseXmlInvoiceData, invoiceRow);
            }
        }

        private bool IsInvoicesEquals(string navinvoicexml, DataRow invoiceRow)
        {
            XmlDocument navXmlinvoiceDataDoc = new XmlDocument();
            navXmlinvoiceDataDoc.LoadXml(navinvoicexml);
            
            DateTime invoiceIssueDate = Convert.ToDateTime(invoiceRow["invoiceIssueDate"]);
            // The first invoiceIssueDate element in NAV's invoice XML is used.
            DateTime NAVinvoiceIssueDate = Convert.ToDateTime(navXmlinvoiceDataDoc.GetElementsByTagName("invoiceIssueDate")[0].InnerText);

            // Only the date parts are compared, so 2 March 10:00 and 2 March 00:00 count as equal.
            return invoiceIssueDate.Date == NAVinvoiceIssueDate.Date;
        }
    }
}

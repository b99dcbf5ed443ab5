/*
 * Wraps a base response by copying its request, response and HTTP error text. ImportResponseData
 * deserializes the response XML into ManageInvoiceResponse and hands its result to
 * ProcessBasicResult. The property stays null until ImportResponseData runs.
 */
using System.Xml.Serialization;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlDto;

namespace NavXmlSender.NavXmlResponse
{
    public class NavXmlManageInvoiceResponse : NavXmlResponseBase
    {
        #region PUBLIC PROPERTIES

        public ManageInvoiceResponse ManageInvoiceResponse { get; set; }

        #endregion

        #region CONSTRUCTORS

        /// <summary>
        /// Typically wraps the NavXmlResponseBase returned by the REST client.
        /// </summary>
        public NavXmlManageInvoiceResponse(NavXmlResponseBase responsebase)
            : base(responsebase.RequestMessage, responsebase.ResponseMessage, responsebase.HttpError)
        {
        } 

        #endregion

        #region PUBLIC METHODS       

        public void ImportResponseData()
        {
            this.ManageInvoiceResponse = this.DeserializeXml<ManageInvoiceResponse>();
            ProcessBasicResult(ManageInvoiceResponse.result);
        } 

        #endregion
    }
}

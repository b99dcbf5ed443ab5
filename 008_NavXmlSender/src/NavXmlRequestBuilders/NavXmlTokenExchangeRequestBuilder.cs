/*
 * Produces the serialized XML for a token exchange request. The base class's BuildBasicRequest
 * fills a new TokenExchangeRequest with the common request fields, and NavXmlSerializer then turns
 * that object into XML.
 */
using NavXmlSender.NavXmlConfigHandler;
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlCrypto;

namespace NavXmlSender.NavXmlRequestBuilders
{
    public class NavXmlTokenExchangeRequestBuilder : NavXmlBasicOnlineInvoiceRequestBuilder
    {
        public NavXmlTokenExchangeRequestBuilder(NavXmlConfig nxc)
            : base(nxc)
        {

        }
        public string BuildTokenExchangeRequestXml()
        {
            return NavXmlSerializer.XMLSerialize<TokenExchangeRequest>(BuildTokenExchangeRequest());
        }
        private TokenExchangeRequest BuildTokenExchangeRequest()
        {
            TokenExchangeRequest retval = new TokenExchangeRequest();
            BuildBasicRequest(retval);
            return retval;
        }
    }
}

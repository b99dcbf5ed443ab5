using System;
using NavXmlSender.NavXmlCrypto;
using NavXmlSender.NavXmlException;

namespace NavXmlSender.NavXmlResponse
{
    /// <summary>
    /// Wraps a tokenExchange reply; the encoded token is decoded with the user's change key.
    /// </summary>
    public class NavXmlTokenExchangeResponse : NavXmlResponseBase
    {
        public TokenExchangeResponse TokenExchangeResponse { get; set; }

        /// <summary>
        /// A dekódolt, a számla küldéshez használható exchange token
        /// </summary>
        public string TokenExchangeDecodedToken { get; set; }

        public NavXmlTokenExchangeResponse(NavXmlResponseBase responsebase)
            : base(responsebase.RequestMessage, responsebase.ResponseMessage, responsebase.HttpError)
        {
            TokenExchangeDecodedToken = "";
        }

        /// <summary>
        /// A failed decode throws NavXmlTokenDecodeException with the request and response.
        /// </summary>
        public void ImportResponseData(NavXmlConfig nxc)
        {
            TokenExchangeResponse = DeserializeXml<TokenExchangeResponse>();
            ProcessBasicResult(TokenExchangeResponse.result);
            try
            {
                TokenExchangeDecodedToken = NavXmlAes.Decode(TokenExchangeResponse.encodedExchangeToken,
                    NavXmlConfig.GetEncodingDefault().GetBytes(nxc.NavXmlUserChangeKey));
            }
            catch (Exception ex)
            {
                throw new NavXmlTokenDecodeException(ex.Message, RequestMessage, ResponseMessage);
            }
        }
    }
}

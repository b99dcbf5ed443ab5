/*
 * Wraps a raw queryTransactionStatus response. The constructor copies the request text, response
 * text and HTTP error from the base response. ImportResponseData must then be called to
 * deserialize the body and process its result block before QueryTransactionStatusResponse is
 * usable.
 */
namespace NavXmlSender.NavXmlResponse
{
    public class NavXmlQueryTransactionStatusResponse : NavXmlResponseBase
    {

        private QueryTransactionStatusResponse _queryTransactionStatusResponse;
        public QueryTransactionStatusResponse QueryTransactionStatusResponse
        {
            get { return _queryTransactionStatusResponse; }
            set { _queryTransactionStatusResponse = value; }
        }
        
        public NavXmlQueryTransactionStatusResponse(NavXmlResponseBase responsebase)
            : base(
                responsebase.RequestMessage,
                responsebase.ResponseMessage,
                responsebase.HttpError)
        {
        }

        public void ImportResponseData()
        {
            QueryTransactionStatusResponse = DeserializeXml<QueryTransactionStatusResponse>();
            ProcessBasicResult(QueryTransactionStatusResponse.result);
        }

    }
}

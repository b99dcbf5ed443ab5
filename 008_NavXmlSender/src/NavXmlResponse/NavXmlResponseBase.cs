/*
 * Base for parsed responses. It keeps the raw request and response text plus any HTTP error,
 * deserializes the response XML, and turns a non-OK basic result into NavXmlErrorException
 * carrying both messages.
 */
using System;

using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlException;

namespace NavXmlSender.NavXmlResponse
{
    public class NavXmlResponseBase
    {
        private string _requestmessage;

        public string RequestMessage
        {
            get { return _requestmessage; }
            set { _requestmessage = value; }
        }


        private string _responsemessage;

        public string ResponseMessage
        {
            get { return _responsemessage; }
            set { _responsemessage = value; }
        }


        private string _httperror;

        public string HttpError
        {
            get { return _httperror; }
            set { _httperror = value; }
        }

        public NavXmlResponseBase(string requestm, string responsem, string httperr="")
        {
            this.RequestMessage = requestm;
            this.ResponseMessage = responsem;
            this.HttpError = httperr;
        }

        
        protected T DeserializeXml<T>() where T : class 
        {
            try
            {
                // Any failure, including malformed XML or a DTD rejected by the reader settings,
                // is rethrown as NavXmlErrorException with the full exception text and both
                // messages.
                return NavXmlSerializer.XMLDeserialize<T>(this.ResponseMessage);
            }
            catch (Exception ex)
            {
                throw new NavXmlErrorException(ex.ToString(), RequestMessage, ResponseMessage);
            }

        }

        protected void ProcessBasicResult(BasicResultType result)
        {
            // Any code other than OK throws, with a message built by the basic result parser.
            if (result.funcCode != FunctionCodeType.OK)
            {
                throw new NavXmlErrorException(NavXmlBasicResultParser.ParseBasicResultType(result, false), RequestMessage, ResponseMessage);
            }
        }
    }
}

/*
 * Base exception that keeps the request and response text of an exchange next to the error
 * message, so loggers can store both. Either text defaults to an empty string when omitted.
 */
using System;



namespace NavXmlSender.NavXmlException
{
    public class NavXmlException : System.Exception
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

        public NavXmlException(string errormessage, string request = "", string response = "")
            : base(errormessage)
        {
            RequestMessage = request;
            ResponseMessage = response;
        }

    }
}

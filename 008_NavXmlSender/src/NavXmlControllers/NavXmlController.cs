/*
 * Base class for the NAV XML controllers. It holds the shared SqlConnection and puts the EventLog
 * into the static NavXmlLogger.ELog. ProcessRequest handles every REST call. It throws a
 * NavXmlErrorException carrying the request and response text in four cases: an HTTP error, a body
 * that is not XML, a GeneralExceptionResponse and a GeneralErrorResponse. Subclasses must set
 * nxconfig, through InitConfig or by assignment, before calling ProcessRequest, because the client
 * URL is read from it. LogControllerException writes unexpected failures to the database log
 * through the same connection.
 */
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Xml;
using NavXmlSender.NavXmlCommunication;
using NavXmlSender.NavXmlConfigHandler;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlLog;
using NavXmlSender.NavXmlParser;
using NavXmlSender.NavXmlResponse;

namespace NavXmlSender.NavXmlControllers
{
    public class NavXmlController
    {
        /// <summary>
        /// Null until InitConfig runs or a subclass assigns it, and ProcessRequest dereferences it.
        /// </summary>
        protected NavXmlConfig nxconfig;
        protected SqlConnection connection;

        public NavXmlController(SqlConnection conn, EventLog log)
        {
            connection = conn;
            // This is a static assignment, so the event log of the most recently constructed
            // controller is the one every logger call uses.
            NavXmlLogger.ELog = log;
        }

        protected void InitConfig()
        {
            nxconfig = new NavXmlConfig(connection);
        }

        protected NavXmlResponseBase ProcessRequest(NavXmlRestOperation operation, string postData = "")
        {
            NavXmlRestClient client = new NavXmlRestClient(nxconfig.NavXmlURL);
            NavXmlResponseBase response = client.ExecuteOperation(operation, postData);
            // The checks run in a fixed order: transport error, then well-formedness, then the two
            // NAV error envelopes. Only a response that passes all four is returned.
            if (response.HttpError != "")
            {
                throw new NavXmlErrorException(response.HttpError, response.RequestMessage, response.ResponseMessage);
            }
            // A body that does not parse as XML becomes the exception message itself.
            if (!IsStringXml(response.ResponseMessage))
            {
                throw new NavXmlErrorException(response.ResponseMessage, response.RequestMessage, response.ResponseMessage);
            }
            GeneralExceptionResponse exceptionresponse = NavXmlParserBase.ExtractGeneralExceptionResponse(response.ResponseMessage);
            if (exceptionresponse != null)
            {
                throw new NavXmlErrorException(response.ResponseMessage, response.RequestMessage, response.ResponseMessage);
            }
            GeneralErrorResponse errorresponse = NavXmlParserBase.ExtractGeneralErrorResponse(response.ResponseMessage);
            if (errorresponse != null)
            {
                throw new NavXmlErrorException(response.ResponseMessage, response.RequestMessage, response.ResponseMessage);
            }
            return response;
        }

        protected void LogControllerException(string operation, Exception ex, string requestxml,
                                              NavXmlResponseBase response, int dataid = 0)
        {
            // response is null when the failure happened before a response object existed, so an
            // empty string is logged in its place.
            string responsemessage = response == null ? "" : response.ResponseMessage;
            NavXmlLogger.LogException(connection, operation + " hiba", ex.ToString(), requestxml, responsemessage, dataid);
        }

        /// <summary>
        /// Returns true only if the text loads as a complete XML document; any exception during
        /// loading, including for empty input, yields false.
        /// </summary>
        private bool IsStringXml(string xml)
        {
            try
            {
                XmlDocument doc = new XmlDocument();
                // Clearing the resolver keeps the parser from fetching external resources that the
                // document references.
                doc.XmlResolver = null;
                doc.LoadXml(xml);
                return true;
            }
            catch
            {
                return false;
            }
        }
    }
}

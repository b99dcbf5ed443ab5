/*
 * Sends one XML POST to the invoice service and always hands back a NavXmlResponseBase instead of
 * throwing. The URL is the configured base address followed by the fixed "invoiceService" segment,
 * the configured version and the operation name. ExecuteOperation builds the request, writes the
 * body and reads the reply, in that order. Any exception along the way becomes a response whose
 * response text and error text both hold the exception dump. The url and encoding set in the
 * constructor are shared by every call.
 */
using NavXmlSender.NavXmlResponse;
using System;
using System.IO;
using System.Net;
using System.Text;
using System.Xml.Serialization;

namespace NavXmlSender.NavXmlCommunication
{
    public class NavXmlRestClient
    {
        #region PRIVATE CONSTANTS

        private const string REQUEST_METHOD = "POST";
        private const string ACCEPT_CONTENTTYPE = "application/xml";
        private const string HTTPERRORMESSAGE_FORMAT = "Http error, status: {0}, message: {1}";
        /// <summary>
        /// Timeout is in milliseconds, so 60000 is one minute, and it covers both GetRequestStream
        /// and GetResponse.
        /// </summary>
        private const int REQUEST_TIMEOUT = 60000;

        /// <summary>
        /// CreateFullNavUrl fills the placeholders in order: base "B" with queryInvoiceData gives
        /// "B/invoiceService/&lt;version&gt;/queryInvoiceData".
        /// </summary>
        private const string NAV_URL_PATTERN = "@url/@endpoint/@version/@operation";

        #endregion

        #region PRIVATE PROPERTIES

        private string url { get; set; }

        #endregion

        #region PRIVATE PROPERTIES

        /// <summary>
        /// Encodes the body bytes and supplies the "encoding" header value, so the body and the
        /// header always agree.
        /// </summary>
        private Encoding encoding { get; set; }

        #endregion

        #region CONSTRUCTORS

        public NavXmlRestClient(string _url)
        {
            url = _url;            
            encoding = NavXmlConfig.GetEncodingDefault();
        }

        #endregion

        #region PUBLIC METHODS

        public NavXmlResponseBase ExecuteOperation(NavXmlRestOperation operation, string postdata)
        {
            try
            {
                // ServicePointManager is process-wide, so every call resets TLS 1.2 for all
                // connections in the process, before this request connects.
                System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12;

                var request = CreateNavRequest(operation);
                // The body must be written before ProcessNavResponse calls GetResponse, which
                // sends the request and closes it to further writes.
                CreateNavPostData(postdata, request);

                return ProcessNavResponse(postdata, request);
            }
            catch (Exception ex)
            {
                // Failures from URL building, body writing or non-web errors in reading end up
                // here, with the full exception text.
                var exceptionmessage = ex.ToString();
                return new NavXmlResponseBase(postdata, exceptionmessage, exceptionmessage);
            }
        }

        #endregion

        #region PRIVATE METHODS

        private HttpWebRequest CreateNavRequest(NavXmlRestOperation operation)
        {
            var request = (HttpWebRequest)HttpWebRequest.Create(CreateFullNavUrl(operation));    // accepts a string (URL)
            request.Method = REQUEST_METHOD;
            // Stays 0 when postdata is null or empty, giving a bodyless POST; CreateNavPostData
            // overwrites it otherwise.
            request.ContentLength = 0;
            request.ContentType = ACCEPT_CONTENTTYPE;
            request.Accept = ACCEPT_CONTENTTYPE;
            request.Headers.Add("encoding", encoding.HeaderName);
            request.Timeout = REQUEST_TIMEOUT;

            return request;
        }

        private string CreateFullNavUrl(NavXmlRestOperation operation)
        {
            var fullurl = NAV_URL_PATTERN;

            fullurl = fullurl.Replace("@url", url);
            fullurl = fullurl.Replace("@endpoint", "invoiceService");
            fullurl = fullurl.Replace("@version", NavXmlConfig.NAV_VERSION.ToString());
            fullurl = fullurl.Replace("@operation", operation.ToString());            

            return fullurl;
        }

        private void CreateNavPostData(string data, HttpWebRequest request)
        {
            if (!string.IsNullOrEmpty(data))
            {
                byte[] dataBytes = encoding.GetBytes(data);
                // This is a byte count, not a character count: in UTF-8, a ten-character string
                // with two accented letters is 12 bytes.
                request.ContentLength = dataBytes.Length;

                using (var postStream = request.GetRequestStream())
                {
                    postStream.Write(dataBytes, 0, dataBytes.Length);
                }
            }
        }

        private NavXmlResponseBase ProcessNavResponse(string postdata, HttpWebRequest request)
        {
            string message = string.Empty;
            try
            {
                using (var response = (HttpWebResponse)request.GetResponse())
                {
                    // GetResponse throws WebException for error statuses, so the else branch only
                    // sees other non-throwing codes such as 202, and still returns their body.
                    if (response.StatusCode == System.Net.HttpStatusCode.OK)
                    {
                        return new NavXmlResponseBase(postdata, ExtractWebResponse(response), string.Empty);
                    }
                    else
                    {
                        message = string.Format(HTTPERRORMESSAGE_FORMAT, response.StatusCode.ToString(), response.StatusDescription);
                        return new NavXmlResponseBase(postdata, ExtractWebResponse(response), message);
                    }
                }
            }
            catch (WebException ex)
            {
                // ex.Status is a WebExceptionStatus such as ProtocolError, not the HTTP code.
                // ex.Response is null when no reply arrived, for example on a timeout, and then
                // yields an empty body.
                message = string.Format(HTTPERRORMESSAGE_FORMAT, ex.Status.ToString(), ex.Message);
                return new NavXmlResponseBase(postdata, ExtractWebResponse((HttpWebResponse)ex.Response), message);
            }            
        }

        /// <summary>
        /// Returns "" for a null response or stream. StreamReader decodes as UTF-8 unless the
        /// stream starts with a byte order mark.
        /// </summary>
        private string ExtractWebResponse(HttpWebResponse response)
        {
            string result = string.Empty;
            if (response != null)
            {
                using (var responsestream = response.GetResponseStream())
                {
                    if (responsestream != null)
                    {
                        using (var reader = new StreamReader(responsestream))
                        {
                            result = reader.ReadToEnd();
                        }
                    }
                }
            }

            return result;
        } 

        #endregion   
    }
}

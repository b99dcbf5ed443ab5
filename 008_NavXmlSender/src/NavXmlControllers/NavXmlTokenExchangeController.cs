/*
 * Obtains an exchange token from the NAV service, maps the outcome to a
 * LoginDataProcessResponseCode, and logs the success and each kind of failure to the database.
 * ProcessTokenExchange is the core path: the invoice controller calls it with an existing config,
 * and ProcessLoginDataTest calls it after loading config. It catches every exception and returns
 * OTHER_ERROR unless the whole request, import and log sequence succeeds.
 * ProcessTLSTestTokenExchange swaps in the TLS test settings and reduces the result to a short
 * diagnostic string instead of a code.
 */
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using NavXmlSender.NavXmlCommunication;
using NavXmlSender.NavXmlConfigHandler;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlLog;
using NavXmlSender.NavXmlRequestBuilders;
using NavXmlSender.NavXmlResponse;

namespace NavXmlSender.NavXmlControllers
{
    /// <summary>
    /// Result of a token exchange. The token stays empty on every path except success.
    /// </summary>
    public class TokenExchangeControllerResponse
    {
        public LoginDataProcessResponseCode LoginDataProcessResponseCode;
        public string TokenExchangeDecodedToken;
    }

    public class NavXmlTokenRequestController : NavXmlController
    {
        public NavXmlTokenRequestController(SqlConnection conn, EventLog elog)
            : base(conn, elog)
        {
        }

        /// <summary>
        /// The caller supplies the config, and it is stored into nxconfig because ProcessRequest
        /// reads the URL from there.
        /// </summary>
        public TokenExchangeControllerResponse ProcessTokenExchange(NavXmlConfig nxc)
        {
            TokenExchangeControllerResponse retval = new TokenExchangeControllerResponse();
            // These defaults are what the caller gets if an exception occurs before success is
            // recorded.
            retval.TokenExchangeDecodedToken = "";
            retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.OTHER_ERROR;
            nxconfig = nxc;
            string postdata = "";
            NavXmlTokenExchangeResponse tt = null;
            try
            {
                //Tokenkérés
                postdata = new NavXmlTokenExchangeRequestBuilder(nxconfig).BuildTokenExchangeRequestXml();

                tt = new NavXmlTokenExchangeResponse(ProcessRequest(NavXmlRestOperation.tokenExchange, postdata));
                // Importing needs the config. A NavXmlTokenDecodeException raised in this sequence
                // is mapped to CHANGEKEY_INVALID below.
                tt.ImportResponseData(nxconfig);
                NavXmlTokenExchangeLogger.LogNavXmlTokenExchange(tt, connection);
                // Success is set only after the response has been logged, so a failure while
                // logging ends in the general catch with OTHER_ERROR.
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.LOGINDATA_VALID;
                retval.TokenExchangeDecodedToken = tt.TokenExchangeDecodedToken;
            }
            catch (NavXmlErrorException nex)
            {
                // Service-level errors are classified by searching the response text in
                // SetLoginDataProcessErrorCodeOnError.
                NavXmlTokenExchangeLogger.LogNavXmlTokenExchangeError(nex, connection);
                SetLoginDataProcessErrorCodeOnError(retval, nex);
            }
            catch (NavXmlTokenDecodeException ndex)
            {
                NavXmlTokenExchangeLogger.LogNavXmlTokenDecodeError(ndex, connection);
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.CHANGEKEY_INVALID;
            }
            catch (Exception ex)
            {
                LogControllerException("Token igénylés", ex, postdata, tt);
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.OTHER_ERROR;
            }
            return retval;
        }

        /// <summary>
        /// Returns a string for every outcome. The result is "TLS OK | " plus the body when the
        /// body contains a recognisable NAV response name, otherwise the bare message, the
        /// technical-user message or the full exception text.
        /// </summary>
        public string ProcessTLSTestTokenExchange()
        {
            try
            {
                InitConfig();
                // The TLS test settings replace the loaded ones before the request is built, so
                // both the builder and ProcessRequest use them.
                nxconfig.SetNavXmlTLSTestConfigData();
                string postdata = new NavXmlTokenExchangeRequestBuilder(nxconfig).BuildTokenExchangeRequestXml();
                NavXmlTokenExchangeResponse tt =
                    new NavXmlTokenExchangeResponse(ProcessRequest(NavXmlRestOperation.tokenExchange, postdata));
                return GetInvalidRequestMessage(tt.ResponseMessage);
            }
            catch (NavXmlTechnicalUserException tuex)
            {
                return tuex.Message;
            }
            catch (NavXmlErrorException nex)
            {
                // An error response whose body carries one of the NAV envelope names still gets
                // the TLS OK prefix; an HTTP failure without such a body is returned unchanged.
                return GetInvalidRequestMessage(nex.ResponseMessage);
            }
            catch (Exception ex)
            {
                return ex.ToString();
            }
        }

        public TokenExchangeControllerResponse ProcessLoginDataTest()
        {
            InitConfig();
            return ProcessTokenExchange(nxconfig);
        }

        /// <summary>
        /// This is a plain substring test on three response names. For example, a body containing
        /// "GeneralErrorResponse" yields "TLS OK | " plus the body, while unrelated text is
        /// returned as it is.
        /// </summary>
        private string GetInvalidRequestMessage(string responsemessage)
        {
            string retval = "TLS OK | ";
            if (responsemessage.IndexOf("GeneralErrorResponse") > -1 ||
                responsemessage.IndexOf("GeneralExceptionResponse") > -1 ||
                responsemessage.IndexOf("TokenExchangeResponse") > -1)
            {
                return retval + responsemessage;
            }
            else
            {
                return responsemessage;
            }
        }

        /// <summary>
        /// INVALID_SECURITY_USER is checked before INVALID_REQUEST_SIGNATURE, so a message
        /// containing both maps to LOGIN_OR_PASSWORD_INVALID. Any other text gives OTHER_ERROR.
        /// </summary>
        private static void SetLoginDataProcessErrorCodeOnError(TokenExchangeControllerResponse retval,
                                                                NavXmlErrorException nex)
        {
            if (nex.ResponseMessage.IndexOf("INVALID_SECURITY_USER") > -1)
            {
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.LOGIN_OR_PASSWORD_INVALID;
            }
            else if (nex.ResponseMessage.IndexOf("INVALID_REQUEST_SIGNATURE") > -1)
            {
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.SIGNKEY_INVALID;
            }
            else
            {
                retval.LoginDataProcessResponseCode = LoginDataProcessResponseCode.OTHER_ERROR;
            }
        }
    }
}

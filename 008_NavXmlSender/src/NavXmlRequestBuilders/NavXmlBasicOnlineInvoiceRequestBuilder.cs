using System;


using NavXmlSender.NavXmlCrypto;
using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlParser;

using System.Xml.Serialization;

namespace NavXmlSender.NavXmlRequestBuilders
{
    /// <summary>
    /// The timestamp is taken once in the constructor and reused by both the header and the
    /// signature, so the two always show the same moment. A builder instance is meant for a single
    /// request.
    /// </summary>
    public class NavXmlBasicOnlineInvoiceRequestBuilder
    {
        // Requestid hossza
        private const int REQUESTID_LENGTH = 30;

        // Header timestamp-je UTC (ISO 8601 with 3 decimals) kell, hogy legyen
        // ilyen FOMAban: '2016-12-28T01:36:14.000Z'
        private const string HEADER_TIMESTAMP_FORMAT_UTC = "yyyy-MM-ddTHH:mm:ss.fffZ";
        // timestamp, melybol requestSignature == a sha-3 hasheléshez kell, ilyen FOMAban: '20161227181326'
        private const string HEADER_TIMESTAMP_FORMAT_SIGNATURE = "yyyyMMddHHmmss";

        private NavXmlConfig navxmlconfig;
        private DateTime timestamp;


        protected NavXmlBasicOnlineInvoiceRequestBuilder(NavXmlConfig nxc)
        {
            navxmlconfig = nxc;
            timestamp = DateTime.UtcNow;
        }

        protected void BuildBasicRequest(BasicOnlineInvoiceRequestType brt)
        {
            

            // The header must be built before the user block, because the signature reads
            // header.requestId.
            BuildRequestHeader(brt);
            BuildRequestUser(brt);
            BuildRequestSoftware(brt);
        }



        private void BuildRequestHeader(BasicOnlineInvoiceRequestType brt)
        {
            brt.header = new BasicHeaderType();

            brt.header.requestId = CreateRequestId();
            // The timestamp is already in UTC, so the 'Z' suffix is correct. For example,
            // 2016-12-28 01:36:14 UTC becomes '2016-12-28T01:36:14.000Z'.
            brt.header.timestamp = timestamp.ToString(HEADER_TIMESTAMP_FORMAT_UTC);
            brt.header.headerVersion = "1.0";
            brt.header.requestVersion = "3.0";

            


        }

        private void BuildRequestUser(BasicOnlineInvoiceRequestType brt)
        {
            brt.user = new UserHeaderType();

            brt.user.login = navxmlconfig.NavXmlUserLogin;
            
            brt.user.passwordHash = new CryptoType();
            brt.user.passwordHash.cryptoType = "SHA-512";
            // The password is hashed with the configured default encoding and written as 128
            // upper-case hex characters.
            brt.user.passwordHash.Value = NavXmlSender.NavXmlCrypto.NavXmlSHA512.Encode(navxmlconfig.NavXmlUserPassword);
            brt.user.taxNumber = navxmlconfig.NavXmlTaxNumber;
            
            brt.user.requestSignature = new CryptoType();
            brt.user.requestSignature.cryptoType = "SHA3-512";
            brt.user.requestSignature.Value = CreateRequestSignature(brt);

        }

        private void BuildRequestSoftware(BasicOnlineInvoiceRequestType brt)
        {
            brt.software = new SoftwareType();

            brt.software.softwareId = "CALTAVIKNAGYUTAZAS3"; //'<18 digit + 1 character>'
            brt.software.softwareName = "Nagy Utazas 3";   //'maximum length: 50'
            brt.software.softwareOperation = SoftwareOperationType.LOCAL_SOFTWARE;  //'LOCAL_SOFTWARE | ONLINE_SERVICE'
            brt.software.softwareMainVersion = "3";
            brt.software.softwareDevName = "CaltaVik Kft.";
            brt.software.softwareDevContact = "contact@developer.example";
            brt.software.softwareDevCountryCode = "HU";
            brt.software.softwareDevTaxNumber = "11111111-1-11";
        }

        private string CreateRequestId()
        {
            /* karakteréssz kell számmal/betűvel feltölteni, pl.:
             *  NYUTAZAS2_EF322EAF36FD461F8B4278C1458F7001 
             */

            return (navxmlconfig.NavXmlRequestIdPrefix + "_" + Guid.NewGuid().ToString().Replace("-", "").ToUpper()).Substring(0, REQUESTID_LENGTH);
            
            
        }

        /// <summary>
        /// The signature timestamp is the same instant in compact form, for example
        /// '20161227181326'. The hash result is upper-cased.
        /// </summary>
        private string CreateRequestSignature(BasicOnlineInvoiceRequestType brt)
        {
            /// 1. egyedi sztring összerakása kell a sha-3-hoz
            string requestsigningstring = CreateRequestSignatureCustomEnding(brt);

            /* 
             * A SHA3_512(
             * requestId 
             * + timestamp 
             * + xml alairasi kulcs 
             * + <credential xml jellemzo sztring>
             * ) == requestSignature 
             * elemnek. (upcase legyen a betu)
             * 
             * a requestId + timestamp hezet a headerbol vesz, a credental hash pedig a tipusokbol jon
             * a timestamp formatuma "YYYYMMDDhhmmss"
             */

            return NavXmlSHA3.Encode(brt.header.requestId + timestamp.ToString(HEADER_TIMESTAMP_FORMAT_SIGNATURE) + navxmlconfig.NavXmlUserXmlSignKey + requestsigningstring).ToUpper();
        }

        /// <summary>
        /// Request types that must add credential data to the signature override this. The base
        /// contributes nothing.
        /// </summary>
        protected virtual string CreateRequestSignatureCustomEnding(BasicOnlineInvoiceRequestType brt)
        {
            // basic kereseknel erre szukseg nem lesz ures
            return "";
        }

    }
}

using System;
using System.Text;
using System.Data;
using System.Data.SqlClient;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlConfigHandler;

namespace NavXmlSender
{
    /// <summary>
    /// Holds the service credentials, tax number, request-id prefix and endpoint for one active
    /// center. The constructor loads them from the database and picks the URL from IsTest.
    /// </summary>
    public class NavXmlConfig
    {
        /// <summary>
        /// A NULL test flag reads as 1, so a center without an explicit setting goes to the test
        /// endpoint. The join has no condition, and only the first returned row is used.
        /// </summary>
        private const string SQL_SELECT_CONFIGDATA = @"SELECT center_trag_UniId, center_NavXmlLogin, center_NavXmlPassword, center_NavXmlSignKey, center_NavXmlChangeKey, center_TaxNumber, ISNULL(center_NavXmlTest, 1) AS center_NavXmlTest FROM istCenter, istCenterSettings WHERE center_SysActive = 1 ";

        /// <summary>
        /// NAV Online számla teszt interfész URL
        /// </summary>
        private const string NAVXML_URL_TEST = @"https://api-test.onlineszamla.nav.gov.hu"; // teszt interfész URL
        /// <summary>
        /// NAV Online számla éles interfész URL
        /// </summary>
        private const string NAVXML_URL_PRODUCTION = @"https://api.onlineszamla.nav.gov.hu"; // éles interfész URL

        /// <summary>
        /// NAV XML interfészhez tartozó felhasználónév
        /// </summary>
        public string NavXmlUserLogin { get; set; }

        /// <summary>
        /// NAV XML interfészhez tartozó felhasználónévhez tartozó jelszó
        /// </summary>
        public string NavXmlUserPassword { get; set; }

        /// <summary>
        /// NAV XML interfészhez tartozó aláírókulcs
        /// </summary>
        public string NavXmlUserXmlSignKey { get; set; }

        /// <summary>
        /// NAV XML interfészhez tartozó cserekulcs
        /// </summary>
        public string NavXmlUserChangeKey { get; set; }

        /// <summary>
        /// NAV XML interfészhez tartozó adószám: első 8 karakter
        /// </summary>
        public string NavXmlTaxNumber { get; set; }

        /// <summary>
        /// NAV XML interfészhez tartozó url-je
        /// </summary>
        public string NavXmlURL { get; set; }

        /// <summary>
        /// NAV-nak küldött RequestId prefixeként az adózó technikai azonosítója
        /// </summary>
        public string NavXmlRequestIdPrefix { get; set; }

        /// <summary>
        /// Teszt környezet esetén igaz, egyébként hamis
        /// </summary>
        public bool IsTest { get; set; }

        /// <summary>
        /// Egy számlaszámlázáson használható maximális index érték (NAV szabály szerint 1-től 100-ig, tehát 100)
        /// </summary>
        public int NAVXMLINVOICE_MAXINDEX = 100;

        public NavXmlConfig(SqlConnection conn)
        {
            // Loading must come before SetNavXmlURL, because the URL is chosen from the IsTest
            // value that LoadConfigData reads.
            LoadConfigData(conn);
            SetNavXmlURL();
        }

        public static Encoding GetEncodingDefault()
        {
            return Encoding.GetEncoding("utf-8");
        }

        /// <summary>
        /// Blanks every credential and forces the test endpoint. The request-id prefix is left as
        /// loaded.
        /// </summary>
        public void SetNavXmlTLSTestConfigData()
        {
            NavXmlUserLogin = "";
            NavXmlUserPassword = "";
            NavXmlUserXmlSignKey = "";
            NavXmlUserChangeKey = "";
            NavXmlTaxNumber = "";
            IsTest = true;
            // The URL must be recomputed here, because it was fixed from the database flag when
            // the object was constructed.
            SetNavXmlURL();
        }

        /// <summary>
        /// The NavXmlUrl application setting, when given, stands for both URLs.
        /// </summary>
        private void SetNavXmlURL()
        {
            NavXmlURL = NavXmlUrlSetting.GetUrl(IsTest ? NAVXML_URL_TEST : NAVXML_URL_PRODUCTION);
        }

        /// <summary>
        /// Throws if the query returns no rows, since row 0 is read without a check.
        /// </summary>
        private void LoadConfigData(SqlConnection conn)
        {
            DataTable ct = new DataTable();
            SqlDataAdapter da = new SqlDataAdapter(SQL_SELECT_CONFIGDATA, conn);
            da.SelectCommand.CommandTimeout = CaltaVik.Globals.DataAdapterTimeout;
            da.Fill(ct);

            NavXmlUserLogin = GetConfigDataValue(ct, "center_NavXmlLogin");
            NavXmlUserPassword = GetConfigDataValue(ct, "center_NavXmlPassword");
            NavXmlUserXmlSignKey = GetConfigDataValue(ct, "center_NavXmlSignKey");
            NavXmlUserChangeKey = GetConfigDataValue(ct, "center_NavXmlChangeKey");
            // A NULL tax number becomes an empty string, and the Substring call below then throws.
            // Any value shorter than 8 characters throws too.
            NavXmlTaxNumber = Convert.ToString(ct.Rows[0]["center_TaxNumber"]);
            // Only the first 8 characters are kept. For example, "12345678-2-42" becomes
            // "12345678".
            NavXmlTaxNumber = NavXmlTaxNumber.Substring(0, 8);
            NavXmlRequestIdPrefix = Convert.ToString(ct.Rows[0]["center_trag_UniId"]);
            IsTest = Convert.ToBoolean(ct.Rows[0]["center_NavXmlTest"]);

            // An empty login means no technical user is configured, so loading stops with
            // NavXmlTechnicalUserException. The other credentials are not checked.
            if (NavXmlUserLogin.Length == 0)                                                            
            {
                throw new NavXmlTechnicalUserException();
            }
        }

        /// <summary>
        /// A bináris mezőben Unicode kódolással tárolt érték kiolvasása, üres mező esetén üres szöveg
        /// </summary>
        private string GetConfigDataValue(DataTable centertable, string fieldname)
        {
            if (centertable.Rows[0][fieldname] != System.DBNull.Value)
            {
                // The stored bytes are decoded as UTF-16 little-endian, so the column must have
                // been written with the same encoding.
                return Encoding.Unicode.GetString((byte[])centertable.Rows[0][fieldname]);
            }
            return "";
        }

        /// <summary>
        /// Jelenlegi NAV verzió
        /// </summary>
        public static NavXmlNavVersion NAV_VERSION = NavXmlNavVersion.v3;
    }
}

/*
 * Sets up the shared database for the NavXmlSender tests and runs the sender's controllers in an
 * application domain of their own. The Database constructor builds the connection string from
 * environment variables. It then seeds the HUF currency, the VAT rate and the active centre's tax
 * data, and stores the API's technical user. Tests add invoices with AddInvoice and read results
 * through Exec, Scalar and Rows, each of which opens and closes its own connection. Host.Start
 * writes a config file naming the API URL and loads Host into a new domain built on it, so
 * SendInvoices and TestLoginData run the controllers there against the same database and event log
 * source.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Text;
using NavXmlSender.NavXmlControllers;

namespace NavXmlSender.Tests
{
    /// <summary>
    /// The database .ci/start-db starts (SQL Server stand-in over PostgreSQL, db/ loaded with its sample
    /// centre; SQLSERVER_STANDIN_PORT, CALTAVIK_DB, CALTAVIK_DB_USER, CALTAVIK_DB_PASSWORD), the service's
    /// event log, and the centre's technical user of the API stand-in.
    /// </summary>
    public class Database
    {
        /// <summary>
        /// Built once in the constructor; Host receives this string rather than a connection, so
        /// the host domain opens its own.
        /// </summary>
        public readonly string ConnectionString;
        public readonly EventLog EventLog;
        /// <summary>
        /// Key of the 27% VAT row that the constructor seeds and that every detail and VAT row
        /// written by AddInvoice points to.
        /// </summary>
        public readonly int VatUniId = 27;

        public Database()
        {
            // Mono's EventLog writes to a local store when MONO_EVENTLOG_TYPE names one
            if (string.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE")))
            {
                // Set only when absent, so a value from the environment wins. It must come before
                // the EventLog below, and since environment variables belong to the process, the
                // host domain's log uses the same store.
                Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" + Path.Combine(Path.GetTempPath(), "navxml-eventlog"));
            }
            // Same log and source as Host.ServiceLog, so entries from both domains land together.
            EventLog = new EventLog("Application", ".", "NavXmlSender.Tests");

            // Each setting falls back to a default when its variable is unset; for example, no
            // SQLSERVER_STANDIN_PORT gives port 14330.
            string port = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT") ?? "14330";
            string db = Environment.GetEnvironmentVariable("CALTAVIK_DB") ?? "caltavik";
            string user = Environment.GetEnvironmentVariable("CALTAVIK_DB_USER") ?? "caltavik";
            string password = Environment.GetEnvironmentVariable("CALTAVIK_DB_PASSWORD") ?? "caltavik";
            ConnectionString = "Data Source=127.0.0.1," + port + ";Initial Catalog=" + db + ";User ID=" + user
                + ";Password=" + password + ";Encrypt=False";

            // The existence checks keep the seeding repeatable: building the fixture again on the
            // same database adds no second HUF or VAT row.
            if (Scalar("SELECT COUNT(*) FROM istCurrency WHERE curr_Name = 'HUF'") == 0)
                Exec("INSERT INTO istCurrency (curr_Name) VALUES ('HUF')");
            if (Scalar("SELECT COUNT(*) FROM istVAT WHERE vat_UniId = @vat", new SqlParameter("@vat", VatUniId)) == 0)
                Exec("INSERT INTO istVAT (vat_UniId, vat_Multiply) VALUES (@vat, 0.27)", new SqlParameter("@vat", VatUniId));
            // Applies to every active centre and runs again on each construction.
            Exec("UPDATE istCenter SET center_TaxNumber = '12345678-2-41', center_trag_UniId = 1 WHERE center_SysActive = 1");
            // Stored with the default password, so the controllers find a complete login when the
            // tests start.
            SetTechnicalUser(ApiStandIn.Login);
        }

        /// <summary>
        /// The centre's technical user as NavXmlConfig reads it (UTF-16 bytes); an empty login is none.
        /// </summary>
        public void SetTechnicalUser(string login, string password = ApiStandIn.Password)
        {
            // There is no WHERE clause, so every settings row gets the same login, password, keys
            // and test flag; a null or empty login becomes NULL through Unicode.
            Exec("UPDATE istCenterSettings SET center_NavXmlLogin = @login, center_NavXmlPassword = @password, "
                 + "center_NavXmlSignKey = @sign, center_NavXmlChangeKey = @change, center_NavXmlTest = 1",
                 Unicode("@login", login), Unicode("@password", password),
                 Unicode("@sign", ApiStandIn.SignKey), Unicode("@change", ApiStandIn.ChangeKey));
        }

        /// <summary>
        /// An issued invoice to a domestic company: one line of 2 × 5000 net at 27% VAT and its VAT row;
        /// a storno (of original) has the amounts negated.
        /// </summary>
        public int AddInvoice(string number, int original = 0)
        {
            // Zero means a plain invoice; any other value is the original's key and flips every
            // amount, so gross 12700 becomes -12700.
            int sign = original == 0 ? 1 : -1;
            // MIN picks a single HUF key even if several HUF rows exist.
            int currency = Scalar("SELECT MIN(curr_UniId) FROM istCurrency WHERE curr_Name = 'HUF'");
            Exec("INSERT INTO istInvoice (inv_Number, inv_Name, inv_MakeOutDate, inv_FulFilmentDate, inv_Price, inv_PriceHUF, inv_curr_UniId, "
                 + "inv_paymode_UniId, inv_ClientTaxNumber, inv_ClientPostCode, inv_ClientCity, inv_ClientAddress, inv_inv_UniId_Storno) "
                 + "VALUES (@number, 'Vevő Kft.', @date, @date, @gross, @gross, @curr, 2, '23456789-2-13', '9021', 'Győr', 'Kis utca 2.', @original)",
                 new SqlParameter("@number", number), new SqlParameter("@date", DateTime.Today), new SqlParameter("@gross", sign * 12700),
                 new SqlParameter("@curr", currency), new SqlParameter("@original", original));
            // The key is found by number, and MAX takes the newest row if the number was used
            // before, so callers pass unique numbers.
            int id = Scalar("SELECT MAX(inv_UniId) FROM istInvoice WHERE inv_Number = @number", new SqlParameter("@number", number));
            // Net 10000 plus 27% VAT of 2700 gives the gross 12700, which the header also carries.
            Exec("INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_vat_UniId, invdet_Name, invdet_Amount, invdet_NetPrice, "
                 + "invdet_NetPriceHUF, invdet_GrossPrice, invdet_GrossPriceHUF) VALUES (@id, @vat, 'Társasutazás', 2, @net, @net, @gross, @gross)",
                 new SqlParameter("@id", id), new SqlParameter("@vat", VatUniId),
                 new SqlParameter("@net", sign * 10000), new SqlParameter("@gross", sign * 12700));
            Exec("INSERT INTO istInvoiceVAT (invvat_inv_UniId, invvat_vat_UniId, invvat_NetPrice, invvat_NetPriceHUF, invvat_VATPrice, "
                 + "invvat_VatPriceHUF) VALUES (@id, @vat, @net, @net, @vatprice, @vatprice)",
                 new SqlParameter("@id", id), new SqlParameter("@vat", VatUniId),
                 new SqlParameter("@net", sign * 10000), new SqlParameter("@vatprice", sign * 2700));
            return id;
        }

        public void Exec(string sql, params SqlParameter[] parameters)
        {
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand(sql, conn))
            {
                cmd.Parameters.AddRange(parameters);
                conn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Converts the first column of the first row. A query returning no rows gives 0, but a
        /// NULL value, such as MAX over no rows, throws InvalidCastException.
        /// </summary>
        public int Scalar(string sql, params SqlParameter[] parameters)
        {
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand(sql, conn))
            {
                cmd.Parameters.AddRange(parameters);
                conn.Open();
                return Convert.ToInt32(cmd.ExecuteScalar());
            }
        }

        /// <summary>
        /// The adapter opens and closes its own connection during Fill; the parameters go on its
        /// select command.
        /// </summary>
        public DataTable Rows(string sql, params SqlParameter[] parameters)
        {
            var table = new DataTable();
            using (var adapter = new SqlDataAdapter(sql, ConnectionString))
            {
                adapter.SelectCommand.Parameters.AddRange(parameters);
                adapter.Fill(table);
            }
            return table;
        }

        private static SqlParameter Unicode(string name, string value)
        {
            // Size -1 makes the parameter varbinary(max). Null or empty strings are written as
            // NULL and others as UTF-16 little-endian bytes, so "ab" becomes four bytes.
            return new SqlParameter(name, SqlDbType.VarBinary, -1)
            {
                Value = string.IsNullOrEmpty(value) ? (object)DBNull.Value : Encoding.Unicode.GetBytes(value)
            };
        }
    }

    /// <summary>
    /// The host program (the agent) in an application domain of its own, whose config file holds the
    /// NavXmlUrl setting that points NavXmlConfig at the API stand-in, with the service's event log.
    /// </summary>
    public class Host : MarshalByRefObject
    {
        public static Host Start(string url)
        {
            // A fresh GUID in the name keeps each call's config file apart.
            string config = Path.Combine(Path.GetTempPath(), "navxml-host-" + Guid.NewGuid().ToString("N") + ".config");
            // The URL is the only appSetting, stored under the key the config handler reads.
            File.WriteAllText(config, "<?xml version=\"1.0\" encoding=\"utf-8\"?><configuration><appSettings><add key=\""
                + NavXmlConfigHandler.NavXmlUrlSetting.APPSETTING_NAVXMLURL + "\" value=\"" + url + "\" /></appSettings></configuration>");
            // The new domain shares the test folder, so it can load Host and the sender, but it
            // reads its settings from the file written above.
            AppDomain domain = AppDomain.CreateDomain("NavXmlHost", null,
                new AppDomainSetup { ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, ConfigurationFile = config });
            // Host derives from MarshalByRefObject, so this returns a proxy and calls on it run
            // inside the new domain.
            return (Host)domain.CreateInstanceAndUnwrap(typeof(Host).Assembly.FullName, typeof(Host).FullName);
        }

        private static EventLog ServiceLog()
        {
            return new EventLog("Application", ".", "NavXmlSender.Tests");
        }

        public void SendInvoices(string connectionstring)
        {
            // The connection is created inside the host domain from the string passed across.
            new NavXmlManageInvoiceController(new SqlConnection(connectionstring), ServiceLog()).ProcessManageInvoice();
        }

        public Tuple<LoginDataProcessResponseCode, string> TestLoginData(string connectionstring)
        {
            TokenExchangeControllerResponse response =
                new NavXmlTokenRequestController(new SqlConnection(connectionstring), ServiceLog()).ProcessLoginDataTest();
            // Only the response code and the decoded token travel back, not the whole response.
            return Tuple.Create(response.LoginDataProcessResponseCode, response.TokenExchangeDecodedToken);
        }
    }
}

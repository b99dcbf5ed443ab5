/*
 * Prepares the shared database and the web portal for the reservation import tests. The
 * constructor builds the connection string and publishes it through CaltaVik.Globals. It adds the
 * travel agency, client, centre settings and look-up rows an import reads, then starts the portal
 * on a free local port. Dispose stops the portal, and each helper opens its own connection for a
 * single statement.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Net;
using System.Net.Sockets;

namespace ReservationInterface.Tests
{
    /// <summary>
    /// The database .ci/start-db starts (SQL Server stand-in over PostgreSQL, db/ loaded with its sample
    /// centre, office and user) and the web portal stand-in; adds the look-up rows the import reads.
    /// </summary>
    public class Database : IDisposable
    {
        public readonly string ConnectionString;
        public readonly WebPortal.Portal Portal;

        public Database()
        {
            string port = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT") ?? "14330";
            string db = Environment.GetEnvironmentVariable("CALTAVIK_DB") ?? "caltavik";
            string user = Environment.GetEnvironmentVariable("CALTAVIK_DB_USER") ?? "caltavik";
            string password = Environment.GetEnvironmentVariable("CALTAVIK_DB_PASSWORD") ?? "caltavik";
            // the details' VAT look-up opens a connection of its own from the connection's string
            ConnectionString = "Data Source=127.0.0.1," + port + ";Initial Catalog=" + db + ";User ID=" + user
                + ";Password=" + password + ";Encrypt=False;Persist Security Info=True";
            // The code under test reads this global, so it must be set before any import.
            CaltaVik.Globals.ConnectionString = ConnectionString;

            // Added on every construction, unlike the guarded rows below. The centre then points
            // at the newest agency, whose UID TA1 starts the position numbers.
            int trag = Insert("INSERT INTO istTravelAgency (trag_UID, trag_Name) VALUES ('TA1', 'Teszt Iroda')", "istTravelAgency", "trag_UniId");
            Exec("INSERT INTO istClient (client_trag_UniId, client_Organizer, client_Reseller, client_Name) VALUES (" + trag + ", 1, 1, 'Teszt Iroda')");
            // Applies to every active centre.
            Exec("UPDATE istCenter SET center_trag_UniId = " + trag + ", center_ImportUser_TechId = 1, center_IndividualCatalogCode = 'IND', "
                + "center_AdvancementPercent = 30, center_AdvancementDateDifference = 30, center_GeneralProfit = 10 WHERE center_SysActive = 1");
            if (Scalar("SELECT COUNT(*) FROM istCurrency WHERE curr_Name = 'HUF'") == 0)
                Exec("INSERT INTO istCurrency (curr_Name) VALUES ('HUF')");
            if (Scalar("SELECT COUNT(*) FROM istCountry WHERE country_Code = 'HU'") == 0)
                Exec("INSERT INTO istCountry (country_Code, country_Name) VALUES ('HU', 'Magyarország')");
            // Four options with fixed keys, added only into an empty table.
            if (Scalar("SELECT COUNT(*) FROM istPositionNumberOption") == 0)
                Exec("INSERT INTO istPositionNumberOption (posnumop_UniId, posnumop_Number) VALUES (1, 1), (3, 2), (6, 3), (7, 4)");
            // The VAT row, the two pretences and the three services are seeded together, guarded
            // by the presence of service type 2.
            if (Scalar("SELECT COUNT(*) FROM istRealizeService WHERE realserv_ServiceTypeCode = '2'") == 0)
            {
                int vat = Insert("INSERT INTO istVAT (vat_UniId, vat_Multiply) VALUES (1, 0.27)", "istVAT", "vat_TechId");
                int package = Insert("INSERT INTO istPretence (pretence_Package, pretence_Name) VALUES (1, 'Csomag')", "istPretence", "pretence_TechId");
                int service = Insert("INSERT INTO istPretence (pretence_Package, pretence_Name) VALUES (0, 'Szolgáltatás')", "istPretence", "pretence_TechId");
                // Type codes 2 and 9 match the Service_Type_Code values of the test reservations;
                // the row with an empty code is the only one with margin 1.
                Exec("INSERT INTO istRealizeService (realserv_ServiceTypeCode, realserv_pretence_TechId, realserv_vat_TechId, realserv_Margin, realserv_Name) VALUES "
                    + "('2', " + package + ", " + vat + ", 0, 'Belföldi csomag'), ('9', " + service + ", " + vat + ", 0, 'Egyéb'), ('', " + service + ", " + vat + ", 1, 'Árrés')");
            }
            // Takes the HUF key with INSERT ... SELECT, so it relies on the currency seeded above.
            if (Scalar("SELECT COUNT(*) FROM istCashRegister WHERE cashreg_Web = 1 AND cashreg_InOut = 1") == 0)
                Exec("INSERT INTO istCashRegister (cashreg_curr_UniId, cashreg_Web, cashreg_InOut, cashreg_Name) "
                    + "SELECT curr_UniId, 1, 1, 'Web HUF' FROM istCurrency WHERE curr_Name = 'HUF'");

            // Binding port 0 lets the system choose a free port; the listener is stopped at once
            // so the portal can bind that port.
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            int portalPort = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            Portal = new WebPortal.Portal(portalPort);
            Portal.Start();
        }

        public void Exec(string sql)
        {
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand(sql, conn))
            {
                conn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>Adds a row and gives its key (the highest of that column).</summary>
        public int Insert(string sql, string table, string key)
        {
            Exec(sql);
            // The new key is read as the column's maximum, which holds while keys grow and nothing
            // else inserts in between.
            return Scalar("SELECT MAX(" + key + ") FROM " + table);
        }

        public int Scalar(string sql)
        {
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand(sql, conn))
            {
                conn.Open();
                // A query returning no rows gives 0, while a NULL value throws
                // InvalidCastException.
                return Convert.ToInt32(cmd.ExecuteScalar());
            }
        }

        public DataTable Rows(string sql)
        {
            var table = new DataTable();
            // Fill opens and closes the adapter's connection itself.
            using (var adapter = new SqlDataAdapter(sql, ConnectionString))
                adapter.Fill(table);
            return table;
        }

        public void Dispose()
        {
            // xUnit disposes the collection fixture after the collection's last test, which stops
            // the portal.
            Portal.Dispose();
        }
    }
}

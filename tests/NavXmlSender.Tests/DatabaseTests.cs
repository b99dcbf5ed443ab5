using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using NavXmlSender.NavXmlControllers;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlLog;
using Xunit;

namespace NavXmlSender.Tests
{
    /// <summary>
    /// The controllers and the purger as the agent runs them: on the service's connection and event
    /// log, with the centre's settings, invoices and log in the database.
    /// </summary>
    [Collection("api stand-in")]
    public class DatabaseTests : IClassFixture<Database>
    {
        private readonly ApiStandIn api;
        private readonly Database db;
        /// <summary>
        /// Static because xUnit builds a new instance of the class for each test; one host domain
        /// serves them all.
        /// </summary>
        private static Host host;

        public DatabaseTests(ApiStandIn api, Database db)
        {
            this.api = api;
            this.db = db;
            // The first constructor starts the host with that test's API URL, and later tests
            // reuse it.
            host = host ?? Host.Start(api.Url);
        }

        private static string NewNumber()
        {
            // Takes the first 10 hex digits of a new GUID, upper-cased, such as NX-3F2A9C01BD, so
            // numbers from other tests and runs don't collide.
            return "NX-" + Guid.NewGuid().ToString("N").Substring(0, 10).ToUpperInvariant();
        }

        [Fact]
        public void TwoInvoicesAreSentAndTheLogHasTheirTransactionId()
        {
            string[] numbers = { NewNumber(), NewNumber() };
            int[] ids = numbers.Select(n => db.AddInvoice(n)).ToArray();

            // One send run picks up both queued invoices.
            host.SendInvoices(db.ConnectionString);

            // Ordered by invoice key, so row i matches ids[i] as long as the second invoice got
            // the higher key.
            DataTable sent = db.Rows("SELECT navlog_DataId, navlog_NavTransactionId, navlog_NavIndex FROM istNavXmlLog "
                                     + "WHERE navlog_DataId IN (@a, @b) AND navlog_NavStatus = 'SENT' ORDER BY navlog_DataId",
                                     new SqlParameter("@a", ids[0]), new SqlParameter("@b", ids[1]));
            Assert.Equal(2, sent.Rows.Count);
            string transactionid = Convert.ToString(sent.Rows[0]["navlog_NavTransactionId"]);
            Assert.NotEqual("", transactionid);
            // Both invoices went out in one request, so they share a transaction id.
            Assert.Equal(transactionid, Convert.ToString(sent.Rows[1]["navlog_NavTransactionId"]));

            XElement transaction = XElement.Load(Path.Combine(api.Folder, "transactions", transactionid + ".xml"));
            XNamespace data = "http://schemas.nav.gov.hu/OSA/3.0/data";
            // Each operation's body is base64 UTF-8 invoice XML. The dictionary maps its
            // invoiceNumber to the operation's index attribute and throws on duplicate numbers.
            var held = transaction.Elements("operation").ToDictionary(
                op => (string)XElement.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(op.Value))).Element(data + "invoiceNumber"),
                op => (int)op.Attribute("index"));
            for (int i = 0; i < 2; i++)
            {
                // The logged index must equal the position the API holds for that invoice.
                Assert.Equal(Convert.ToInt32(sent.Rows[i]["navlog_NavIndex"]), held[numbers[i]]);
            }
            // Sent invoices leave the queue view.
            Assert.Equal(0, db.Scalar("SELECT COUNT(*) FROM isvNavXmlInvoiceSend WHERE inv_UniId IN (@a, @b)",
                                      new SqlParameter("@a", ids[0]), new SqlParameter("@b", ids[1])));
        }

        [Fact]
        public void StornoWaitsInTheQueueUntilItsOriginalIsDone()
        {
            string number = NewNumber(), stornonumber = NewNumber();
            int original = db.AddInvoice(number);
            // The original is sent before its storno exists, so it has a log row but no final
            // status yet.
            host.SendInvoices(db.ConnectionString);
            int storno = db.AddInvoice(stornonumber, original);

            host.SendInvoices(db.ConnectionString);
            // The second run holds the storno back: it logs the waiting operation once, and the
            // storno stays queued.
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istNavXmlLog WHERE navlog_DataId = @id AND navlog_Operation = @op",
                                      new SqlParameter("@id", storno), new SqlParameter("@op", "Számla küldés stornó várakoztatás")));
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM isvNavXmlInvoiceSend WHERE inv_UniId = @id", new SqlParameter("@id", storno)));

            // the original's final status, as the transaction status query records it
            db.Exec("UPDATE istNavXmlInvoice SET navinv_NavStatus = 'DONE' WHERE navinv_inv_UniId = @id", new SqlParameter("@id", original));
            // With the original marked DONE, the third run sends the storno.
            host.SendInvoices(db.ConnectionString);

            // Rows[0] throws if the storno has no SENT row.
            string transactionid = Convert.ToString(db.Rows("SELECT navlog_NavTransactionId FROM istNavXmlLog WHERE navlog_DataId = @id AND navlog_NavStatus = 'SENT'",
                                                            new SqlParameter("@id", storno)).Rows[0][0]);
            // Single fails unless exactly one operation in the transaction carries the storno
            // number.
            XElement operation = XElement.Load(Path.Combine(api.Folder, "transactions", transactionid + ".xml")).Elements("operation")
                .Single(op => Encoding.UTF8.GetString(Convert.FromBase64String(op.Value)).Contains(stornonumber));
            Assert.Equal("STORNO", (string)operation.Attribute("type"));
            Assert.Contains("<originalInvoiceNumber>" + number + "</originalInvoiceNumber>", Encoding.UTF8.GetString(Convert.FromBase64String(operation.Value)));
        }

        [Fact]
        public void PurgeRemovesOldLogRowsOnly()
        {
            // The marker serves both as the invoice number and as the log operation text, which
            // identifies this test's log rows.
            string marker = NewNumber();
            int invoice = db.AddInvoice(marker);
            DateTime old = DateTime.Now.AddYears(-3);
            // One row is three years old and one is current; only the old one should go.
            db.Exec("INSERT INTO istNavXmlLog (navlog_Date, navlog_Operation, navlog_DataId) VALUES (@old, @marker, @id), (@now, @marker, @id)",
                    new SqlParameter("@old", old), new SqlParameter("@now", DateTime.Now),
                    new SqlParameter("@marker", marker), new SqlParameter("@id", invoice));
            // An invoice status row dated three years back, which the purge must keep.
            db.Exec("INSERT INTO istNavXmlInvoice (navinv_inv_UniId, navinv_NavStatus, navinv_NavTransactionId, navinv_Date) VALUES (@id, 'DONE', 'T1', @old)",
                    new SqlParameter("@id", invoice), new SqlParameter("@old", old));
            // Log rows with a key above this one are the purger's own, counted at the end.
            int before = db.Scalar("SELECT MAX(navlog_UniId) FROM istNavXmlLog");

            new NavXmlLogPurger(new SqlConnection(db.ConnectionString)).PurgeLog();

            DataTable left = db.Rows("SELECT navlog_Date FROM istNavXmlLog WHERE navlog_Operation = @marker", new SqlParameter("@marker", marker));
            Assert.Equal(1, left.Rows.Count);
            // The survivor is the current row.
            Assert.True(Convert.ToDateTime(left.Rows[0]["navlog_Date"]) > DateTime.Now.AddDays(-1));
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istNavXmlInvoice WHERE navinv_inv_UniId = @id", new SqlParameter("@id", invoice)));
            // The purge logs its own run exactly once.
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istNavXmlLog WHERE navlog_Operation = 'NAV feladás log törlés' AND navlog_UniId > @before",
                                      new SqlParameter("@before", before)));
        }

        [Fact]
        public void LoginDataTestUsesTheCentreSettings()
        {
            // Runs in the host domain, which reads the settings the fixture stored.
            Tuple<LoginDataProcessResponseCode, string> response = host.TestLoginData(db.ConnectionString);

            Assert.Equal(LoginDataProcessResponseCode.LOGINDATA_VALID, response.Item1);
            // The decoded token is logged once under the token request operation.
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istNavXmlLog WHERE navlog_Operation = 'Token igénylés' AND navlog_MessageLong = @token",
                                      new SqlParameter("@token", response.Item2)));
        }

        [Fact]
        public void CentreWithoutTechnicalUserIsRefusedBeforeAnyRequest()
        {
            // An empty login is stored as NULL.
            db.SetTechnicalUser("");
            try
            {
                // Runs in this domain with the fixture's event log; the exception must come before
                // any call to the API.
                Assert.Throws<NavXmlTechnicalUserException>(() =>
                    new NavXmlTokenRequestController(new SqlConnection(db.ConnectionString), db.EventLog).ProcessLoginDataTest());
            }
            finally
            {
                // Restores the user for the other tests sharing the fixture, even when the
                // assertion fails.
                db.SetTechnicalUser(ApiStandIn.Login);
            }
        }
    }
}

/*
 * Feeds reservation and cash receipt XML, built as strings, to WebReservationControl and
 * WebCashReceiptControl, which store rows in the database and post an answer to the portal's
 * answer URLs. Each test reads that answer back from the portal with a GET, picks its own message
 * by id, and checks the stored rows and the event log. All classes in the "database" collection
 * share one Database fixture, so tests keep their data apart with fresh web ids from NewWebId
 * instead of cleaning up.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Globalization;
using System.Linq;
using System.Threading;
using System.Xml.Linq;
using Xunit;

namespace ReservationInterface.Tests
{
    [CollectionDefinition("database")]
    public class DatabaseCollection : ICollectionFixture<Database> { }

    [Collection("database")]
    public class ImportTests
    {
        private readonly Database db;
        /// <summary>
        /// Seconds since year one, reduced below 100000000 so that ids fit an int; ids from a later
        /// run mostly start above earlier ones.
        /// </summary>
        private static int nextId = (int)(DateTime.UtcNow.Ticks / 10000000 % 100000000);

        public ImportTests(Database db)
        {
            this.db = db;
        }

        private static string NewWebId()
        {
            // Interlocked gives each caller a distinct id even when tests run in parallel. The
            // seed is never negative, so 0 is never returned.
            return Interlocked.Increment(ref nextId).ToString();
        }

        /// <summary>
        /// clientName is a whole element, so passing an empty string drops ClientName. Dates use
        /// month/day/year, so DateFrom 07/01/2024 is 1 July.
        /// </summary>
        private static string ReservationXml(string webid, string secondPassenger, string clientName = "<ClientName>Kiss Anna</ClientName>", string clientAddress = "Fő utca 1.")
        {
            // Two services, 12700.50 and 1000, each for two persons. The first passenger is fixed,
            // and the second is the one that varies and has no birth date.
            return "<Reservations><BusinessCase><Web_Record_ID>" + webid + "</Web_Record_ID><ExportDate>03/07/2024 10:11:12</ExportDate>"
                + "<Web_Reservation_Number>W-" + webid + "</Web_Reservation_Number><Reservation_System_ID>WEB</Reservation_System_ID>"
                + "<NU3_Reservation_Number></NU3_Reservation_Number><NU3_Record_ID></NU3_Record_ID><Position_Number></Position_Number>"
                + "<Program>Balaton</Program><DestinationCountryCode>HU</DestinationCountryCode><DateFrom>07/01/2024</DateFrom><DateTo>07/08/2024</DateTo>"
                + "<ConditionalDate></ConditionalDate><DeadlineDate>06/20/2024</DeadlineDate><Accomodation>Hotel</Accomodation><Comment></Comment>"
                + "<Adult>2</Adult><Child>0</Child><Infant>0</Infant><Currency>HUF</Currency><Sales_id></Sales_id>" + clientName
                + "<ClientPostCode>1011</ClientPostCode><ClientCity>Budapest</ClientCity><ClientAddress>" + clientAddress + "</ClientAddress><ClientCountryCode>HU</ClientCountryCode>"
                + "<ClientPhone></ClientPhone><ClientMobile></ClientMobile><ClientMail>anna@example.com</ClientMail><ClientTaxNumber></ClientTaxNumber>"
                + "<Services>"
                + "<Service><Name>Szállás</Name><Price>12700.50</Price><Brokerage>100</Brokerage><Person>2</Person><Amount>1</Amount><Amount_code>1</Amount_code><Service_Type_Code>2</Service_Type_Code></Service>"
                + "<Service><Name>Transzfer</Name><Price>1000</Price><Brokerage>0</Brokerage><Person>2</Person><Amount>1</Amount><Amount_code>1</Amount_code><Service_Type_Code>9</Service_Type_Code></Service>"
                + "</Services><Passengers>"
                + "<Passenger BookingID=\"p1\"><Name>Kiss Anna</Name><DateOfBirth>01/02/1980</DateOfBirth></Passenger>"
                + "<Passenger BookingID=\"p2\"><Name>" + secondPassenger + "</Name><DateOfBirth></DateOfBirth></Passenger>"
                + "</Passengers></BusinessCase></Reservations>";
        }

        private static string CashReceiptXml(string webid, string receiptId)
        {
            // The receipt number is BANK- plus the receipt id, and the sum of 12500.50 is in HUF.
            return "<CashReceipts><BusinessCase><Web_Record_ID>" + webid + "</Web_Record_ID><Web_CashReceipt_Number>BANK-" + receiptId + "</Web_CashReceipt_Number>"
                + "<Web_CashReceipt_ID>" + receiptId + "</Web_CashReceipt_ID><Web_TransferDate>03/07/2024 10:00:00</Web_TransferDate>"
                + "<Name>Előleg</Name><Sum>12500.50</Sum><Currency>HUF</Currency></BusinessCase></CashReceipts>";
        }

        private int Import(string xml)
        {
            // The control writes the last web record id it processed into lastid, which Import
            // returns.
            int lastid = 0;
            // Answers go to the portal's reservations answer URL, and the connection is closed
            // once the import returns.
            using (var conn = new SqlConnection(db.ConnectionString))
                new WebReservationControl(xml, conn, db.Portal.BaseUrl + "reservations/answer", null, false).Import(ref lastid);
            return lastid;
        }

        private XElement Answer(string path, string idElement, string id)
        {
            // The portal returns every answer posted so far; Last picks the newest for the id, so
            // a re-import reads its own answer.
            return XElement.Parse(db.Portal.Handle("GET", path, null, "")).Elements("returnmessage")
                .Last(m => (string)m.Element(idElement) == id);
        }

        private DataRow Reservation(string webid)
        {
            // Assert.Single makes a duplicate reservation for a web id fail the calling test.
            DataTable rows = db.Rows("SELECT * FROM istReservation WHERE res_WebReservationId = '" + webid + "'");
            Assert.Single(rows.Rows);
            return rows.Rows[0];
        }

        [Fact]
        public void NewReservationIsStoredAndAnsweredWithStatus1()
        {
            string webid = NewWebId();
            CultureInfo culture = Thread.CurrentThread.CurrentCulture;
            // The import runs under en-US, and the thread's culture is restored afterwards even on
            // failure.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
            try
            {
                // lastid is this reservation's web record id.
                Assert.Equal(int.Parse(webid), Import(ReservationXml(webid, "Kiss Béla")));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = culture;
            }

            XElement answer = Answer("/reservations/answer", "Web_Record_ID", webid);
            Assert.Equal("1", (string)answer.Element("Status"));
            DataRow res = Reservation(webid);
            // The answer gives the reservation number that was stored.
            Assert.Equal((string)res["res_Number"], (string)answer.Element("NU3_Reservation_Number"));
            Assert.Equal("01", (string)answer.Element("NU3_Reservation_Version"));
            // The agency UID, P and the program key, then DateFrom and DateTo as yyMMdd, so
            // 07/01/2024 and 07/08/2024 give 240701-240708.
            Assert.Equal("TA1-P" + res["res_program_UniId"] + "-240701-240708", (string)res["res_PositionNumber"]);

            int techId = (int)res["res_TechId"];
            // Only active detail rows, ordered by key so that the first is the accommodation
            // service.
            DataTable details = db.Rows("SELECT * FROM istReservationDetail WHERE resdet_SysActive = 1 AND resdet_res_TechId = " + techId + " ORDER BY resdet_UniId");
            Assert.Equal(2, details.Rows.Count);
            // "12700.50" is read as 12700.50 on a dot-decimal machine as well
            Assert.Equal(12700.50m, (decimal)details.Rows[0]["resdet_PriceGross"]);
            // Each service price counts once per person: 2 × 12700.50 + 2 × 1000 = 27401.00.
            Assert.Equal(2 * 12700.50m + 2 * 1000m, (decimal)res["res_Price"]);
            Assert.Equal(2, db.Scalar("SELECT COUNT(*) FROM istReservationPassenger WHERE respass_SysActive = 1 AND respass_res_TechId = " + techId));
            // Each passenger also gets an active turn row.
            Assert.Equal(2, db.Scalar("SELECT COUNT(*) FROM istReservationPassengerTurn WHERE respassturn_SysActive = 1 AND respassturn_res_TechId = " + techId));
            // logged as a successful addition: number/version, the reservation's id, web number/web id
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = " + (int)ReservationInterfaceEventType.ReservationAddSuccess
                + " AND eventlog_Param1 = '" + res["res_Number"] + "/01' AND eventlog_Param3 = 'W-" + webid + "/" + webid + "'"));
        }

        [Fact]
        public void SameReservationAgainIsAModification()
        {
            string webid = NewWebId();
            Import(ReservationXml(webid, "Kiss Béla"));
            string number = (string)Reservation(webid)["res_Number"];

            // Same web id with a changed second passenger: the import updates the stored
            // reservation instead of adding one.
            Import(ReservationXml(webid, "Kiss Bence"));

            XElement answer = Answer("/reservations/answer", "Web_Record_ID", webid);
            Assert.Equal("1", (string)answer.Element("Status"));
            Assert.Equal(number, (string)answer.Element("NU3_Reservation_Number"));
            // The version goes up to 02 while the number stays the same.
            Assert.Equal("02", (string)answer.Element("NU3_Reservation_Version"));
            int techId = (int)Reservation(webid)["res_TechId"];
            // Ordered by passenger web id, p1 before p2, so the list shows the renamed second
            // passenger.
            DataTable passengers = db.Rows("SELECT respass_Name, respass_Main FROM istReservationPassenger WHERE respass_SysActive = 1 AND respass_res_TechId = " + techId + " ORDER BY respass_WebId");
            Assert.Equal(new[] { "Kiss Anna", "Kiss Bence" }, passengers.Rows.Cast<DataRow>().Select(r => (string)r["respass_Name"]).ToArray());
            // Still two active details, so the services were not added a second time.
            Assert.Equal(2, db.Scalar("SELECT COUNT(*) FROM istReservationDetail WHERE resdet_SysActive = 1 AND resdet_res_TechId = " + techId));
            Assert.Equal(1, db.Scalar("SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = " + (int)ReservationInterfaceEventType.ReservationModifySuccess
                + " AND eventlog_Param1 = '" + number + "/02'"));

            // a second load holds only what it finds
            using (var conn = new SqlConnection(db.ConnectionString))
            {
                var model = new ResModel(conn, new ReservationDS());
                model.Init();
                model.FilteredLoad("res_TechId = " + techId, "", null);
                Assert.Single(model.Table.Rows);
                // No reservation has key 0, so an empty table shows the earlier row was not kept.
                model.FilteredLoad("res_TechId = 0", "", null);
                Assert.Empty(model.Table.Rows);
            }
        }

        [Fact]
        public void AddressWithACommaBeforeTheDashKeepsWhatFollowsTheDash()
        {
            string webid = NewWebId();

            // The stored address keeps only what follows the dash, so "Budapest, 1011 - Fő utca
            // 1." becomes "Fő utca 1.".
            Import(ReservationXml(webid, "Kiss Béla", clientAddress: "Budapest, 1011 - Fő utca 1."));

            Assert.Equal("1", (string)Answer("/reservations/answer", "Web_Record_ID", webid).Element("Status"));
            Assert.Equal("Fő utca 1.", (string)Reservation(webid)["res_ClientAddress"]);
        }

        [Fact]
        public void XmlFailingTheSchemaStoresNothing()
        {
            string webid = NewWebId();

            // An empty clientName removes the ClientName element, which the schema check rejects
            // before anything is written.
            var ex = Assert.Throws<ResException>(() => Import(ReservationXml(webid, "Kiss Béla", "")));

            Assert.Contains("Invalid XML", ex.Message);
            // Nothing is stored for the web id.
            Assert.Equal(0, db.Scalar("SELECT COUNT(*) FROM istReservation WHERE res_WebReservationId = '" + webid + "'"));
        }

        [Fact]
        public void CashReceiptOfAnExistingReservationIsStoredAndAnswered()
        {
            string webid = NewWebId();
            // The reservation must exist first, since the receipt is matched by its web record id.
            Import(ReservationXml(webid, "Kiss Béla"));
            // R plus the web id keeps receipt ids apart across tests.
            string receiptId = "R" + webid;

            // The answer goes to the portal's cash receipt answer URL.
            new WebCashReceiptControl(CashReceiptXml(webid, receiptId), new SqlConnection(db.ConnectionString), db.Portal.BaseUrl + "cashreceipts/answer", null, false).Import();

            XElement answer = Answer("/cashreceipts/answer", "Web_CashReceipt_ID", receiptId);
            Assert.Equal("1", (string)answer.Element("Status"));
            DataTable receipts = db.Rows("SELECT * FROM istCashReceipt WHERE cashrec_WebCashReceiptId = '" + receiptId + "'");
            Assert.Single(receipts.Rows);
            Assert.Equal((string)receipts.Rows[0]["cashrec_Number"], (string)answer.Element("NU3_Cashrec_Number"));
            // The receipt is linked to the reservation found by web record id.
            Assert.Equal((int)Reservation(webid)["res_TechId"], (int)receipts.Rows[0]["cashrec_res_TechId"]);
            // The decimal sum of 12500.50 is stored without rounding.
            Assert.Equal(12500.50m, (decimal)receipts.Rows[0]["cashrec_PriceSum"]);
        }

        [Fact]
        public void CashReceiptOfAnUnknownReservationIsAnsweredWithAnError()
        {
            string receiptId = "R" + NewWebId();

            // Web record id 0 matches no reservation, since NewWebId never hands it out.
            new WebCashReceiptControl(CashReceiptXml("0", receiptId), new SqlConnection(db.ConnectionString), db.Portal.BaseUrl + "cashreceipts/answer", null, false).Import();

            XElement answer = Answer("/cashreceipts/answer", "Web_CashReceipt_ID", receiptId);
            // Status 2 is the error answer, and no receipt row is written.
            Assert.Equal("2", (string)answer.Element("Status"));
            Assert.Equal(0, db.Scalar("SELECT COUNT(*) FROM istCashReceipt WHERE cashrec_WebCashReceiptId = '" + receiptId + "'"));
        }
    }
}

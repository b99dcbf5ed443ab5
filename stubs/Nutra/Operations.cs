// The operations of the Nutra stand-in that the proxy's callers use, with the proxy's own names, parameter
// names and types (the request and reply elements are made from them). Every public method here is an
// operation; each answers from the store and keeps what it is sent under received/.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Security.Cryptography;

namespace Nutra
{
    public class Operations
    {
        private readonly NutraStore store;
        private readonly Session session;
        internal Session Started;
        internal bool Ended;

        internal Operations(NutraStore store, Session session)
        {
            this.store = store;
            this.session = session;
        }

        // ---- sessions ----

        /// <summary>The desktop's login (NutraComm.Login): the centre's id, login and password.</summary>
        public bool ClientLogin(string machine_id, byte[] login, byte[] password, int nutraCenterId)
        {
            if (!store.CheckLogin(nutraCenterId, login, password))
            {
                store.Append("events.txt", Now(), nutraCenterId, "login refused", machine_id);
                return false;
            }
            Started = new Session { CenterId = nutraCenterId, Machine = machine_id };
            store.Append("events.txt", Now(), nutraCenterId, "login", machine_id);
            return true;
        }

        /// <summary>Ends the session; the answer is the text shown to the user.</summary>
        public string Logout()
        {
            if (session == null)
                return "Nem volt bejelentkezés a Nutrára.";
            Ended = true;
            store.Append("events.txt", Now(), session.CenterId, "logout", session.Machine);
            return "Kijelentkezés a Nutráról megtörtént.";
        }

        /// <summary>The agent's login with its centre's row (istCenter of CenterDS); answers the sync set.</summary>
        public DataSet RegisterOnliner(DataSet centerDS)
        {
            DataTable center = centerDS == null ? null : centerDS.Tables["istCenter"];
            if (center == null || center.Rows.Count == 0)
                return null;
            DataRow row = center.Rows[0];
            int id = Convert.ToInt32(row["center_TechId"], CultureInfo.InvariantCulture);
            if (!store.CheckLogin(id, row["center_NALogin"] as byte[], row["center_NAPassword"] as byte[]))
            {
                store.Append("events.txt", Now(), id, "agent login refused", row["center_Name"]);
                return null;
            }
            Started = new Session { CenterId = id, Machine = Convert.ToString(row["center_Name"]), Agent = true };
            store.Append("events.txt", Now(), id, "agent login", row["center_Name"]);
            return SyncSet();
        }

        public DataSet UpdateSyncDS()
        {
            return session == null ? null : SyncSet();
        }

        /// <summary>Seconds between the agent's update runs; 0 asks it to log in again.</summary>
        public int UpdateTimer()
        {
            return session == null ? 0 : store.Setting("UpdateTimer", 1800);
        }

        // ---- the catalogue and reservations (NutraComm) ----

        public DataSet GetCatalogProgram()
        {
            if (session == null)
                return null;
            return Select(Catalog().Tables["nutProgram"], r => Flag(r, "program_SysActive", true));
        }

        /// <summary>
        /// The services of a travel agency (a service of no agency is everyone's), of one programme (0: all), of one
        /// type (ServiceFilterType, 0: all); DateFilterType 0 takes those starting between the dates, any other
        /// value those that overlap them.
        /// </summary>
        public DataSet GetServices(int trag_UniId, DateTime DateFrom, DateTime DateTo, int Program_UniId, short ServiceFilterType, short DateFilterType)
        {
            if (session == null)
                return null;
            return Select(Catalog().Tables["nutService"], r =>
                Agency(r, "service_trag_UniId", trag_UniId)
                && (Program_UniId == 0 || Int(r, "service_program_UniId") == Program_UniId)
                && (ServiceFilterType == 0 || Int(r, "service_Type") == ServiceFilterType)
                && (DateFilterType == 0
                    ? (DateTime)r["service_DateFrom"] >= DateFrom && (DateTime)r["service_DateFrom"] <= DateTo
                    : (DateTime)r["service_DateFrom"] <= DateTo && (DateTime)r["service_DateTo"] >= DateFrom));
        }

        /// <summary>
        /// The stages of the given transport groups; OnlyTransport leaves out those that are no transport. The
        /// reservation being made (ReservationDS) is taken but does not narrow the answer.
        /// </summary>
        public DataSet GetTransportStages(int trag_UniId, string[] TurnTransGroupId, bool OnlyTransport, DataSet ReservationDS)
        {
            if (session == null)
                return null;
            var groups = new HashSet<string>(TurnTransGroupId ?? new string[0]);
            return Select(Catalog().Tables["nutTransportStage"], r =>
                Agency(r, "stage_trag_UniId", trag_UniId)
                && groups.Contains(Convert.ToString(r["stage_TurnTransGroupId"], CultureInfo.InvariantCulture))
                && (!OnlyTransport || Flag(r, "stage_Transport", false)));
        }

        /// <summary>The accommodation contingents of a room type on the days between the dates.</summary>
        public DataSet GetAccomCont(int trag_UniId, DateTime DateFrom, DateTime DateTo, int accomroomtype_UniId)
        {
            if (session == null)
                return null;
            return Select(Catalog().Tables["nutAccomCont"], r =>
                Agency(r, "accomcont_trag_UniId", trag_UniId)
                && Int(r, "accomcont_accomroomtype_UniId") == accomroomtype_UniId
                && (DateTime)r["accomcont_Date"] >= DateFrom.Date && (DateTime)r["accomcont_Date"] <= DateTo);
        }

        /// <summary>
        /// Keeps a reservation (a data set's XML) as received/reservations/n.xml and answers nutReservation: the number
        /// it got (res_UniId), or res_Success false with the reason when the XML is no data set.
        /// </summary>
        public DataSet ReservationSending(int trag_UniId, string ReservationXML)
        {
            if (session == null)
                return null;
            var answer = new DataSet("ReservationSendingResult");
            DataTable t = answer.Tables.Add("nutReservation");
            t.Columns.Add("res_UniId", typeof(int));
            t.Columns.Add("res_trag_UniId", typeof(int));
            t.Columns.Add("res_ReceivedDate", typeof(DateTime));
            t.Columns.Add("res_Success", typeof(bool));
            t.Columns.Add("res_Message", typeof(string));
            var reservation = new DataSet();
            try
            {
                reservation.ReadXml(new StringReader(ReservationXML ?? ""));
                if (reservation.Tables.Count == 0 || reservation.Tables.Cast<DataTable>().All(x => x.Rows.Count == 0))
                    throw new InvalidDataException("The reservation holds no rows.");
            }
            catch (Exception ex)
            {
                t.Rows.Add(DBNull.Value, trag_UniId, DateTime.Now, false, ex.Message);
                store.Append("reservations.txt", Now(), session.CenterId, trag_UniId, "refused", ex.Message);
                return answer;
            }
            string folder = Path.GetDirectoryName(store.Received("reservations", "x"));
            int number = Directory.GetFiles(folder, "*.xml").Length + 1;
            File.WriteAllText(Path.Combine(folder, number + ".xml"), ReservationXML);
            store.Append("reservations.txt", Now(), session.CenterId, trag_UniId, number,
                string.Join(",", reservation.Tables.Cast<DataTable>().Select(x => x.TableName + ":" + x.Rows.Count)));
            t.Rows.Add(number, trag_UniId, DateTime.Now, true, "");
            return answer;
        }

        // ---- the agent: table sync, updates, upload, logging ----

        /// <summary>
        /// The rows of a table of tables/ whose timestamp column is newer than what this centre confirmed, with the
        /// table's nutCenterConnect rows of this centre.
        /// </summary>
        public DataSet SyncTableStart(string tablename, string ts_Field)
        {
            if (session == null)
                return null;
            DataSet stored = store.Load(Path.Combine("tables", Path.GetFileName(tablename) + ".xml"));
            DataTable table = stored == null ? null : stored.Tables[tablename];
            if (table == null)
                return null;
            decimal? mark = store.Mark(session.CenterId, tablename);
            var answer = new DataSet("SyncDS");
            DataTable rows = table.Clone();
            answer.Tables.Add(rows);
            decimal newest = mark ?? decimal.MinValue;
            foreach (DataRow r in table.Rows)
            {
                decimal? stamp = NutraStore.Stamp(r[ts_Field]);
                if (mark == null || stamp == null || stamp > mark)
                {
                    rows.ImportRow(r);
                    if (stamp != null && stamp > newest)
                        newest = stamp.Value;
                }
            }
            if (newest > decimal.MinValue)
                session.Pending[tablename] = newest;
            DataTable connect = stored.Tables["nutCenterConnect"];
            DataTable connects = connect == null ? new DataTable("nutCenterConnect") : connect.Clone();
            if (connect == null)
            {
                connects.Columns.Add("centerconn_table_UniId", typeof(int));
                connects.Columns.Add("centerconn_SysActive", typeof(bool));
            }
            else
                foreach (DataRow r in connect.Rows)
                    if (!connect.Columns.Contains("centerconn_center_Id") || Int(r, "centerconn_center_Id") == session.CenterId)
                        connects.ImportRow(r);
            answer.Tables.Add(connects);
            return answer;
        }

        /// <summary>The agent's receipt of a SyncTableStart: on success the rows it was sent count as synced.</summary>
        public int SyncTableEnd(string tablename, bool success, int received_recs, string remoteErrorStr)
        {
            if (session == null)
                return 0;
            store.Append("syncend.txt", Now(), session.CenterId, tablename, success, received_recs, remoteErrorStr);
            decimal newest;
            if (!success || !session.Pending.TryGetValue(tablename, out newest))
                return 0;
            session.Pending.Remove(tablename);
            store.SetMark(session.CenterId, tablename, newest);
            return received_recs;
        }

        /// <summary>The update list (tables/nutUpdate.xml, newer than update_Date confirmed); a hash left empty there is the SHA1 of the file offered.</summary>
        public DataSet GetUpdatesStart()
        {
            DataSet answer = SyncTableStart("nutUpdate", "update_Date");
            if (answer == null)
                return null;
            DataTable t = answer.Tables["nutUpdate"];
            foreach (string kind in new[] { "Agent", "Program" })
            {
                if (!t.Columns.Contains("update_" + kind + "Hash"))
                    t.Columns.Add("update_" + kind + "Hash", typeof(byte[]));
                foreach (DataRow r in t.Rows)
                {
                    string file = UpdateFile(Convert.ToString(r["update_" + kind + "URL"]));
                    if (r.IsNull("update_" + kind + "Hash") && file != null && File.Exists(file))
                        using (var sha1 = SHA1.Create())
                            r["update_" + kind + "Hash"] = sha1.ComputeHash(File.ReadAllBytes(file));
                }
            }
            return answer;
        }

        public byte[] GetUpdateFile(string filename)
        {
            if (session == null)
                return null;
            string file = UpdateFile(filename);
            if (file == null || !File.Exists(file))
                return null;
            store.Append("events.txt", Now(), session.CenterId, "update file", filename);
            return File.ReadAllBytes(file);
        }

        public bool LogEvent(int EventType, string msg)
        {
            if (session == null)
                return false;
            store.Append("events.txt", Now(), session.CenterId, EventType, msg);
            return true;
        }

        /// <summary>The ids of the rows this centre has uploaded of a table, as nut&lt;table&gt; (&lt;prefix&gt;_orig_UniId).</summary>
        public DataSet GetUploadedUniIds(string tablename)
        {
            string prefix = session == null ? null : UploadPrefix(tablename);
            if (prefix == null)
                return null;
            var answer = new DataSet("UploadedUniIds");
            DataTable t = answer.Tables.Add("nut" + tablename);
            t.Columns.Add(prefix + "_orig_UniId", typeof(int));
            DataSet uploaded = store.Load(UploadFile(tablename));
            if (uploaded != null)
                foreach (DataRow r in uploaded.Tables[tablename].Rows)
                    t.Rows.Add(r[prefix + "_UniId"]);
            return answer;
        }

        /// <summary>Keeps the rows of each table sent (a row of a kept id replaces it); answers how many it took, 0 on refusal.</summary>
        public int UploadTable(DataSet ds)
        {
            if (session == null || ds == null || ds.Tables.Count == 0)
                return 0;
            if (ds.Tables.Cast<DataTable>().Any(t => UploadPrefix(t.TableName) == null))
                return 0;
            int count = 0;
            foreach (DataTable t in ds.Tables)
            {
                string key = UploadPrefix(t.TableName) + "_UniId";
                string file = UploadFile(t.TableName);
                DataSet kept = store.Load(file) ?? new DataSet("Uploaded");
                DataTable incoming = t.Copy();
                incoming.PrimaryKey = new[] { incoming.Columns[key] };
                if (kept.Tables.Contains(t.TableName))
                    kept.Tables[t.TableName].PrimaryKey = new[] { kept.Tables[t.TableName].Columns[key] };
                kept.Merge(incoming, false, MissingSchemaAction.Add);
                kept.AcceptChanges();
                store.Save(kept, Path.Combine(store.Folder, file));
                store.Append("events.txt", Now(), session.CenterId, "upload", t.TableName, t.Rows.Count);
                count += t.Rows.Count;
            }
            return count;
        }

        /// <summary>Makes the services of the rows just uploaded (each table with its &lt;prefix&gt;_UniId); False when one is not kept.</summary>
        public bool GenerateServices(DataSet Tables)
        {
            if (session == null || Tables == null)
                return false;
            bool all = true;
            foreach (DataTable t in Tables.Tables)
            {
                string prefix = UploadPrefix(t.TableName);
                DataSet kept = prefix == null ? null : store.Load(UploadFile(t.TableName));
                var ids = t.Rows.Cast<DataRow>().Select(r => Convert.ToString(r[prefix + "_UniId"], CultureInfo.InvariantCulture)).ToList();
                var keptIds = new HashSet<string>(kept == null ? new string[0]
                    : kept.Tables[t.TableName].Rows.Cast<DataRow>().Select(r => Convert.ToString(r[prefix + "_UniId"], CultureInfo.InvariantCulture)));
                bool found = kept != null && ids.All(keptIds.Contains);
                store.Append("generated.txt", Now(), session.CenterId, t.TableName, found, string.Join(",", ids));
                all &= found;
            }
            return all;
        }

        public byte[] GenerateControlChannelPassword()
        {
            if (session == null)
                return null;
            var password = new byte[16];
            using (var rng = RandomNumberGenerator.Create())
                rng.GetBytes(password);
            store.Append("events.txt", Now(), session.CenterId, "control channel password", Convert.ToBase64String(password));
            return password;
        }

        /// <summary>Tells a client that the reservation made on the web failed: kept in notifications.txt.</summary>
        public DataSet UnsuccessfulReservationMessage(string addressee)
        {
            if (session == null)
                return null;
            bool sent = !string.IsNullOrEmpty(addressee) && addressee.Contains("@");
            store.Append("notifications.txt", Now(), session.CenterId, addressee, sent);
            var answer = new DataSet("Notification");
            DataTable t = answer.Tables.Add("nutNotification");
            t.Columns.Add("notification_Addressee", typeof(string));
            t.Columns.Add("notification_Date", typeof(DateTime));
            t.Columns.Add("notification_Sent", typeof(bool));
            t.Rows.Add(addressee, DateTime.Now, sent);
            return answer;
        }

        // ---- helpers ----

        private static string Now()
        {
            return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
        }

        private DataSet SyncSet()
        {
            DataSet ds = store.Load("syncds.xml") ?? new DataSet("SyncDS");
            if (!ds.Tables.Contains("SyncTable"))
            {
                DataTable t = ds.Tables.Add("SyncTable");
                t.Columns.Add("synctable_Name", typeof(string));
                t.Columns.Add("synctable_Prefix", typeof(string));
                t.Columns.Add("synctable_Delete", typeof(byte));
            }
            if (!ds.Tables.Contains("AllowedUploadTable"))
            {
                DataTable t = ds.Tables.Add("AllowedUploadTable");
                t.Columns.Add("utable_Name", typeof(string));
                t.Columns.Add("utable_Prefix", typeof(string));
                t.Columns.Add("utable_Select", typeof(string));
                t.Columns.Add("utable_B2B2C", typeof(bool));
            }
            return ds;
        }

        private string UploadPrefix(string tablename)
        {
            DataRow row = SyncSet().Tables["AllowedUploadTable"].Rows.Cast<DataRow>()
                .FirstOrDefault(r => string.Equals(Convert.ToString(r["utable_Name"]), tablename, StringComparison.OrdinalIgnoreCase));
            return row == null ? null : Convert.ToString(row["utable_Prefix"]);
        }

        private string UploadFile(string tablename)
        {
            store.Received("uploads", session.CenterId.ToString(CultureInfo.InvariantCulture), "x");
            return Path.Combine("received", "uploads", session.CenterId.ToString(CultureInfo.InvariantCulture), Path.GetFileName(tablename) + ".xml");
        }

        private string UpdateFile(string filename)
        {
            if (string.IsNullOrEmpty(filename) || Path.GetFileName(filename) != filename)
                return null;
            return Path.Combine(store.Folder, "updates", filename);
        }

        private DataSet Catalog()
        {
            return store.Load("catalog.xml") ?? new DataSet("NutraCatalog");
        }

        private static DataSet Select(DataTable table, Func<DataRow, bool> keep)
        {
            var answer = new DataSet("NutraCatalog");
            if (table == null)
                return answer;
            DataTable rows = table.Clone();
            answer.Tables.Add(rows);
            foreach (DataRow r in table.Rows)
                if (keep(r))
                    rows.ImportRow(r);
            return answer;
        }

        private static int Int(DataRow r, string column)
        {
            return r.Table.Columns.Contains(column) && !r.IsNull(column) ? Convert.ToInt32(r[column], CultureInfo.InvariantCulture) : 0;
        }

        private static bool Flag(DataRow r, string column, bool missing)
        {
            return !r.Table.Columns.Contains(column) || r.IsNull(column) ? missing : Convert.ToBoolean(r[column], CultureInfo.InvariantCulture);
        }

        private static bool Agency(DataRow r, string column, int trag)
        {
            int own = Int(r, column);
            return own == 0 || own == trag;
        }
    }
}

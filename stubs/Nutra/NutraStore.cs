// The Nutra stand-in's store, a data folder. Data set files are DataSet XML with their schema
// (DataSet.WriteXml(file, XmlWriteMode.WriteSchema)), so that the columns keep their types.
//   centers.txt        the centres that may log in: one "centerId;login;password" a line, # starts a comment;
//                      the centre's center_NALogin/center_NAPassword hold login and password as UTF-16 bytes
//   settings.txt       name=value lines: UpdateTimer (seconds between the agent's update runs, 1800)
//   catalog.xml        the catalogue: tables nutProgram, nutService, nutTransportStage, nutAccomCont
//   syncds.xml         the agent's sync set: SyncTable (synctable_Name, synctable_Prefix, synctable_Delete) and
//                      AllowedUploadTable (utable_Name, utable_Prefix, utable_Select, utable_B2B2C)
//   tables/<nut…>.xml  each table it serves for sync (nutUpdate, objAvail, nutCenterConfig, …), optionally with
//                      nutCenterConnect (centerconn_table_UniId, centerconn_SysActive[, centerconn_center_Id])
//   updates/<file>     the update files it offers
//   received/          what it is sent and keeps: reservations/<n>.xml with reservations.txt, uploads/<centre>/
//                      <table>.xml, events.txt, syncend.txt, syncmarks.txt, generated.txt, notifications.txt
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace Nutra
{
    public class NutraStore
    {
        public string Folder { get; private set; }

        public NutraStore(string folder)
        {
            Folder = folder;
        }

        public string Received(params string[] parts)
        {
            string path = Path.Combine(new[] { Folder, "received" }.Concat(parts).ToArray());
            Directory.CreateDirectory(Path.GetDirectoryName(path));
            return path;
        }

        public bool CheckLogin(int centerId, byte[] login, byte[] password)
        {
            string file = Path.Combine(Folder, "centers.txt");
            if (!File.Exists(file) || login == null || password == null)
                return false;
            foreach (string line in File.ReadAllLines(file))
            {
                if (line.Trim().Length == 0 || line.TrimStart().StartsWith("#"))
                    continue;
                string[] f = line.Split(';');
                if (f.Length >= 3 && f[0].Trim() == centerId.ToString(CultureInfo.InvariantCulture)
                    && Encoding.Unicode.GetBytes(f[1]).SequenceEqual(login)
                    && Encoding.Unicode.GetBytes(f[2]).SequenceEqual(password))
                    return true;
            }
            return false;
        }

        public int Setting(string name, int fallback)
        {
            string file = Path.Combine(Folder, "settings.txt");
            if (File.Exists(file))
                foreach (string line in File.ReadAllLines(file))
                {
                    int eq = line.IndexOf('=');
                    if (eq > 0 && line.Substring(0, eq).Trim() == name)
                        return int.Parse(line.Substring(eq + 1).Trim(), CultureInfo.InvariantCulture);
                }
            return fallback;
        }

        /// <summary>A data set file of the store, or null when it is not there.</summary>
        public DataSet Load(string relativePath)
        {
            string file = Path.Combine(Folder, relativePath);
            if (!File.Exists(file))
                return null;
            var ds = new DataSet();
            ds.ReadXml(file, XmlReadMode.ReadSchema);
            return ds;
        }

        public void Save(DataSet ds, string file)
        {
            ds.WriteXml(file, XmlWriteMode.WriteSchema);
        }

        public void Append(string file, params object[] fields)
        {
            string line = string.Join("|", fields.Select(f => Convert.ToString(f, CultureInfo.InvariantCulture)
                .Replace("\\", "\\\\").Replace("|", "\\|").Replace("\r", "").Replace("\n", "\\n")));
            File.AppendAllText(Received(file), line + Environment.NewLine, Encoding.UTF8);
        }

        /// <summary>The newest timestamp of a table that a centre has confirmed (SyncTableEnd), if any.</summary>
        public decimal? Mark(int centerId, string table)
        {
            decimal? mark = null;
            string file = Received("syncmarks.txt");
            if (File.Exists(file))
                foreach (string line in File.ReadAllLines(file))
                {
                    string[] f = line.Split('|');
                    if (f.Length == 3 && f[0] == centerId.ToString(CultureInfo.InvariantCulture) && string.Equals(f[1], table, StringComparison.OrdinalIgnoreCase))
                        mark = decimal.Parse(f[2], CultureInfo.InvariantCulture);
                }
            return mark;
        }

        public void SetMark(int centerId, string table, decimal mark)
        {
            Append("syncmarks.txt", centerId, table, mark);
        }

        /// <summary>A timestamp as a number: a date's ticks, a rowversion's bytes (big-endian) or the number itself.</summary>
        public static decimal? Stamp(object value)
        {
            if (value == null || value is DBNull)
                return null;
            if (value is DateTime)
                return ((DateTime)value).Ticks;
            var bytes = value as byte[];
            if (bytes != null)
                return bytes.Aggregate(0m, (n, b) => n * 256 + b);
            return Convert.ToDecimal(value, CultureInfo.InvariantCulture);
        }
    }
}

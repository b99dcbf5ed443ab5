// One client connection of the SQL Server stand-in: login, SQL batches, RPC calls, transactions.
using System.Data;
using System.Net.Sockets;
using System.Text;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn;

class RpcParam
{
    public string Name;       // without '@'
    public bool Output;
    public TdsType Type;
    public object Value;
    public int Ordinal;
}

class ColumnOut
{
    public string Name;
    public TdsType Type;
    public int Flags = 0x09;
    public string BaseTable;   // declared casing
    public string BaseColumn;
    public bool IsKey;
}

class TableInfo
{
    public string Name;
    public Dictionary<int, (string name, string type, bool key, bool ident, bool notNull)> Cols = new();
}

class ProcInfo
{
    public string Name;
    public string[] ArgNames = Array.Empty<string>();
    public string[] Modes = Array.Empty<string>();
    public bool RetSet;
    public string RetType;
    public int NArgs;
    public bool HasOut => Modes.Any(m => m is "o" or "b");
    public bool IsTable => Modes.Any(m => m == "t") || RetSet || (RetType == "record" && !HasOut);
    public string[] ArgTypes = Array.Empty<string>();
    /// <summary>Indexes of the arguments a caller passes (IN, INOUT, VARIADIC).</summary>
    public List<int> InArgs => Enumerable.Range(0, ArgTypes.Length).Where(i => Modes.Length == 0 || Modes[i] is "i" or "b" or "v").ToList();
}

class SqlError : Exception
{
    public int Number;
    public SqlError(int number, string msg) : base(msg) { Number = number; }
}

class Session
{
    readonly TcpClient _client;
    NetworkStream _s;
    NpgsqlConnection _pg;
    int _packetSize = 4096;
    bool _inTx, _fmtOnly, _noCount, _browse;
    string _user, _password;
    long _txDesc, _nextDesc = 1;
    static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_TRACE") == "1";
    static readonly HashSet<string> ScriptedDbs = new();
    static readonly Dictionary<string, TableInfo> Tables = new();

    public Session(TcpClient c) { _client = c; }

    public void Run()
    {
        try
        {
            _s = _client.GetStream();
            while (true)
            {
                var (type, status, data) = Tds.ReadMessage(_s);
                if (data == null) break;
                if ((status & 0x08) != 0) ResetConnection();
                var w = new TokenWriter();
                switch (type)
                {
                    case Tds.PktPrelogin: Tds.SendMessage(_s, Tds.PktReply, Prelogin(), _packetSize); continue;
                    case Tds.PktLogin7: if (!Login(data, w)) { Tds.SendMessage(_s, Tds.PktReply, w.ToArray(), _packetSize); return; } break;
                    case Tds.PktBatch: Batch(data, w); break;
                    case Tds.PktRpc: Rpc(data, w); break;
                    case Tds.PktTm: Tm(data, w); break;
                    case Tds.PktAttention: w.Done(0xFD, 0x20, 0, 0); break;
                    // Bulk load and any other packet type not listed get error 50000 in this stub,
                    // where SQL Server serves them.
                    default: w.Error(50000, 16, $"packet type {type} is not served by the stand-in"); w.Done(0xFD, 0x02, 0, 0); break;
                }
                if (Trace) Console.WriteLine("reply " + Convert.ToHexString(w.ToArray()));
                Tds.SendMessage(_s, Tds.PktReply, w.ToArray(), _packetSize);
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Console.Error.WriteLine("session: " + e); }
        finally
        {
            try { _pg?.Dispose(); } catch { }
            _client.Dispose();
        }
    }

    void ResetConnection()
    {
        if (_inTx) { try { Pg("ROLLBACK"); } catch { } _inTx = false; _txDesc = 0; }
        _fmtOnly = _noCount = _browse = false;
    }

    /// <summary>
    /// Prelogin always answers that encryption is not supported, so a client that demands
    /// encryption cannot connect to this stub; SQL Server can offer TLS encryption.
    /// </summary>
    static byte[] Prelogin()
    {
        // VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID (empty), MARS (0), terminator
        var opts = new (byte tok, byte[] val)[]
        {
            (0, new byte[] { 16, 0, 0x0F, 0xA0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (3, Array.Empty<byte>()), (4, new byte[] { 0 })
        };
        var ms = new MemoryStream();
        int off = opts.Length * 5 + 1;
        foreach (var (tok, val) in opts) { ms.WriteByte(tok); ms.WriteByte((byte)(off >> 8)); ms.WriteByte((byte)off); ms.WriteByte(0); ms.WriteByte((byte)val.Length); off += val.Length; }
        ms.WriteByte(0xFF);
        foreach (var (_, val) in opts) ms.Write(val);
        return ms.ToArray();
    }

    bool Login(byte[] d, TokenWriter w)
    {
        var r = new TdsReader(d);
        int packetSize = BitConverter.ToInt32(d, 8);
        string Field(int at, bool password = false)
        {
            int off = BitConverter.ToUInt16(d, at), len = BitConverter.ToUInt16(d, at + 2);
            var bytes = d.AsSpan(off, len * 2).ToArray();
            if (password) for (int i = 0; i < bytes.Length; i++) { byte b = (byte)(bytes[i] ^ 0xA5); bytes[i] = (byte)((b << 4) | (b >> 4)); }
            return Encoding.Unicode.GetString(bytes);
        }
        string user = Field(40), pass = Field(44, true), db = Field(68);
        // With no database in the login, this stub opens the PostgreSQL database named like the
        // user, unlike SQL Server, which uses the login's default database.
        if (string.IsNullOrEmpty(db)) db = user;
        _user = user; _password = pass;
        try
        {
            var cs = new NpgsqlConnectionStringBuilder
            {
                Host = Program.PgHost, Port = Program.PgPort, Username = user, Password = pass, Database = db,
                SearchPath = "dbo,public", Pooling = false, Timeout = 15, CommandTimeout = 0, IncludeErrorDetail = true
            };
            _pg = new NpgsqlConnection(cs.ConnectionString);
            _pg.Open();
            lock (ScriptedDbs)
            {
                if (ScriptedDbs.Add(db))
                {
                    var script = Path.Combine(AppContext.BaseDirectory, "tsql-functions.sql");
                    // one statement a time: each ends with ';' at the end of its line
                    if (File.Exists(script))
                        foreach (var part in System.Text.RegularExpressions.Regex.Split(File.ReadAllText(script), @";[ \t]*\r?\n"))
                            if (System.Text.RegularExpressions.Regex.Replace(part, @"--[^\n]*", "").Trim().Length > 0)
                            {
                                try { Pg(part); }
                                catch (Exception e) { Console.Error.WriteLine($"tsql-functions.sql: {e.Message} in: {part.Trim()}"); }
                            }
                }
            }
        }
        catch (Exception e)
        {
            // The message here carries PostgreSQL's reason for the failure, unlike SQL Server,
            // which tells the client only that the login failed.
            w.Error(18456, 14, $"Login failed for user '{user}'. {e.Message}");
            w.Done(0xFD, 0x02, 0, 0);
            return false;
        }
        if (packetSize >= 512 && packetSize <= 32767) _packetSize = packetSize;
        w.EnvChangeString(1, db, "master");
        w.EnvChange(7, Tds.Collation, Array.Empty<byte>());
        w.EnvChangeString(4, _packetSize.ToString(), "4096");
        var ack = new TokenWriter();
        ack.B(1); ack.B(0x74); ack.B(0); ack.B(0); ack.B(4);   // TDS 7.4, big-endian
        ack.BVarChar("Microsoft SQL Server"); ack.B(16); ack.B(0); ack.B(0x0F); ack.B(0xA0);
        w.B(0xAD); w.U16((int)ack.Ms.Length); w.Bytes(ack.ToArray());
        w.Done(0xFD, 0, 0, 0);
        return true;
    }

    int Pg(string sql)
    {
        using var c = new NpgsqlCommand(sql, _pg);
        return c.ExecuteNonQuery();
    }

    // ---------------------------------------------------------------- requests

    void Batch(byte[] d, TokenWriter w)
    {
        var r = new TdsReader(d);
        r.AllHeaders();
        string text = Encoding.Unicode.GetString(d, r.Pos, d.Length - r.Pos);
        bool ok = RunBatch(text, new List<RpcParam>(), w, 0xFD);
        w.Done(0xFD, ok ? 0 : 0x02, 0, 0);
    }

    void Tm(byte[] d, TokenWriter w)
    {
        var r = new TdsReader(d);
        r.AllHeaders();
        int req = r.U16();
        try
        {
            switch (req)
            {
                case 5:
                    {
                        int iso = r.B();
                        string level = iso switch { 1 => " ISOLATION LEVEL READ UNCOMMITTED", 2 => " ISOLATION LEVEL READ COMMITTED", 3 => " ISOLATION LEVEL REPEATABLE READ", 4 or 5 => " ISOLATION LEVEL SERIALIZABLE", _ => "" };
                        Pg("BEGIN" + level);
                        _inTx = true; _txDesc = _nextDesc++;
                        w.EnvChange(8, BitConverter.GetBytes(_txDesc), Array.Empty<byte>());
                        break;
                    }
                case 7:
                case 8:
                    {
                        string name = r.End ? "" : r.BVarChar();
                        if (req == 8 && name.Length > 0) { Pg("ROLLBACK TO SAVEPOINT " + Ident(name)); break; }
                        Pg(req == 7 ? "COMMIT" : "ROLLBACK");
                        w.EnvChange((byte)(req == 7 ? 9 : 10), Array.Empty<byte>(), BitConverter.GetBytes(_txDesc));
                        _inTx = false; _txDesc = 0;
                        break;
                    }
                case 9:
                    Pg("SAVEPOINT " + Ident(r.BVarChar()));
                    break;
                default:
                    // Only begin, commit, rollback and save requests are served; other transaction
                    // manager requests, such as the distributed transaction ones that SQL Server
                    // answers, end in error 50000 here.
                    throw new SqlError(50000, $"transaction request {req} is not served by the stand-in");
            }
            w.Done(0xFD, 0, 0, 0);
        }
        catch (Exception e)
        {
            WriteError(w, e);
            w.Done(0xFD, 0x02, 0, 0);
        }
    }

    static string Ident(string name) => "\"" + name.Replace("\"", "") + "\"";

    void Rpc(byte[] d, TokenWriter w)
    {
        var r = new TdsReader(d);
        r.AllHeaders();
        while (!r.End)
        {
            int nameLen = r.U16();
            string proc; int procId = 0;
            // Only procedure ID 10 is known to this stub. Other well-known IDs such as sp_prepare,
            // sp_execute or the cursor procedures, which SQL Server runs, become "#id", and the
            // lookup then fails with error 2812.
            if (nameLen == 0xFFFF) { procId = r.U16(); proc = procId == 10 ? "sp_executesql" : "#" + procId; }
            else proc = r.Ucs2(nameLen);
            r.U16(); // option flags
            var ps = new List<RpcParam>();
            int ord = 0;
            while (!r.End && r.Pos < d.Length && d[r.Pos] != 0x80 && d[r.Pos] != 0xFF)
            {
                var p = new RpcParam { Name = r.BVarChar().TrimStart('@'), Ordinal = ord++ };
                p.Output = (r.B() & 0x01) != 0;
                p.Type = r.TypeInfo();
                p.Value = r.Value(p.Type);
                ps.Add(p);
            }
            bool ok;
            if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                string text = ps.Count > 0 ? Convert.ToString(ps[0].Value) : "";
                ok = RunBatch(text, ps.Skip(2).ToList(), w, 0xFF);
                w.B(0x79); w.I32(0);
                w.Done(0xFE, ok ? 0 : 0x02, 0xE0, 0);
            }
            else ok = RpcProc(proc, ps, w);
            if (!r.End) r.B();   // batch separator
        }
    }

    // ---------------------------------------------------------------- statements

    /// <summary>Runs a T-SQL batch; false after the first error (then the rest is skipped).</summary>
    bool RunBatch(string text, List<RpcParam> ps, TokenWriter w, byte doneTok)
    {
        List<Statement> sts;
        try { sts = TSql.Split(text); }
        catch (Exception e) { WriteError(w, e); w.Done(doneTok, 0x02, 0, 0); return false; }
        foreach (var st in sts)
        {
            if (Trace) Console.WriteLine($"[{st.Kind}] {st.Sql.Trim()}");
            try { RunStatement(st, ps, w, doneTok); }
            catch (Exception e)
            {
                WriteError(w, e);
                w.Done(doneTok, 0x02 | 0x01, 0, 0);
                return false;
            }
        }
        return true;
    }

    void RunStatement(Statement st, List<RpcParam> ps, TokenWriter w, byte doneTok)
    {
        var words = st.Tokens.Where(t => t.Kind == Tk.Word).Select(t => t.Text.ToUpperInvariant()).ToList();
        switch (st.Kind)
        {
            case "SET":
                {
                    string opt = words.Count > 1 ? words[1] : "";
                    bool on = words.Count > 2 && words[2] == "ON";
                    // Local variables, here and in DECLARE, are refused by this stub, unlike SQL
                    // Server, which supports them.
                    if (opt.StartsWith("@")) throw new SqlError(50000, "T-SQL variables are not served by the stand-in: " + st.Sql.Trim());
                    if (opt == "NOCOUNT") _noCount = on;
                    else if (opt == "FMTONLY") _fmtOnly = on;
                    else if (opt == "NO_BROWSETABLE") _browse = on;
                    w.Done(doneTok, 0x01, 0, 0);   // other SET options have no use in PostgreSQL
                    return;
                }
            case "BEGIN":
            case "COMMIT":
            case "ROLLBACK":
                // BEGIN ... END blocks are refused here, while SQL Server runs them.
                if (st.Kind == "BEGIN" && !(words.Count > 1 && words[1] is "TRAN" or "TRANSACTION"))
                    throw new SqlError(50000, "BEGIN ... END blocks are not served by the stand-in");
                if (_fmtOnly) { w.Done(doneTok, 0x01, 0, 0); return; }
                // Each T-SQL transaction statement goes to PostgreSQL as it is. A nested BEGIN
                // TRAN stays in the one open transaction, and the first COMMIT ends it. SQL Server
                // instead counts nested transactions, and only the outermost COMMIT commits.
                Pg(st.Kind == "BEGIN" ? "BEGIN" : st.Kind);
                _inTx = st.Kind == "BEGIN";
                w.Done(doneTok, 0x01, 0, 0);
                return;
            case "IF":
                RunIf(st, ps, w, doneTok);
                return;
            case "EXEC":
                ExecText(st, ps, w, doneTok);
                return;
            // PRINT sends no text back in this stub, unlike SQL Server, which returns the printed
            // text as an informational message.
            case "PRINT":
                w.Done(doneTok, 0x01, 0, 0);
                return;
            case "BACKUP":
                {
                    var ts = st.Tokens.Where(t => t.Kind is not (Tk.Ws or Tk.Comment)).ToList();
                    int d = ts.FindIndex(t => t.Is("DATABASE")), disk = ts.FindIndex(t => t.Is("DISK"));
                    // The backup file is what pg_dump writes in its custom format, not SQL
                    // Server's backup format, so SQL Server's RESTORE could not read it.
                    if (d < 0 || disk < 0 || disk + 2 >= ts.Count) throw new SqlError(155, "Only BACKUP DATABASE name TO DISK = 'file' is served by the stand-in.");
                    string path;
                    using (var c = Command("SELECT " + ts[disk + 2].Text + "::text", ps)) path = Convert.ToString(c.ExecuteScalar());
                    ServerFiles.Backup(ts[d + 1].Text.Trim('"'), path, _user, _password);
                    w.Done(doneTok, 0x01, 0, 0);
                    return;
                }
            case "DECLARE":
                throw new SqlError(50000, "T-SQL variables are not served by the stand-in");
        }
        if (_fmtOnly && st.Kind is not ("SELECT" or "WITH")) { w.Done(doneTok, 0x01, 0, 0); return; }
        using var cmd = Command(st.Sql, ps);
        Execute(cmd, st, w, doneTok, st.Tokens);
    }

    NpgsqlCommand Command(string sql, List<RpcParam> ps)
    {
        var cmd = new NpgsqlCommand(sql, _pg);
        foreach (var p in ps)
            if (!string.IsNullOrEmpty(p.Name) && sql.Contains("@" + p.Name, StringComparison.OrdinalIgnoreCase))
                cmd.Parameters.Add(ToNpgsql(p.Name, p.Type, p.Value));
        return cmd;
    }

    static NpgsqlParameter ToNpgsql(string name, TdsType t, object v)
    {
        var p = new NpgsqlParameter { ParameterName = name };
        bool isNull = v == null || v is DBNull;
        switch (t.Type)
        {
            case 0x32: case 0x68: p.NpgsqlDbType = NpgsqlDbType.Smallint; v = isNull ? v : (short)(Convert.ToBoolean(v) ? 1 : 0); break;
            case 0x30: case 0x34: p.NpgsqlDbType = NpgsqlDbType.Smallint; v = isNull ? v : Convert.ToInt16(v); break;
            case 0x38: p.NpgsqlDbType = NpgsqlDbType.Integer; break;
            case 0x7F: p.NpgsqlDbType = NpgsqlDbType.Bigint; break;
            case 0x26:
                p.NpgsqlDbType = t.MaxLen switch { 1 or 2 => NpgsqlDbType.Smallint, 4 => NpgsqlDbType.Integer, _ => NpgsqlDbType.Bigint };
                if (!isNull) v = t.MaxLen switch { 1 or 2 => Convert.ToInt16(v), 4 => Convert.ToInt32(v), _ => (object)Convert.ToInt64(v) };
                break;
            case 0x3B: case 0x3E: case 0x6D: p.NpgsqlDbType = NpgsqlDbType.Double; v = isNull ? v : Convert.ToDouble(v); break;
            case 0x3C: case 0x7A: case 0x6E: case 0x6A: case 0x6C: p.NpgsqlDbType = NpgsqlDbType.Numeric; break;
            case 0x3A: case 0x3D: case 0x6F: case 0x28: case 0x2A: case 0x2B: p.NpgsqlDbType = NpgsqlDbType.Timestamp; break;
            case 0x29: p.NpgsqlDbType = NpgsqlDbType.Interval; break;
            case 0x24: p.NpgsqlDbType = NpgsqlDbType.Uuid; break;
            case 0xA5: case 0xAD: case 0x22: p.NpgsqlDbType = NpgsqlDbType.Bytea; break;
            default: p.NpgsqlDbType = NpgsqlDbType.Unknown; v = isNull ? v : Convert.ToString(v); break;   // text: PostgreSQL infers its type
        }
        p.Value = isNull ? DBNull.Value : v;
        return p;
    }

    /// <summary>Runs one command and writes its result set (or row count) and a DONE token.</summary>
    void Execute(NpgsqlCommand cmd, Statement st, TokenWriter w, byte doneTok, List<Token> query, Action<List<ColumnOut>, List<object[]>> take = null)
    {
        bool savepoint = _inTx;
        if (savepoint) Pg("SAVEPOINT tds_stmt");
        try
        {
            int curCmd = st?.Kind switch { "SELECT" or "WITH" => 0xC1, "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0xE0 };
            var behavior = _fmtOnly ? CommandBehavior.SchemaOnly : CommandBehavior.Default;
            List<object[]> rows = new();
            List<(string name, Type clr, string pgType, uint table, int attnum)> cols = new();
            int affected;
            using (var rd = cmd.ExecuteReader(behavior))
            {
                if (rd.FieldCount > 0)
                {
                    var schema = rd.GetColumnSchema();
                    for (int i = 0; i < rd.FieldCount; i++)
                    {
                        var c = (Npgsql.Schema.NpgsqlDbColumn)schema[i];
                        cols.Add((rd.GetName(i), rd.GetFieldType(i), rd.GetDataTypeName(i), c.TableOID, c.ColumnAttributeNumber ?? 0));
                    }
                    while (rd.Read())
                    {
                        var row = new object[rd.FieldCount];
                        for (int i = 0; i < row.Length; i++) row[i] = ReadValue(rd, i);
                        rows.Add(row);
                    }
                }
                while (rd.NextResult()) { }
                affected = rd.RecordsAffected;
            }
            if (savepoint) Pg("RELEASE SAVEPOINT tds_stmt");
            if (cols.Count > 0)
            {
                var outCols = Describe(cols, rows, query);
                if (take != null) { take(outCols, rows); return; }
                WriteResult(w, outCols, rows);
                int status = 0x01 | (_noCount || _fmtOnly ? 0 : 0x10);
                w.Done(doneTok, status, curCmd, rows.Count);
            }
            else
            {
                if (take != null) { take(new(), rows); return; }
                int status = 0x01 | (_noCount || affected < 0 || _fmtOnly ? 0 : 0x10);
                w.Done(doneTok, status, curCmd, Math.Max(affected, 0));
            }
        }
        catch
        {
            if (savepoint) { try { Pg("ROLLBACK TO SAVEPOINT tds_stmt"); } catch { } }
            throw;
        }
    }

    static object ReadValue(NpgsqlDataReader rd, int i)
    {
        if (rd.IsDBNull(i)) return DBNull.Value;
        object v;
        try { v = rd.GetValue(i); }
        catch (InvalidCastException) { v = rd.GetFieldValue<string>(i); }
        // A DateTimeOffset is turned into local time and loses its offset, which SQL Server's
        // datetimeoffset keeps. Time-of-day values and arrays go to the client as text.
        return v switch
        {
            DateOnly d => d.ToDateTime(TimeOnly.MinValue),
            TimeOnly t => t.ToString("HH:mm:ss"),
            TimeSpan t => t.ToString(),
            DateTimeOffset o => o.LocalDateTime,
            Array a when a is not byte[] => string.Join(",", a.Cast<object>()),
            _ => v
        };
    }

    TableInfo Table(uint oid)
    {
        string key = _pg.Database + "/" + oid;
        lock (Tables) if (Tables.TryGetValue(key, out var t)) return t;
        var ti = new TableInfo();
        using (var c = new NpgsqlCommand(@"SELECT c.relname, a.attnum, a.attname, format_type(a.atttypid, a.atttypmod),
              EXISTS(SELECT 1 FROM pg_index i WHERE i.indrelid = c.oid AND i.indisprimary AND a.attnum = ANY(i.indkey)),
              a.attidentity <> '' OR COALESCE(pg_get_expr(d.adbin, d.adrelid) LIKE 'nextval(%', false), a.attnotnull
            FROM pg_class c JOIN pg_attribute a ON a.attrelid = c.oid AND a.attnum > 0 AND NOT a.attisdropped
            LEFT JOIN pg_attrdef d ON d.adrelid = c.oid AND d.adnum = a.attnum WHERE c.oid = @oid", _pg))
        {
            c.Parameters.AddWithValue("oid", NpgsqlDbType.Oid, oid);
            using var rd = c.ExecuteReader();
            while (rd.Read())
            {
                ti.Name = rd.GetString(0);
                ti.Cols[rd.GetInt16(1)] = (rd.GetString(2), rd.GetString(3), rd.GetBoolean(4), rd.GetBoolean(5), rd.GetBoolean(6));
            }
        }
        lock (Tables) Tables[key] = ti;
        return ti;
    }

    static readonly HashSet<string> PgTypeNames = new() { "int2", "int4", "int8", "numeric", "varchar", "text", "bpchar", "bool", "float4", "float8",
        "bytea", "uuid", "date", "timestamp", "timestamptz", "interval", "sqlbit" };

    List<ColumnOut> Describe(List<(string name, Type clr, string pgType, uint table, int attnum)> cols, List<object[]> rows, List<Token> query)
    {
        var queryNames = new Dictionary<string, string>();
        var calls = new HashSet<string>(); var aliases = new HashSet<string>();
        if (query != null)
            for (int i = 0; i < query.Count; i++)
            {
                var t = query[i];
                if (t.Kind != Tk.Word) continue;
                queryNames.TryAdd(t.Text.ToLowerInvariant(), t.Text);
                int n = i + 1; while (n < query.Count && query[n].Kind == Tk.Ws) n++;
                if (n < query.Count && query[n].IsP("(")) calls.Add(t.Text.ToLowerInvariant());
                int p = i - 1; while (p >= 0 && query[p].Kind == Tk.Ws) p--;
                if (p >= 0 && query[p].Is("AS")) aliases.Add(t.Text.ToLowerInvariant());
            }
        var result = new List<ColumnOut>();
        for (int i = 0; i < cols.Count; i++)
        {
            var (name, clr, pgType, oid, attnum) = cols[i];
            var co = new ColumnOut();
            (string name, string type, bool key, bool ident, bool notNull) decl = default;
            bool fromTable = false;
            if (oid != 0 && attnum > 0)
            {
                var ti = Table(oid);
                if (ti.Cols.TryGetValue(attnum, out decl))
                {
                    fromTable = true;
                    co.BaseTable = Program.Declared(ti.Name) ?? ti.Name;
                    co.BaseColumn = Program.Declared(decl.name) ?? decl.name;
                    co.IsKey = decl.key;
                    if (decl.ident) co.Flags |= 0x10;
                    // a NOT NULL column goes as SQL Server sends it: not nullable, a fixed-length type where there is one
                    // (Mono reads such a column as fixed length), unless an outer join gave it NULLs
                    if (decl.notNull && rows.All(r => r[i] is not DBNull)) co.Flags &= ~0x01;
                }
            }
            string lower = name.ToLowerInvariant();
            if (name == "?column?" || (!fromTable && calls.Contains(lower) && !aliases.Contains(lower))
                || (!fromTable && PgTypeNames.Contains(lower) && !queryNames.ContainsKey(lower))) co.Name = "";   // an expression has no name
            else if (aliases.Contains(lower)) co.Name = queryNames[lower];       // an alias comes back as written
            else co.Name = Program.Declared(lower) ?? (queryNames.TryGetValue(lower, out var qn) ? qn : name);
            co.Type = MapType(clr, fromTable ? decl.type : null, rows, i);
            if ((co.Flags & 0x01) == 0) co.Type = co.Type.Fixed();
            result.Add(co);
        }
        return result;
    }

    static TdsType MapType(Type clr, string declared, List<object[]> rows, int i)
    {
        declared = declared?.ToLowerInvariant();
        if (declared != null && (declared == "sqlbit" || declared.EndsWith(".sqlbit"))) return TdsType.Bit;
        if (clr == typeof(bool)) return TdsType.Bit;
        if (clr == typeof(short)) return TdsType.Int(2);
        if (clr == typeof(int)) return TdsType.Int(4);
        if (clr == typeof(long))
        {
            if (declared == null && rows.All(r => r[i] is DBNull || (long)r[i] is >= int.MinValue and <= int.MaxValue)) return TdsType.Int(4);
            return TdsType.Int(8);
        }
        if (clr == typeof(byte) || clr == typeof(sbyte)) return TdsType.Int(2);
        if (clr == typeof(decimal))
        {
            int scale = 0;
            var m = declared == null ? null : System.Text.RegularExpressions.Regex.Match(declared, @"numeric\(\d+,(\d+)\)");
            if (m != null && m.Success) scale = int.Parse(m.Groups[1].Value);
            else foreach (var r in rows) if (r[i] is decimal d) scale = Math.Max(scale, d.Scale);
            return TdsType.Decimal((byte)Math.Min(scale, 20));
        }
        if (clr == typeof(double)) return TdsType.Float(8);
        if (clr == typeof(float)) return TdsType.Float(4);
        if (clr == typeof(DateTime) || clr == typeof(DateTimeOffset) || clr == typeof(DateOnly)) return TdsType.DateTime;
        if (clr == typeof(Guid)) return TdsType.Guid;
        if (clr == typeof(byte[]))
        {
            int max = rows.Select(r => r[i] is byte[] b ? b.Length : 0).DefaultIfEmpty(0).Max();
            return TdsType.VarBinary(declared == "bytea" ? 0xFFFF : Math.Max(max, 8000));
        }
        {
            int len = 4000;
            var m = declared == null ? null : System.Text.RegularExpressions.Regex.Match(declared, @"^character varying\((\d+)\)$");
            if (m != null && m.Success) len = int.Parse(m.Groups[1].Value);
            else if (declared is "text" or "character varying") len = 4001;   // no length: nvarchar(max)
            int max = rows.Select(r => r[i] is DBNull ? 0 : TdsType.ValueText(r[i]).Length).DefaultIfEmpty(0).Max();
            if (max > 4000) len = 4001;
            return TdsType.NVarChar(len);
        }
    }

    void WriteResult(TokenWriter w, List<ColumnOut> cols, List<object[]> rows)
    {
        w.B(0x81); w.U16(cols.Count);
        foreach (var c in cols)
        {
            w.U32(0); w.U16(c.Flags);
            c.Type.WriteTypeInfo(w);
            w.BVarChar(c.Name);
        }
        if (_browse)
        {
            var tables = cols.Where(c => c.BaseTable != null).Select(c => c.BaseTable).Distinct().ToList();
            var tn = new TokenWriter();
            foreach (var t in tables) { tn.B(1); tn.UsVarChar(t); }
            w.B(0xA4); w.U16((int)tn.Ms.Length); w.Bytes(tn.ToArray());
            var ci = new TokenWriter();
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i];
                ci.B((byte)(i + 1));
                ci.B((byte)(c.BaseTable == null ? 0 : tables.IndexOf(c.BaseTable) + 1));
                byte status = (byte)((c.BaseTable == null ? 0x04 : 0) | (c.IsKey ? 0x08 : 0));
                bool diff = c.BaseColumn != null && !c.BaseColumn.Equals(c.Name, StringComparison.OrdinalIgnoreCase);
                if (diff) status |= 0x20;
                ci.B(status);
                if (diff) ci.BVarChar(c.BaseColumn);
            }
            w.B(0xA5); w.U16((int)ci.Ms.Length); w.Bytes(ci.ToArray());
        }
        foreach (var row in rows)
        {
            w.B(0xD1);
            for (int i = 0; i < cols.Count; i++) cols[i].Type.WriteValue(w, row[i]);
        }
    }

    static void WriteError(TokenWriter w, Exception e)
    {
        // Every error goes out with severity 16, and any PostgreSQL state that is not mapped below
        // gets number 50000. SQL Server sends each error's own number and severity.
        int number = 50000; string msg = e.Message;
        if (e is PostgresException pe)
        {
            number = pe.SqlState switch
            {
                "23505" => 2627, "23503" => 547, "23502" => 515, "42601" => 102, "42P01" => 208, "42703" => 207,
                "42883" => 4121, "22012" => 8134, "40P01" => 1205, "22P02" => 245, "22001" => 8152, "28P01" => 18456, _ => 50000
            };
            msg = pe.MessageText + (string.IsNullOrEmpty(pe.Detail) ? "" : " " + pe.Detail);
        }
        else if (e is SqlError se) number = se.Number;
        else if (e is not NpgsqlException) Console.Error.WriteLine("stand-in: " + e);
        w.Error(number, 16, msg);
    }

    // ---------------------------------------------------------------- IF and procedures

    void RunIf(Statement st, List<RpcParam> ps, TokenWriter w, byte doneTok)
    {
        var ts = st.Tokens;
        int i = ts.FindIndex(t => t.Is("IF")) + 1, depth = 0, condEnd = -1, elseAt = -1;
        var starters = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "SELECT", "INSERT", "UPDATE", "DELETE", "EXEC", "EXECUTE", "SET", "BEGIN", "RETURN", "PRINT", "IF" };
        for (int j = i; j < ts.Count; j++)
        {
            if (ts[j].IsP("(")) depth++; else if (ts[j].IsP(")")) depth--;
            else if (depth == 0 && ts[j].Kind == Tk.Word)
            {
                if (condEnd < 0 && starters.Contains(ts[j].Text)) condEnd = j;
                else if (condEnd >= 0 && ts[j].Is("ELSE")) { elseAt = j; break; }
            }
        }
        if (condEnd < 0) throw new SqlError(102, "Incorrect syntax near 'IF'.");
        string cond = TSql.Join(ts.GetRange(i, condEnd - i));
        bool yes;
        using (var c = Command("SELECT CASE WHEN " + cond + " THEN 1 ELSE 0 END", ps)) yes = Convert.ToInt32(c.ExecuteScalar()) == 1;
        var part = yes ? ts.GetRange(condEnd, (elseAt < 0 ? ts.Count : elseAt) - condEnd)
                       : elseAt < 0 ? new List<Token>() : ts.GetRange(elseAt + 1, ts.Count - elseAt - 1);
        foreach (var s in TSql.Split(TSql.Join(part))) RunStatement(s, ps, w, doneTok);
    }

    ProcInfo LookupProc(string name)
    {
        var parts = name.Split('.').Select(p => p.Trim().Trim('[', ']').Trim('"')).Where(p => p.Length > 0).ToArray();
        string proc = parts[^1].ToLowerInvariant(), schema = parts.Length > 1 ? parts[^2].ToLowerInvariant() : "";
        using var c = new NpgsqlCommand(@"SELECT p.proname, COALESCE(p.proargnames, '{}'), COALESCE(p.proargmodes::text[], '{}'), p.proretset,
              format_type(p.prorettype, NULL), p.pronargs,
              ARRAY(SELECT format_type(t, NULL) FROM unnest(COALESCE(p.proallargtypes, p.proargtypes::oid[])) WITH ORDINALITY u(t, n) ORDER BY n)
            FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace
            WHERE p.proname = @p AND (n.nspname = @s OR (@s IN ('', 'dbo', 'master') AND n.nspname = ANY(current_schemas(false))))
            ORDER BY n.nspname = @s DESC, p.pronargs DESC LIMIT 1", _pg);
        c.Parameters.AddWithValue("p", proc);
        c.Parameters.AddWithValue("s", schema);
        using var rd = c.ExecuteReader();
        if (!rd.Read()) throw new SqlError(2812, $"Could not find stored procedure '{name}'.");
        return new ProcInfo
        {
            Name = rd.GetString(0), ArgNames = rd.GetFieldValue<string[]>(1), Modes = rd.GetFieldValue<string[]>(2),
            RetSet = rd.GetBoolean(3), RetType = rd.GetString(4), NArgs = rd.GetInt16(5), ArgTypes = rd.GetFieldValue<string[]>(6)
        };
    }

    /// <summary>SQL that calls a procedure (a PostgreSQL function) with the given argument expressions.</summary>
    static string CallSql(ProcInfo pi, List<(string name, string expr)> args)
    {
        // each value is cast to the argument's declared type, as SQL Server converts a parameter to the procedure's
        var ins = pi.InArgs;
        var list = new List<string>();
        int pos = 0;
        foreach (var (name, expr) in args)
        {
            int at = string.IsNullOrEmpty(name) || pi.ArgNames.Length == 0
                ? (pos < ins.Count ? ins[pos++] : -1)
                : ins.FirstOrDefault(i => i < pi.ArgNames.Length && pi.ArgNames[i].Equals(name, StringComparison.OrdinalIgnoreCase), -1);
            if (at < 0) { if (string.IsNullOrEmpty(name)) list.Add(expr); continue; }   // a parameter the function does not take
            string value = $"({expr})::{pi.ArgTypes[at]}";
            list.Add(string.IsNullOrEmpty(name) || pi.ArgNames.Length == 0 ? value : $"\"{pi.ArgNames[at]}\" => {value}");
        }
        string call = $"\"{pi.Name}\"({string.Join(", ", list)})";
        if (pi.IsTable || pi.HasOut) return "SELECT * FROM " + call;
        return pi.RetType == "void" ? $"SELECT {call} IS NULL AS \"?column?\"" : $"SELECT {call} AS \"?column?\"";
    }

    bool RpcProc(string name, List<RpcParam> ps, TokenWriter w)
    {
        try
        {
            string last = name.Split('.')[^1].Trim('[', ']');
            if (ServerFiles.Serves(last))
            {
                var (cols, rows) = ServerFiles.Run(last, ps.Select(p => p.Value).ToList());
                WriteResult(w, cols, rows);
                w.Done(0xFF, 0x11, 0xC1, rows.Count);
                w.B(0x79); w.I32(0);
                w.Done(0xFE, 0, 0xE0, 0);
                return true;
            }
            var pi = LookupProc(name);
            var args = ps.Select((p, i) => (p.Name, "@__p" + i)).ToList();
            var sql = CallSql(pi, args);
            using var cmd = new NpgsqlCommand(sql, _pg);
            for (int i = 0; i < ps.Count; i++) cmd.Parameters.Add(ToNpgsql("__p" + i, ps[i].Type, ps[i].Value));
            // SQL Server returns a procedure's RETURN value as the status. Here the status comes
            // from a result column named return_value or returnvalue, or from a single integer
            // scalar result, and otherwise stays 0.
            int status = 0;
            if (pi.HasOut && !pi.IsTable || pi.RetType == "void")
            {
                Execute(cmd, new Statement { Kind = "SELECT" }, w, 0xFF, null, (cols, rows) =>
                {
                    if (rows.Count == 0 || pi.RetType == "void") return;
                    for (int i = 0; i < cols.Count; i++)
                    {
                        string cn = cols[i].Name;
                        if (cn.Equals("return_value", StringComparison.OrdinalIgnoreCase) || cn.Equals("returnvalue", StringComparison.OrdinalIgnoreCase))
                            status = rows[0][i] is DBNull ? 0 : Convert.ToInt32(rows[0][i]);
                        var p = ps.FirstOrDefault(x => x.Output && x.Name.Equals(cn, StringComparison.OrdinalIgnoreCase));
                        if (p != null) p.Value = rows[0][i];
                    }
                });
                w.Done(0xFF, 0x01, 0xE0, 0);
            }
            else
            {
                bool intScalar = !pi.IsTable && pi.RetType is "integer" or "smallint" or "bigint";
                List<ColumnOut> keptCols = null; List<object[]> keptRows = null;
                Execute(cmd, new Statement { Kind = "SELECT" }, w, 0xFF, null, (c, r) => { keptCols = c; keptRows = r; });
                if (keptCols != null && keptCols.Count > 0)
                {
                    WriteResult(w, keptCols, keptRows);
                    w.Done(0xFF, 0x11, 0xC1, keptRows.Count);
                    if (intScalar && keptRows.Count == 1 && keptRows[0][0] is not DBNull) status = Convert.ToInt32(keptRows[0][0]);
                }
            }
            w.B(0x79); w.I32(status);
            foreach (var p in ps.Where(x => x.Output))
            {
                w.B(0xAC); w.U16(p.Ordinal); w.BVarChar("@" + p.Name); w.B(0x01); w.U32(0); w.U16(0x09);
                var t = OutType(p.Type);
                t.WriteTypeInfo(w);
                t.WriteValue(w, p.Value);
            }
            w.Done(0xFE, 0, 0xE0, 0);
            return true;
        }
        catch (Exception e)
        {
            WriteError(w, e);
            w.Done(0xFE, 0x02, 0xE0, 0);
            return false;
        }
    }

    /// <summary>The client's declared type of an output parameter, as a type this writer knows.</summary>
    static TdsType OutType(TdsType t) => t.Type switch
    {
        0x30 => TdsType.Int(1), 0x34 => TdsType.Int(2), 0x38 => TdsType.Int(4), 0x7F => TdsType.Int(8), 0x26 => TdsType.Int(t.MaxLen == 1 ? 1 : t.MaxLen),
        0x32 or 0x68 => TdsType.Bit,
        0x3B or 0x3E or 0x6D => TdsType.Float(t.MaxLen == 4 ? 4 : 8),
        0x3C or 0x7A or 0x6E => new TdsType { Type = 0x6E, MaxLen = 8 },
        0x6A or 0x6C => new TdsType { Type = 0x6A, MaxLen = 17, Precision = t.Precision == 0 ? (byte)38 : t.Precision, Scale = t.Scale },
        0x3A or 0x3D or 0x6F or 0x28 or 0x2A => TdsType.DateTime,
        0x24 => TdsType.Guid,
        0xA5 or 0xAD or 0x22 => new TdsType { Type = 0xA5, MaxLen = t.MaxLen is 0 or > 8000 ? 0xFFFF : t.MaxLen },
        0xA7 or 0xAF => new TdsType { Type = 0xA7, MaxLen = t.MaxLen is 0 or > 8000 ? 0xFFFF : t.MaxLen },
        _ => new TdsType { Type = 0xE7, MaxLen = t.MaxLen is 0 or > 8000 ? 0xFFFF : t.MaxLen },
    };

    /// <summary>EXEC[UTE] name args in a batch: a call of the PostgreSQL function.</summary>
    void ExecText(Statement st, List<RpcParam> ps, TokenWriter w, byte doneTok)
    {
        var ts = st.Tokens.Where(t => t.Kind != Tk.Comment).ToList();
        int i = ts.FindIndex(t => t.Is("EXEC") || t.Is("EXECUTE")) + 1;
        while (i < ts.Count && ts[i].Kind == Tk.Ws) i++;
        var name = new StringBuilder();
        while (i < ts.Count && (ts[i].Kind is Tk.Word or Tk.QIdent || ts[i].IsP("."))) name.Append(ts[i++].Text);
        // EXEC of a variable or of a text string is refused here, unlike SQL Server, which runs
        // such dynamic SQL.
        if (name.Length == 0 || name.ToString().StartsWith("@")) throw new SqlError(50000, "EXEC of a variable or text is not served by the stand-in");
        var args = new List<(string, string)>();
        if (i < ts.Count)
            foreach (var a in TSql.Args(ts, i, ts.Count))
            {
                var at = a.Where(t => t.Kind != Tk.Ws).ToList();
                if (at.Count == 0) continue;
                if (at.Count > 0 && (at[^1].Is("OUTPUT") || at[^1].Is("OUT"))) at.RemoveAt(at.Count - 1);
                if (at.Count >= 3 && at[0].Kind == Tk.Word && at[0].Text.StartsWith("@") && at[1].IsP("="))
                    args.Add((at[0].Text[1..], TSql.Join(a.SkipWhile(t => !t.IsP("=")).Skip(1)).Trim()));
                else args.Add((null, TSql.Join(a).Trim()));
            }
        string last = name.ToString().Split('.')[^1].Trim('[', ']');
        if (ServerFiles.Serves(last))
        {
            var values = new List<object>();
            if (args.Count > 0)
                using (var c = Command("SELECT " + string.Join(", ", args.Select(a => a.Item2 + "::text")), ps))
                using (var rd = c.ExecuteReader()) { rd.Read(); for (int k = 0; k < rd.FieldCount; k++) values.Add(rd.GetValue(k)); }
            var (cols, rows) = ServerFiles.Run(last, values);
            WriteResult(w, cols, rows);
            w.Done(doneTok, 0x11, 0xC1, rows.Count);
            return;
        }
        var pi = LookupProc(name.ToString());
        using var cmd = Command(CallSql(pi, args), ps);
        if (pi.RetType == "void") Execute(cmd, new Statement { Kind = "EXEC" }, w, doneTok, null, (c, r) => { });
        else { Execute(cmd, new Statement { Kind = "SELECT" }, w, doneTok, null); return; }
        w.Done(doneTok, 0x01, 0xE0, 0);
    }
}

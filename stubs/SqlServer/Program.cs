// SQL Server stand-in: a TDS 7.4 endpoint on 127.0.0.1 that Mono's System.Data.SqlClient connects to
// (Encrypt=False) in place of Microsoft SQL Server. It hands every statement on to PostgreSQL through
// Npgsql: the login's user and password are PostgreSQL's, Initial Catalog names the database. It turns the
// T-SQL the project's code uses into PostgreSQL's dialect (TSql.cs), creates the T-SQL functions PostgreSQL
// lacks from its own script (tsql-functions.sql) at the first login to each database, and returns column
// names in the casing that the db/ scripts declare.
//
// Usage: SqlServerStandIn [port] [db-folder]
//   port       TDS port (else $SQLSERVER_STANDIN_PORT, else 14330)
//   db-folder  the project's db/ scripts, read for the declared casing of names (else $SQLSERVER_STANDIN_DB)
//   $PGHOST / $PGPORT: where PostgreSQL listens (127.0.0.1:5432)
using System.Net;
using System.Net.Sockets;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

static class Program
{
    public static string PgHost = Environment.GetEnvironmentVariable("PGHOST") ?? "127.0.0.1";
    public static int PgPort = int.TryParse(Environment.GetEnvironmentVariable("PGPORT"), out var p) ? p : 5432;
    /// <summary>lower-case name → the casing the db/ scripts (and the functions script) declare.</summary>
    public static readonly Dictionary<string, string> Names = new();

    static int Main(string[] args)
    {
        int port = args.Length > 0 ? int.Parse(args[0])
            : int.TryParse(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT"), out var ep) ? ep : 14330;
        string dbDir = args.Length > 1 ? args[1] : Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_DB");
        var files = new List<string>();
        if (!string.IsNullOrEmpty(dbDir) && Directory.Exists(dbDir)) files.AddRange(Directory.GetFiles(dbDir, "*.sql", SearchOption.AllDirectories));
        var script = Path.Combine(AppContext.BaseDirectory, "tsql-functions.sql");
        if (File.Exists(script)) files.Add(script);
        foreach (var f in files) LearnNames(File.ReadAllText(f));

        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}, PostgreSQL at {PgHost}:{PgPort}, {Names.Count} names from {files.Count} scripts");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            var t = new Thread(() => new Session(client).Run()) { IsBackground = true };
            t.Start();
        }
    }

    /// <summary>Keeps every identifier written with capitals, so that a column comes back as declared.</summary>
    public static void LearnNames(string sql)
    {
        foreach (Match m in Regex.Matches(Regex.Replace(Regex.Replace(sql, "--[^\n]*", ""), "'(?:[^']|'')*'", "''"), @"\b[A-Za-z_][A-Za-z0-9_]*\b"))
        {
            var s = m.Value;
            if (s.Any(char.IsUpper) && s.Any(char.IsLower))
                lock (Names) Names.TryAdd(s.ToLowerInvariant(), s);
        }
    }

    public static string Declared(string lower)
    {
        lock (Names) return Names.TryGetValue(lower, out var s) ? s : null;
    }
}

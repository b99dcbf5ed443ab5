// SQL Server's own procedures on the server's disk, as the code calls them (master.dbo.xp_fixeddrives,
// xp_subdirs, xp_fileexist, xp_instance_regread of BackupDirectory) and BACKUP DATABASE, which writes
// the database with PostgreSQL's pg_dump. The server's drive C: is a folder of this machine:
// $SQLSERVER_STANDIN_DISK, else <temp>/sqlserver-standin-C. Part of the SQL Server stand-in (Program.cs).
using System.Diagnostics;

namespace SqlServerStandIn;

static class ServerFiles
{
    public static readonly string Root = Path.GetFullPath(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_DISK")
        ?? Path.Combine(Path.GetTempPath(), "sqlserver-standin-C"));
    public const string BackupDirectory = @"C:\Backup";

    /// <summary>This machine's path of a path on the server (C:\a\b, or relative to the backup directory).</summary>
    public static string Local(string serverPath)
    {
        string p = (serverPath ?? "").Trim().Replace('\\', '/');
        if (p.Length >= 2 && p[1] == ':') p = p[2..];
        else if (!p.StartsWith("/")) p = BackupDirectory[2..].Replace('\\', '/') + "/" + p;
        string full = Path.GetFullPath(Path.Combine(Root, p.TrimStart('/')));
        if (full != Root && !full.StartsWith(Root + "/")) throw new SqlError(3201, $"Cannot open backup device '{serverPath}'.");
        return full;
    }

    public static bool Serves(string proc) => proc.ToLowerInvariant() is "xp_fixeddrives" or "xp_subdirs" or "xp_fileexist" or "xp_instance_regread";

    static ColumnOut Col(string name, TdsType t) => new() { Name = name, Type = t };

    /// <summary>Runs one of the xp_ procedures with its argument values; gives its result set.</summary>
    public static (List<ColumnOut> cols, List<object[]> rows) Run(string proc, List<object> args)
    {
        Directory.CreateDirectory(Local(BackupDirectory));
        string Arg(int i) => i < args.Count && args[i] is not DBNull ? Convert.ToString(args[i]) : "";
        var rows = new List<object[]>();
        switch (proc.ToLowerInvariant())
        {
            case "xp_fixeddrives":
                rows.Add(new object[] { "C", (int)(new DriveInfo(Root).AvailableFreeSpace / (1024 * 1024)) });
                return (new() { Col("drive", TdsType.NVarChar(1)), Col("MB free", TdsType.Int(4)) }, rows);
            case "xp_subdirs":
                {
                    string dir = Local(Arg(0).Length == 0 ? "C:\\" : Arg(0));
                    if (!Directory.Exists(dir)) throw new SqlError(22006, $"xp_subdirs could not access '{Arg(0)}': FindFirstFile() returned error 3, 'The system cannot find the path specified.'");
                    foreach (var d in Directory.GetDirectories(dir).OrderBy(x => x, StringComparer.OrdinalIgnoreCase)) rows.Add(new object[] { Path.GetFileName(d) });
                    return (new() { Col("subdirectory", TdsType.NVarChar(260)) }, rows);
                }
            case "xp_fileexist":
                {
                    string f = Local(Arg(0));
                    rows.Add(new object[] { File.Exists(f) ? 1 : 0, Directory.Exists(f) ? 1 : 0, Directory.Exists(Path.GetDirectoryName(f)) ? 1 : 0 });
                    return (new() { Col("File Exists", TdsType.Int(4)), Col("File is a Directory", TdsType.Int(4)), Col("Parent Directory Exists", TdsType.Int(4)) }, rows);
                }
            default: // xp_instance_regread root, key, value: the server's backup directory
                if (Arg(2).Equals("BackupDirectory", StringComparison.OrdinalIgnoreCase)) rows.Add(new object[] { Arg(2), BackupDirectory });
                return (new() { Col("Value", TdsType.NVarChar(4000)), Col("Data", TdsType.NVarChar(4000)) }, rows);
        }
    }

    /// <summary>BACKUP DATABASE [db] TO DISK = N'path' ...: the database as pg_dump writes it (custom format).</summary>
    public static void Backup(string database, string serverPath, string user, string password)
    {
        string file = Local(serverPath);
        Directory.CreateDirectory(Path.GetDirectoryName(file));
        var psi = new ProcessStartInfo(PgDump(), new[] { "-Fc", "-f", file, "-h", Program.PgHost, "-p", Program.PgPort.ToString(), "-U", user, database })
        { RedirectStandardError = true, UseShellExecute = false };
        psi.Environment["PGPASSWORD"] = password;
        using var p = Process.Start(psi);
        string err = p.StandardError.ReadToEnd();
        p.WaitForExit();
        if (p.ExitCode != 0) throw new SqlError(3013, "BACKUP DATABASE is terminating abnormally. " + err.Trim());
    }

    static string PgDump()
    {
        var dirs = Directory.Exists("/usr/lib/postgresql") ? Directory.GetDirectories("/usr/lib/postgresql").OrderByDescending(d => d) : Enumerable.Empty<string>();
        foreach (var d in dirs) if (File.Exists(Path.Combine(d, "bin", "pg_dump"))) return Path.Combine(d, "bin", "pg_dump");
        return "pg_dump";
    }
}

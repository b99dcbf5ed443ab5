// The T-SQL that the project's code sends, turned into PostgreSQL: a small lexer, the split of a batch
// into statements, and the rewrites. Part of the SQL Server stand-in (Program.cs).
using System.Text;

namespace SqlServerStandIn;

enum Tk { Ws, Comment, Str, QIdent, Word, Num, Punct }

class Token
{
    public Tk Kind; public string Text;
    public Token(Tk k, string t) { Kind = k; Text = t; }
    public bool Is(string word) => Kind == Tk.Word && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsP(string p) => Kind == Tk.Punct && Text == p;
    public override string ToString() => Text;
}

/// <summary>One statement of a batch, already in PostgreSQL's dialect.</summary>
class Statement
{
    public string Kind;          // first word, upper case: SELECT, INSERT, UPDATE, DELETE, EXEC, SET, IF, BEGIN, COMMIT, ROLLBACK ...
    public List<Token> Tokens;
    public string Sql => TSql.Join(Tokens);
}

static class TSql
{
    public static List<Token> Lex(string s)
    {
        var r = new List<Token>();
        int i = 0;
        while (i < s.Length)
        {
            char c = s[i]; int st = i;
            if (char.IsWhiteSpace(c)) { while (i < s.Length && char.IsWhiteSpace(s[i])) i++; r.Add(new(Tk.Ws, s[st..i])); }
            else if (c == '-' && i + 1 < s.Length && s[i + 1] == '-') { while (i < s.Length && s[i] != '\n') i++; r.Add(new(Tk.Comment, s[st..i])); }
            else if (c == '/' && i + 1 < s.Length && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? s.Length : e + 2; r.Add(new(Tk.Comment, s[st..i])); }
            else if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < s.Length && s[i + 1] == '\''))
            {
                if (c != '\'') i++;
                int b = i; i++;
                while (i < s.Length) { if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') i += 2; else { i++; break; } } else i++; }
                r.Add(new(Tk.Str, s[b..i]));   // the N of N'...' is dropped
            }
            else if (c == '$' && System.Text.RegularExpressions.Regex.Match(s[i..], @"^\$[A-Za-z_]*\$") is { Success: true } dq)
            {
                // PostgreSQL's $$ ... $$ body, as written in a CREATE FUNCTION sent through the stand-in
                int e = s.IndexOf(dq.Value, i + dq.Length); i = e < 0 ? s.Length : e + dq.Length;
                r.Add(new(Tk.Str, s[st..i]));
            }
            else if (c == '"') { int e = s.IndexOf('"', i + 1); i = e < 0 ? s.Length : e + 1; r.Add(new(Tk.QIdent, s[st..i])); }
            else if (c == '[')
            {
                int e = s.IndexOf(']', i + 1); i = e < 0 ? s.Length : e + 1;
                string name = s[(st + 1)..(i - 1)];
                if (System.Text.RegularExpressions.Regex.IsMatch(name, @"^[A-Za-z_][A-Za-z0-9_]*$")) r.Add(new(Tk.Word, name));
                else r.Add(new(Tk.QIdent, "\"" + name.ToLowerInvariant() + "\""));
            }
            else if (char.IsLetter(c) || c == '_' || c == '@' || c == '#')
            {
                i++;
                while (i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '@' || s[i] == '#' || s[i] == '$')) i++;
                r.Add(new(Tk.Word, s[st..i]));
            }
            else if (c == '0' && i + 1 < s.Length && (s[i + 1] == 'x' || s[i + 1] == 'X'))
            {
                // binary literal 0x0AFF -> '\x0AFF'::bytea
                i += 2;
                while (i < s.Length && Uri.IsHexDigit(s[i])) i++;
                r.Add(new(Tk.Str, "'\\x" + s[(st + 2)..i] + "'::bytea"));
            }
            else if (char.IsDigit(c) || (c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1])))
            {
                while (i < s.Length && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                if (i < s.Length && (s[i] == 'e' || s[i] == 'E')) { i++; if (i < s.Length && (s[i] == '+' || s[i] == '-')) i++; while (i < s.Length && char.IsDigit(s[i])) i++; }
                r.Add(new(Tk.Num, s[st..i]));
            }
            else
            {
                string two = i + 1 < s.Length ? s.Substring(i, 2) : "";
                if (two is "<=" or ">=" or "<>" or "!=" or "::" or "||" or "=>") { r.Add(new(Tk.Punct, two)); i += 2; }
                else { r.Add(new(Tk.Punct, c.ToString())); i++; }
            }
        }
        return r;
    }

    public static string Join(IEnumerable<Token> ts)
    {
        var sb = new StringBuilder();
        foreach (var t in ts) sb.Append(t.Text);
        return sb.ToString();
    }

    static readonly HashSet<string> Starters = new(StringComparer.OrdinalIgnoreCase)
    { "SELECT", "INSERT", "UPDATE", "DELETE", "EXEC", "EXECUTE", "SET", "IF", "BEGIN", "COMMIT", "ROLLBACK", "DECLARE", "TRUNCATE", "PRINT", "BACKUP" };

    static readonly HashSet<string> DdlObjects = new(StringComparer.OrdinalIgnoreCase)
    { "TABLE", "VIEW", "FUNCTION", "PROCEDURE", "INDEX", "SCHEMA", "SEQUENCE", "TYPE", "DOMAIN", "TRIGGER", "EXTENSION", "ROLE", "DATABASE", "COLUMN", "CONSTRAINT", "OPERATOR" };

    /// <summary>Cuts a batch into statements: at ';' and where a statement word starts a new one at depth 0.</summary>
    public static List<Statement> Split(string batch)
    {
        var toks = Lex(batch);
        var list = new List<Statement>();
        var cur = new List<Token>();
        int depth = 0; string kind = null; bool sawValues = false, sawSet = false, sawSelect = false; Token prevWord = null;
        void Flush()
        {
            if (cur.Any(t => t.Kind != Tk.Ws && t.Kind != Tk.Comment))
                list.Add(new Statement { Kind = kind ?? "", Tokens = cur });
            cur = new List<Token>(); kind = null; sawValues = sawSet = sawSelect = false; prevWord = null;
        }
        for (int i = 0; i < toks.Count; i++)
        {
            var t = toks[i];
            if (t.IsP("(")) depth++;
            else if (t.IsP(")")) depth--;
            else if (t.IsP(";") && depth <= 0) { Flush(); depth = 0; continue; }
            else if (t.Kind == Tk.Word && depth == 0 && Starters.Contains(t.Text))
            {
                string w = t.Text.ToUpperInvariant();
                bool cont = kind == null;
                if (kind != null)
                {
                    bool afterSetOp = prevWord != null && (prevWord.Is("UNION") || prevWord.Is("ALL") || prevWord.Is("EXCEPT") || prevWord.Is("INTERSECT"));
                    if (w == "IF" && prevWord != null && DdlObjects.Contains(prevWord.Text)) cont = true;   // DROP TABLE IF EXISTS
                    else if (w == "SELECT" && (afterSetOp || (kind == "INSERT" && !sawValues && !sawSelect) || (kind == "WITH" && !sawSelect))) cont = true;
                    else if (w == "SET" && kind == "UPDATE" && !sawSet) cont = true;
                    else if (w == "UPDATE" && kind == "FOR") cont = true;
                    else if (kind == "IF" || kind == "ELSE") cont = true;   // IF ... takes the rest of the batch
                    else if ((kind == "BEGIN" || kind == "COMMIT" || kind == "ROLLBACK") && prevWord != null && (prevWord.Is("BEGIN") || prevWord.Is("COMMIT") || prevWord.Is("ROLLBACK"))) cont = false;
                    else if (kind == "SET" && prevWord != null && prevWord.Is("SET")) cont = true;
                    if (!cont) Flush();
                }
                if (w == "SELECT") sawSelect = true;
                if (w == "SET") sawSet = true;
                if (kind == null) kind = w == "EXECUTE" ? "EXEC" : w;
            }
            else if (t.Kind == Tk.Word && kind == null && t.Is("WITH")) kind = "WITH";
            // a batch that starts with a qualified name ([dbo].[proc] args) calls that procedure, as T-SQL allows without EXEC
            else if (t.Kind == Tk.Word && kind == null) kind = list.Count == 0 && Next(toks, i) is int q && q >= 0 && toks[q].IsP(".") ? "EXEC" : t.Text.ToUpperInvariant();
            if (t.Is("VALUES") && depth == 0) sawValues = true;
            if (t.Kind == Tk.Word) prevWord = t;
            cur.Add(t);
        }
        Flush();
        foreach (var s in list) s.Tokens = Rewrite(s.Tokens);
        return list;
    }

    static int Next(List<Token> ts, int i)
    {
        for (int j = i + 1; j < ts.Count; j++) if (ts[j].Kind != Tk.Ws && ts[j].Kind != Tk.Comment) return j;
        return -1;
    }
    static int Prev(List<Token> ts, int i)
    {
        for (int j = i - 1; j >= 0; j--) if (ts[j].Kind != Tk.Ws && ts[j].Kind != Tk.Comment) return j;
        return -1;
    }
    /// <summary>Index of the ')' closing the '(' at i.</summary>
    public static int Close(List<Token> ts, int i)
    {
        int d = 0;
        for (int j = i; j < ts.Count; j++)
        {
            if (ts[j].IsP("(")) d++;
            else if (ts[j].IsP(")") && --d == 0) return j;
        }
        return ts.Count - 1;
    }
    /// <summary>Top-level comma-separated pieces of ts[from..to).</summary>
    public static List<List<Token>> Args(List<Token> ts, int from, int to)
    {
        var r = new List<List<Token>> { new() };
        int d = 0;
        for (int j = from; j < to; j++)
        {
            var t = ts[j];
            if (t.IsP("(")) d++; else if (t.IsP(")")) d--;
            if (t.IsP(",") && d == 0) { r.Add(new()); continue; }
            r[^1].Add(t);
        }
        return r;
    }

    /// <summary>
    /// bit maps to smallint, so a value such as 5 is kept as 5, whereas SQL Server's bit stores any
    /// nonzero value as 1.
    /// </summary>
    static readonly Dictionary<string, string> TypeNames = new(StringComparer.OrdinalIgnoreCase)
    {
        ["nvarchar"] = "varchar", ["nchar"] = "char", ["ntext"] = "text", ["datetime"] = "timestamp(3)", ["smalldatetime"] = "timestamp(0)",
        ["datetime2"] = "timestamp", ["bit"] = "smallint", ["tinyint"] = "smallint", ["money"] = "numeric(19,4)", ["smallmoney"] = "numeric(10,4)",
        ["uniqueidentifier"] = "uuid", ["image"] = "bytea", ["varbinary"] = "bytea", ["binary"] = "bytea", ["float"] = "float8",
        ["int"] = "int", ["integer"] = "int", ["bigint"] = "bigint", ["smallint"] = "smallint", ["varchar"] = "varchar", ["char"] = "char",
        ["decimal"] = "numeric", ["numeric"] = "numeric", ["real"] = "real", ["date"] = "date", ["text"] = "text", ["sql_variant"] = "text",
    };

    /// <summary>Reads a T-SQL type name at ts[i] (with its (n) or (max)) and gives the PostgreSQL type; end is the last token used.</summary>
    static string TypeAt(List<Token> ts, int i, out int end)
    {
        end = i;
        string name = ts[i].Text;
        int n = Next(ts, i);
        string mods = "";
        if (n >= 0 && ts[n].IsP("("))
        {
            int c = Close(ts, n);
            mods = Join(ts.GetRange(n, c - n + 1)).Replace(" ", "");
            end = c;
        }
        if (!TypeNames.TryGetValue(name, out var pg)) return name + mods;
        if (mods.Equals("(max)", StringComparison.OrdinalIgnoreCase)) return pg is "bytea" ? "bytea" : "text";
        if (pg.Contains('(') || pg is "bytea" or "text" or "int" or "bigint" or "smallint" or "float8" or "uuid" or "date" or "real") return pg;
        return pg + mods;
    }

    static List<Token> Toks(string sql) => Lex(sql);

    /// <summary>The rewrites of one statement's tokens.</summary>
    public static List<Token> Rewrite(List<Token> ts)
    {
        ts = new List<Token>(ts);
        for (int i = 0; i < ts.Count; i++)
        {
            var t = ts[i];
            if (t.Kind != Tk.Word) continue;
            int n = Next(ts, i);
            bool call = n >= 0 && ts[n].IsP("(");
            string u = t.Text.ToUpperInvariant();
            if (u == "@@IDENTITY") { ts[i] = new(Tk.Word, "scope_identity()"); continue; }
            // @@ROWCOUNT always becomes the literal 0 in this stub, unlike SQL Server, where it
            // gives the number of rows the last statement affected.
            if (u == "@@ROWCOUNT") { ts[i] = new(Tk.Word, "0"); continue; }
            if (u == "MASTER" && n >= 0 && ts[n].IsP("."))
            {
                int n2 = Next(ts, n);
                if (n2 >= 0 && ts[n2].Is("dbo")) { ts.RemoveRange(i, n - i + 1); i--; continue; }
            }
            if (u == "TOP")
            {
                int p = Prev(ts, i);
                if (p < 0 || !(ts[p].Is("SELECT") || ts[p].Is("DISTINCT") || ts[p].Is("ALL"))) continue;
                if (n < 0) continue;
                List<Token> expr; int last;
                if (ts[n].IsP("(")) { last = Close(ts, n); expr = ts.GetRange(n, last - n + 1); }
                else { last = n; expr = new() { ts[n] }; }
                int after = Next(ts, last);
                // PERCENT is dropped and its number is kept as a row count, so TOP 10 PERCENT
                // becomes LIMIT 10, while SQL Server would return ten percent of the rows.
                if (after >= 0 && ts[after].Is("PERCENT")) last = after;
                ts.RemoveRange(i, last - i + 1);
                // the LIMIT goes at the end of this SELECT: before the ')' closing its level, or at the end
                int d = 0, at = ts.Count;
                for (int j = i; j < ts.Count; j++)
                {
                    if (ts[j].IsP("(")) d++;
                    else if (ts[j].IsP(")")) { if (d == 0) { at = j; break; } d--; }
                }
                while (at > i && (ts[at - 1].Kind == Tk.Ws || ts[at - 1].Kind == Tk.Comment)) at--;
                var lim = new List<Token> { new(Tk.Ws, " "), new(Tk.Word, "LIMIT"), new(Tk.Ws, " ") };
                lim.AddRange(expr);
                ts.InsertRange(at, lim);
                i--;
                continue;
            }
            if (call && u == "CHAR" && !(Prev(ts, i) >= 0 && ts[Prev(ts, i)].Is("AS"))) { ts[i] = new(Tk.Word, "chr"); continue; }
            if (call && u is "DATEADD" or "DATEDIFF" or "DATEPART" or "DATENAME")
            {
                int a = Next(ts, n);
                if (a >= 0 && ts[a].Kind == Tk.Word) ts[a] = new(Tk.Str, "'" + ts[a].Text.ToLowerInvariant() + "'");
                continue;
            }
            if (call && u == "CONVERT")
            {
                int c = Close(ts, n);
                var args = Args(ts, n + 1, c);
                var typeToks = args[0].Where(x => x.Kind != Tk.Ws).ToList();
                string pgType = TypeAt(typeToks, 0, out _);
                string expr = Join(Rewrite(args[1]));
                string repl = args.Count > 2
                    ? $"convert_style({expr}, {Join(args[2]).Trim()})"
                    : $"CAST({expr} AS {pgType})";
                if (args.Count > 2 && !(pgType.StartsWith("varchar") || pgType.StartsWith("char") || pgType == "text"))
                    repl = $"CAST({expr} AS {pgType})";
                ts.RemoveRange(i, c - i + 1);
                ts.InsertRange(i, Toks(repl));
                continue;
            }
            if (u == "AS" && n >= 0 && ts[n].Kind == Tk.Word && TypeNames.ContainsKey(ts[n].Text))
            {
                // CAST(x AS type): only inside a CAST( ... ) call
                int d = 0; bool inCast = false;
                for (int j = i - 1; j >= 0; j--)
                {
                    if (ts[j].IsP(")")) d++;
                    else if (ts[j].IsP("(")) { if (d == 0) { int p = Prev(ts, j); inCast = p >= 0 && ts[p].Is("CAST"); break; } d--; }
                }
                if (!inCast) continue;
                string pg = TypeAt(ts, n, out int end);
                ts.RemoveRange(n, end - n + 1);
                ts.Insert(n, new(Tk.Word, pg));
                continue;
            }
        }
        return ts;
    }
}

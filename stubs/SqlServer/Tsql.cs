// Stands in for SQL Server's T-SQL engine: splits a batch, translates each statement lightly to SQLite and runs it there.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using SQLitePCL;

enum TK { W, Q, S, N, P, V, O }
readonly record struct Tok(TK K, string T) { public string U => T?.ToUpperInvariant() ?? ""; }

partial class Session
{
    Dictionary<string, bool> textCols; string lastErr;

    void Setup()
    {
        db.CreateCollation("CI", (a, b) => string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), StringComparison.OrdinalIgnoreCase));
        db.CreateCollation("DT", Tsql.CmpDt);
        void F(string n, Func<object[], object> f) => db.CreateFunction<object>(n, a => f(a.Select(x => x is DBNull ? null : x).ToArray()));
        F("ss_getdate", a => Tsql.DtText(DateTime.Now));
        F("ss_len", a => a[0] == null ? null : (object)(long)Tsql.Text(a[0]).TrimEnd(' ').Length);
        F("ss_isnumeric", a => (long)(a[0] is long || a[0] is double || a[0] is string s && double.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, out _) ? 1 : 0));
        F("ss_convert", a => Tsql.Convert((string)a[0], a[1], a.Length > 2 ? a[2] : null, false));
        F("ss_fix", a => Tsql.Fix(a[0], (string)a[1]));
        F("ss_tryconvert", a => Tsql.Convert((string)a[0], a[1], a.Length > 2 ? a[2] : null, true));
        Raw("PRAGMA journal_mode=WAL"); Raw("PRAGMA busy_timeout=30000");
        Raw("CREATE TEMP VIEW sysobjects AS SELECT name COLLATE CI AS name, rowid AS id, iif(type = 'table', 'U', 'V') AS xtype, iif(type = 'table', 'U', 'V') AS type FROM main.sqlite_master WHERE type IN ('table', 'view')");
    }

    // Runs internal SQL, ignoring rows.
    void Raw(string sql) { using var st = Prep(sql); while (Step(st)) { } }
    sqlite3_stmt Prep(string sql, string table = null)
    {
        if (raw.sqlite3_prepare_v2(db.Handle, sql, out var st, out string tail) != 0) throw Map(table);
        if (!string.IsNullOrWhiteSpace(tail)) { st.Dispose(); throw new SqlErr(102, "Incorrect syntax near ';'."); }
        return st;
    }
    bool Step(sqlite3_stmt st)
    {
        int rc = raw.sqlite3_step(st);
        if (rc == raw.SQLITE_ROW) return true;
        if (rc == raw.SQLITE_DONE) return false;
        throw Map(null);
    }

    SqlErr Map(string table)
    {
        string m = raw.sqlite3_errmsg(db.Handle).utf8_to_string(); Match x;
        if (m.StartsWith("MSSQL|")) { var p = m.Split('|', 3); return new SqlErr(int.Parse(p[1]), p[2]); }
        if ((x = Regex.Match(m, @"no such table: (?:\w+\.)?(.+)")).Success) return new SqlErr(208, $"Invalid object name '{x.Groups[1]}'.");
        if ((x = Regex.Match(m, @"no such column: (?:.*\.)?(.+)")).Success) return new SqlErr(207, $"Invalid column name '{x.Groups[1]}'.");
        if ((x = Regex.Match(m, @"duplicate column name: (.+)")).Success) return new SqlErr(2705, $"Column names in each table must be unique. Column name '{x.Groups[1]}' in table '{table}' is specified more than once.");
        if ((x = Regex.Match(m, @"(?:table|view) \[?(.+?)\]? already exists")).Success) return new SqlErr(2714, $"There is already an object named '{x.Groups[1]}' in the database.");
        if ((x = Regex.Match(m, @"UNIQUE constraint failed: (\w+)\.")).Success) return new SqlErr(2627, $"Violation of PRIMARY KEY constraint 'PK_{x.Groups[1]}'. Cannot insert duplicate key in object 'dbo.{x.Groups[1]}'.");
        if ((x = Regex.Match(m, @"NOT NULL constraint failed: (\w+)\.(\w+)")).Success) return new SqlErr(515, $"Cannot insert the value NULL into column '{x.Groups[2]}', table '{dbName}.dbo.{x.Groups[1]}'; column does not allow nulls. INSERT fails.");
        if ((x = Regex.Match(m, @"near ""(.+?)"": syntax error")).Success) return new SqlErr(102, $"Incorrect syntax near '{x.Groups[1]}'.");
        if ((x = Regex.Match(m, @"no such function: (\w+)")).Success) return new SqlErr(195, $"'{x.Groups[1]}' is not a recognized built-in function name.");
        if ((x = Regex.Match(m, @"ambiguous column name: (?:.*\.)?(.+)")).Success) return new SqlErr(209, $"Ambiguous column name '{x.Groups[1]}'.");
        if (Regex.IsMatch(m, @"values for \d+ columns|has \d+ columns but \d+ values")) return new SqlErr(213, "Column name or number of supplied values does not match table definition.");
        if (m.Contains("incomplete input")) return new SqlErr(102, "Incorrect syntax near the end of the batch.");
        return new SqlErr(50000, m);
    }

    bool Batch(string sql, Dictionary<string, object> ps)
    {
        bool err = false;
        try
        {
            var st = Tsql.Split(Tsql.Lex(sql)); int i = 0;
            while (i < st.Count) Unit(st, ref i, true, ps);
        }
        catch (SqlErr e) { Error(e.Num, e.Message); Done(rpc ? (byte)0xFF : (byte)0xFD, 3, 0, 0); err = true; lastErr = e.Message; }
        EndBatch(err);
        return !err;
    }

    void Unit(List<List<Tok>> st, ref int i, bool run, Dictionary<string, object> ps)
    {
        if (i >= st.Count) throw new SqlErr(102, "Incorrect syntax near the end of the batch.");
        var s = st[i++]; string f = s[0].U;
        if (f == "IF")
        {
            bool c = run && Scalar("SELECT CASE WHEN " + Tx(s.GetRange(1, s.Count - 1), ps) + " THEN 1 ELSE 0 END", ps) != 0;
            Unit(st, ref i, run && c, ps);
            if (i < st.Count && st[i].Count == 1 && st[i][0].U == "ELSE") { i++; Unit(st, ref i, run && !c, ps); }
        }
        else if (f == "BEGIN" && s.Count == 1)
        {
            while (i < st.Count && !(st[i].Count == 1 && st[i][0].U == "END")) Unit(st, ref i, run, ps);
            if (i++ >= st.Count) throw new SqlErr(102, "Incorrect syntax near the end of the batch.");
        }
        else if (f is "ELSE" or "END") throw new SqlErr(156, $"Incorrect syntax near the keyword '{f}'.");
        else if (run) Run(s, ps);
    }

    long Scalar(string sql, Dictionary<string, object> ps)
    {
        using var st = Prep(sql); Bind(st, ps);
        return Step(st) ? raw.sqlite3_column_int64(st, 0) : 0;
    }

    void Run(List<Tok> s, Dictionary<string, object> ps)
    {
        string f = s[0].U, g = s.Count > 1 ? s[1].U : "";
        switch (f)
        {
            case "SET":
                if (s.Count > 1 && s[1].K == TK.P) throw new SqlErr(137, $"Must declare the scalar variable \"{s[1].T}\".");
                if (g == "NOCOUNT") nocount = s[^1].U == "ON"; else if (g == "FMTONLY") fmtonly = s[^1].U == "ON";
                Stmt(0, 0, false); return;
            case "BEGIN" when g is "TRAN" or "TRANSACTION" or "DISTRIBUTED":
                if (trancount++ == 0) Raw("BEGIN"); Stmt(0, 0, false); return;
            case "COMMIT":
                if (trancount == 0) throw new SqlErr(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
                if (--trancount == 0) Raw("COMMIT"); Stmt(0, 0, false); return;
            case "ROLLBACK":
                if (trancount == 0) throw new SqlErr(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
                trancount = 0; Raw("ROLLBACK"); Stmt(0, 0, false); return;
            case "USE":
                if (!s[1].T.Equals(dbName, StringComparison.OrdinalIgnoreCase)) throw new SqlErr(911, $"Database '{s[1].T}' does not exist. Make sure that the name is entered correctly.");
                Stmt(0, 0, false); return;
            case "TRUNCATE":
                s = new List<Tok> { new(TK.W, "DELETE"), new(TK.W, "FROM") }.Concat(s.Skip(2)).ToList(); f = "DELETE"; break;
            case "CREATE" when g == "DATABASE":
                {
                    var path = Path.Combine(Program.Data, s[2].T.ToLowerInvariant() + ".sqlite");
                    if (File.Exists(path)) throw new SqlErr(1801, $"Database '{s[2].T}' already exists. Choose a different database name.");
                    if (s[2].T.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) throw new SqlErr(102, $"Incorrect syntax near '{s[2].T}'.");
                    new Microsoft.Data.Sqlite.SqliteConnection("Data Source=" + path + ";Pooling=False").Open();
                    Stmt(0, 0, false); return;
                }
            case "CREATE" when g == "TABLE" && s.Count > 3 && s.Skip(2).Any(t => t.T == "("):
                Exec(CreateTable(s, ps), ps, f); if (!s[2].T.StartsWith("#")) Triggers(s[2].T.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? s[4].T : s[2].T); return;
            case "ALTER" when g == "TABLE":
                AlterTable(s, ps); return;
            case "CREATE" when g is "PROCEDURE" or "PROC" or "FUNCTION" or "TRIGGER":
            case "EXEC": case "EXECUTE": case "DECLARE": case "WHILE": case "GOTO": case "RAISERROR": case "THROW": case "RETURN": case "PRINT": case "SAVE":
                throw new SqlErr(f.StartsWith("EXEC") ? 2812 : 156, f.StartsWith("EXEC") ? $"Could not find stored procedure '{g.ToLowerInvariant()}'." : $"Incorrect syntax near the keyword '{s[0].T}'. (not supported by this stand-in)");
            case "SELECT":
                {
                    int d = 0;
                    for (int i = 1; i < s.Count; i++)
                    {
                        if (s[i].T == "(") d++; else if (s[i].T == ")") d--;
                        else if (d == 0 && s[i].U == "FROM") break;
                        else if (d == 0 && s[i].U == "INTO" && i + 1 < s.Count)
                        {
                            var t = new List<Tok> { new(TK.W, "CREATE"), new(TK.W, s[i + 1].T.StartsWith("#") ? "TEMP TABLE" : "TABLE"), s[i + 1], new(TK.W, "AS") };
                            t.AddRange(s.Take(i)); t.AddRange(s.Skip(i + 2));
                            Exec(Tx(t, ps), ps, "CREATE"); return;
                        }
                    }
                    break;
                }
        }
        if (f is "CREATE" or "DROP") s = s.Where(t => t.U is not ("CLUSTERED" or "NONCLUSTERED")).ToList();
        Exec(Tx(s, ps), ps, f, f == "DROP" && g == "TABLE" && s.Count > 2 ? s[^1].T : null);
    }

    string CreateTable(List<Tok> s, Dictionary<string, object> ps)
    {
        int i = 2; if (s[i].T.Equals("dbo", StringComparison.OrdinalIgnoreCase) && s[i + 1].T == ".") i += 2;
        string name = s[i].T; int e = Tsql.Match(s, i + 1);
        var items = Tsql.SplitTop(s.GetRange(i + 2, e - i - 2));
        bool ident = items.Any(it => it.Any(t => t.U == "IDENTITY"));
        var defs = items.Select(it => it[0].U is "CONSTRAINT" or "PRIMARY" or "UNIQUE" or "FOREIGN" or "CHECK"
            ? Pk(Tx(it.Where(t => t.U is not ("CLUSTERED" or "NONCLUSTERED")).ToList(), ps), ident) : ColDef(it, ident, ps));
        return $"CREATE {(name.StartsWith("#") ? "TEMP " : "")}TABLE [{name}] ({string.Join(", ", defs)})";
    }
    static string Pk(string sql, bool ident) => ident ? Regex.Replace(sql, @"\bPRIMARY\s+KEY\b", "UNIQUE", RegexOptions.IgnoreCase) : sql;

    string ColDef(List<Tok> it, bool ident, Dictionary<string, object> ps)
    {
        if (it.Count < 2) throw new SqlErr(173, $"The definition for column '{it[0].T}' must include a data type.");
        string type = it[1].T.ToLowerInvariant(), args = ""; int i = 2;
        if (i < it.Count && it[i].T == "(")
        {
            int e = Tsql.Match(it, i);
            args = "(" + string.Join(",", it.GetRange(i + 1, e - i - 1).Where(t => t.T != ",").Select(t => t.U == "MAX" ? "-1" : t.T)) + ")"; i = e + 1;
        }
        var rest = new List<Tok>(); bool id = false;
        for (; i < it.Count; i++)
        {
            string u = it[i].U;
            if (u == "IDENTITY") { id = true; if (i + 1 < it.Count && it[i + 1].T == "(") i = Tsql.Match(it, i + 1); }
            else if (u == "COLLATE") i++;
            else if (u is not ("CLUSTERED" or "NONCLUSTERED" or "ROWGUIDCOL" or "SPARSE")) rest.Add(it[i]);
        }
        if (id) return $"[{it[0].T}] INTEGER PRIMARY KEY AUTOINCREMENT";
        string coll = Regex.IsMatch(type, "char|text|xml") ? " COLLATE CI" : type.Contains("date") ? " COLLATE DT" : "";
        return $"[{it[0].T}] {type}{args}{coll} {Pk(Tx(rest, ps), ident)}";
    }

    void AlterTable(List<Tok> s, Dictionary<string, object> ps)
    {
        int i = 2; if (s[i].T.Equals("dbo", StringComparison.OrdinalIgnoreCase) && s.Count > i + 1 && s[i + 1].T == ".") i += 2;
        string table = s[i].T, op = s.Count > i + 1 ? s[i + 1].U : "";
        if (op == "ADD" && s.Count > i + 2 && s[i + 2].U is not ("CONSTRAINT" or "PRIMARY" or "UNIQUE" or "FOREIGN" or "CHECK"))
        {
            int from = s[i + 2].U == "COLUMN" ? i + 3 : i + 2;
            foreach (var c in Tsql.SplitTop(s.GetRange(from, s.Count - from)))
            {
                using var st = Prep($"ALTER TABLE [{table}] ADD COLUMN {ColDef(c, false, ps)}", table);
                Step(st);
            }
            textCols = null; Triggers(table); Stmt(0, 0, false);
        }
        else if (op == "DROP") { Triggers(table, true); try { Exec(Tx(s, ps), ps, "ALTER"); } finally { Triggers(table); } }
        else { using (Prep($"SELECT 1 FROM [{table}]")) { } Stmt(0, 0, false); }   // ALTER COLUMN, ADD CONSTRAINT: SQLite keeps any type, so only the table's existence is checked
    }

    // SQL Server converts a value to the column's type when it is written; these triggers do the same for the numeric and date columns.
    void Triggers(string t, bool drop = false)
    {
        var fix = new List<string>();
        if (!drop) using (var st = Prep($"SELECT name, type FROM pragma_table_info('{t.Replace("'", "''")}')"))
            while (Step(st))
            {
                string n = raw.sqlite3_column_text(st, 0).utf8_to_string(), ty = raw.sqlite3_column_text(st, 1).utf8_to_string();
                if (Tsql.Decl(ty)?.K is K.Int or K.Bit or K.Flt or K.Dec or K.Dt) fix.Add($"[{n}] = ss_fix([{n}], '{ty}')");
            }
        foreach (var k in new[] { "INSERT", "UPDATE" })
        {
            Raw($"DROP TRIGGER IF EXISTS [ss_{k}_{t}]");
            if (fix.Count > 0) Raw($"CREATE TRIGGER [ss_{k}_{t}] AFTER {k} ON [{t}] BEGIN UPDATE [{t}] SET {string.Join(", ", fix)} WHERE rowid = NEW.rowid; END");
        }
    }

    void Exec(string sql, Dictionary<string, object> ps, string verb, string table = null)
    {
        sqlite3_stmt st;
        try { st = Prep(sql); }
        catch (SqlErr e) when (e.Num == 208 && verb == "DROP") { throw new SqlErr(3701, $"Cannot drop the table '{table}', because it does not exist or you do not have permission."); }
        using (st)
        {
            Bind(st, ps);
            int n = raw.sqlite3_column_count(st);
            if (n == 0)
            {
                if (fmtonly) { Stmt(0, 0, false); return; }
                Step(st);
                bool dml = verb is "INSERT" or "UPDATE" or "DELETE";
                rowcount = dml ? raw.sqlite3_changes(db.Handle) : 0;
                if (!dml) textCols = null;
                Stmt(verb == "INSERT" ? 0xC3 : verb == "DELETE" ? 0xC4 : verb == "UPDATE" ? 0xC5 : 0, rowcount, dml);
                return;
            }
            var rows = new List<object[]>();
            if (!fmtonly)
                while (Step(st))
                {
                    var r = new object[n];
                    for (int i = 0; i < n; i++)
                        r[i] = raw.sqlite3_column_type(st, i) switch
                        {
                            raw.SQLITE_INTEGER => raw.sqlite3_column_int64(st, i),
                            raw.SQLITE_FLOAT => raw.sqlite3_column_double(st, i),
                            raw.SQLITE_TEXT => raw.sqlite3_column_text(st, i).utf8_to_string(),
                            raw.SQLITE_BLOB => raw.sqlite3_column_blob(st, i).ToArray(),
                            _ => null
                        };
                    rows.Add(r);
                }
            var cols = new List<Col>();
            for (int i = 0; i < n; i++)
            {
                var c = Tsql.Decl(raw.sqlite3_column_decltype(st, i).utf8_to_string()) ?? Tsql.Infer(rows, i);
                string name = raw.sqlite3_column_name(st, i).utf8_to_string();
                c.Name = raw.sqlite3_column_origin_name(st, i).utf8_to_string() == null && !Regex.IsMatch(name, @"^[\p{L}_#@][\w#@$ ]*$") ? "" : name;
                foreach (var r in rows) r[i] = Tsql.Coerce(r[i], c);
                Tsql.Fit(c, rows, i);
                cols.Add(c);
            }
            Result(cols, rows);
            rowcount = rows.Count;
            Stmt(0xC1, rowcount, true);
        }
    }

    void Bind(sqlite3_stmt st, Dictionary<string, object> ps)
    {
        int n = raw.sqlite3_bind_parameter_count(st);
        for (int i = 1; i <= n; i++)
        {
            string name = raw.sqlite3_bind_parameter_name(st, i).utf8_to_string();
            if (ps == null || name == null || !ps.TryGetValue(name, out var v)) throw new SqlErr(137, $"Must declare the scalar variable \"{name}\".");
            _ = v switch
            {
                null => raw.sqlite3_bind_null(st, i),
                string s => raw.sqlite3_bind_text(st, i, s),
                byte[] b => raw.sqlite3_bind_blob(st, i, b),
                bool b => raw.sqlite3_bind_int64(st, i, b ? 1 : 0),
                DateTime d => raw.sqlite3_bind_text(st, i, Tsql.DtText(d)),
                double or float or decimal => raw.sqlite3_bind_double(st, i, System.Convert.ToDouble(v)),
                _ => raw.sqlite3_bind_int64(st, i, System.Convert.ToInt64(v))
            };
        }
    }

    bool IsText(List<Tok> t, int j)
    {
        if (j < 0 || j >= t.Count) return false;
        if (t[j].K == TK.S) return true;
        if (t[j].K is not (TK.W or TK.Q)) return false;
        if (j + 2 < t.Count && t[j + 1].T == ".") j += 2;
        if (textCols == null)
        {
            textCols = new Dictionary<string, bool>(StringComparer.OrdinalIgnoreCase);
            using var st = Prep("SELECT p.name, p.type FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table'");
            while (Step(st))
            {
                string c = raw.sqlite3_column_text(st, 0).utf8_to_string(); bool tx = Regex.IsMatch(raw.sqlite3_column_text(st, 1).utf8_to_string() ?? "", "char|text", RegexOptions.IgnoreCase);
                textCols[c] = textCols.TryGetValue(c, out var p) ? p && tx : tx;
            }
        }
        return textCols.TryGetValue(t[j].T, out var v) && v;
    }

    static readonly Dictionary<string, string> Fns = new(StringComparer.OrdinalIgnoreCase)
    {
        ["ISNULL"] = "ifnull", ["LEN"] = "ss_len", ["GETDATE"] = "ss_getdate", ["SYSDATETIME"] = "ss_getdate", ["ISNUMERIC"] = "ss_isnumeric",
        ["SCOPE_IDENTITY"] = "last_insert_rowid", ["COUNT_BIG"] = "count", ["SUBSTRING"] = "substr"
    };
    static readonly HashSet<string> Hints = new() { "NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "READUNCOMMITTED", "XLOCK", "PAGLOCK", "INDEX" };

    // Light T-SQL to SQLite translation of one statement.
    string Tx(List<Tok> t0, Dictionary<string, object> ps)
    {
        var t = Tsql.Rewrite(t0); var o = new StringBuilder(); int depth = 0; var lim = new Dictionary<int, string>();
        for (int i = 0; i < t.Count; i++)
        {
            var k = t[i]; string u = k.K == TK.W ? k.U : null; var nx = i + 1 < t.Count ? t[i + 1] : default;
            bool call = nx.K == TK.O && nx.T == "(";
            if (k.T == "(" && nx.K == TK.W && Hints.Contains(nx.U) && i + 2 < t.Count && t[i + 2].T == ")") { i += 2; continue; }
            if (u == "WITH" && call && i + 2 < t.Count && Hints.Contains(t[i + 2].U)) { i = Tsql.Match(t, i + 1); continue; }
            if (u == "TOP" && i > 0 && t[i - 1].U is "SELECT" or "DISTINCT" or "ALL")
            {
                string n;
                if (call) { int e = Tsql.Match(t, i + 1); n = Tx(t.GetRange(i + 2, e - i - 2), ps); i = e; } else { n = Tsql.Out(nx); i++; }
                if (i + 1 < t.Count && t[i + 1].U is "PERCENT" or "WITH") throw new SqlErr(102, $"Incorrect syntax near '{t[i + 1].T}'. (not supported by this stand-in)");
                lim[depth] = n; continue;
            }
            if (k.K == TK.O)
            {
                if (k.T == "(") depth++;
                else if (k.T == ")") { if (lim.Remove(depth, out var l)) o.Append(" LIMIT ").Append(l); depth--; }
                else if (k.T == "+" && (IsText(t, i - 1) || IsText(t, i + 1))) { o.Append(" ||"); continue; }
                else if (k.T == "!<") { o.Append(" >="); continue; }
                else if (k.T == "!>") { o.Append(" <="); continue; }
            }
            if (k.K is TK.W or TK.Q && k.T.Equals("dbo", StringComparison.OrdinalIgnoreCase) && nx.T == ".") { i++; continue; }
            if (u == "COLLATE" && i + 1 < t.Count) { o.Append(" COLLATE ").Append(Regex.IsMatch(nx.T, "_CS|BIN", RegexOptions.IgnoreCase) ? "BINARY" : "CI"); i++; continue; }
            if (k.K == TK.W && call && Fns.TryGetValue(k.T, out var fn)) { o.Append(' ').Append(fn); continue; }
            if (k.K == TK.V)
            {
                o.Append(' ').Append(k.U switch
                {
                    "@@ROWCOUNT" => rowcount.ToString(), "@@IDENTITY" => "last_insert_rowid()", "@@ERROR" => "0", "@@TRANCOUNT" => trancount.ToString(), "@@SPID" => spid.ToString(),
                    "@@VERSION" => "'Microsoft SQL Server 2016 (SQLite stand-in)'", "@@SERVERNAME" => "'localhost'",
                    _ => throw new SqlErr(137, $"Must declare the scalar variable \"{k.T}\".")
                });
                continue;
            }
            o.Append(' ').Append(Tsql.Out(k));
        }
        foreach (var l in lim.OrderByDescending(x => x.Key)) o.Append(" LIMIT ").Append(l.Value);
        return o.ToString();
    }
}

static class Tsql
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    public static List<Tok> Lex(string s)
    {
        var r = new List<Tok>(); int i = 0, n = s.Length;
        bool Id(char c) => char.IsLetterOrDigit(c) || c is '_' or '#' or '$' or '@';
        while (i < n)
        {
            char c = s[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? n : e + 2; continue; }
            if (c == '\'' || (c is 'N' or 'n' && i + 1 < n && s[i + 1] == '\''))
            {
                if (c != '\'') i++;
                var sb = new StringBuilder(); i++;
                while (true)
                {
                    if (i >= n) throw new SqlErr(105, $"Unclosed quotation mark after the character string '{sb}'.");
                    if (s[i] == '\'') { if (i + 1 < n && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                r.Add(new(TK.S, sb.ToString())); continue;
            }
            if (c == '[' || c == '"')
            {
                char end = c == '[' ? ']' : '"'; var sb = new StringBuilder(); i++;
                while (i < n && !(s[i] == end && !(i + 1 < n && s[i + 1] == end && end == ']'))) { if (s[i] == end) i++; sb.Append(s[i++]); }
                i++; r.Add(new(TK.Q, sb.ToString())); continue;
            }
            if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
            {
                int b = i;
                if (c == '0' && i + 1 < n && s[i + 1] is 'x' or 'X') { i += 2; while (i < n && Uri.IsHexDigit(s[i])) i++; }
                else
                {
                    while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                    if (i < n && s[i] is 'e' or 'E') { i++; if (i < n && s[i] is '+' or '-') i++; while (i < n && char.IsDigit(s[i])) i++; }
                }
                r.Add(new(TK.N, s[b..i])); continue;
            }
            if (c == '@' || char.IsLetter(c) || c == '_' || c == '#')
            {
                int b = i++; while (i < n && Id(s[i])) i++;
                var w = s[b..i]; r.Add(new(w.StartsWith("@@") ? TK.V : w[0] == '@' ? TK.P : TK.W, w)); continue;
            }
            string op = i + 1 < n ? s.Substring(i, 2) : "";
            if (op is "<=" or ">=" or "<>" or "!=" or "!<" or "!>" or "||") { r.Add(new(TK.O, op)); i += 2; continue; }
            r.Add(new(TK.O, c.ToString())); i++;
        }
        return r;
    }

    static readonly HashSet<string> Starts = new() { "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "TRUNCATE", "IF", "ELSE", "BEGIN", "END", "SET", "DECLARE", "EXEC", "EXECUTE", "PRINT", "RETURN", "WHILE", "COMMIT", "ROLLBACK", "USE", "SAVE", "RAISERROR", "THROW" };

    // Splits a batch into statements at ';' and at statement keywords, as SQL Server reads a batch.
    public static List<List<Tok>> Split(List<Tok> t)
    {
        var r = new List<List<Tok>>(); var cur = new List<Tok>(); int depth = 0, cas = 0;
        void Cut() { if (cur.Count > 0) r.Add(cur); cur = new List<Tok>(); }
        for (int i = 0; i < t.Count; i++)
        {
            var k = t[i]; string u = k.K == TK.W ? k.U : null;
            if (k.K == TK.O) { if (k.T == "(") depth++; else if (k.T == ")") depth--; else if (k.T == ";" && depth == 0) { Cut(); continue; } }
            else if (u == "CASE") cas++;
            else if (u == "END" && cas > 0) cas--;
            else if (u != null && depth == 0 && cas == 0 && Starts.Contains(u))
            {
                string f = cur.Count > 0 ? cur[0].U : "", p = i > 0 ? t[i - 1].U : "";
                bool split = cur.Count > 0 && u switch
                {
                    "SELECT" => f is not ("INSERT" or "CREATE" or "WITH" or "ALTER") && p is not ("UNION" or "ALL" or "EXCEPT" or "INTERSECT" or "("),
                    "SET" => f is not ("UPDATE" or "CREATE" or "ALTER"),
                    "UPDATE" or "DELETE" => p is not ("ON" or "FOR"),
                    "DROP" => f != "ALTER",
                    "IF" => p is not ("TABLE" or "INDEX" or "VIEW"),
                    _ => true
                };
                if (split) Cut();
                cur.Add(k);
                bool tran = i + 1 < t.Count && t[i + 1].U is "TRAN" or "TRANSACTION" or "DISTRIBUTED" or "TRY" or "CATCH";
                if (u is "ELSE" or "END" || (u == "BEGIN" && !tran)) Cut();
                continue;
            }
            cur.Add(k);
        }
        Cut(); return r;
    }

    public static int Match(List<Tok> t, int open)
    {
        for (int d = 0, i = open; i < t.Count; i++)
        {
            if (t[i].K != TK.O) continue;
            if (t[i].T == "(") d++; else if (t[i].T == ")" && --d == 0) return i;
        }
        throw new SqlErr(102, "Incorrect syntax near '('.");
    }

    public static List<List<Tok>> SplitTop(List<Tok> t)
    {
        var r = new List<List<Tok>> { new() }; int d = 0;
        foreach (var k in t)
        {
            if (k.K == TK.O && k.T == "(") d++; else if (k.K == TK.O && k.T == ")") d--;
            if (k.K == TK.O && k.T == "," && d == 0) r.Add(new()); else r[^1].Add(k);
        }
        return r.Where(x => x.Count > 0).ToList();
    }

    // CAST(x AS t) / CONVERT(t, x[, style]) become ss_convert('t', x[, style]).
    public static List<Tok> Rewrite(List<Tok> t)
    {
        var r = new List<Tok>();
        for (int i = 0; i < t.Count; i++)
        {
            var k = t[i];
            if (k.K == TK.W && i + 1 < t.Count && t[i + 1].T == "(" && k.U is "CAST" or "TRY_CAST" or "CONVERT" or "TRY_CONVERT")
            {
                int e = Match(t, i + 1); var inner = t.GetRange(i + 2, e - i - 2); bool cast = k.U.EndsWith("CAST");
                int d = 0, at = -1;
                for (int j = 0; j < inner.Count; j++)
                {
                    if (inner[j].T == "(") d++; else if (inner[j].T == ")") d--;
                    else if (d == 0 && (cast ? inner[j].U == "AS" : inner[j].T == ",") && (at < 0 || cast)) at = j;
                }
                if (at < 0) throw new SqlErr(102, $"Incorrect syntax near '{k.T}'.");
                var type = cast ? inner.Skip(at + 1) : inner.Take(at); var rest = cast ? inner.Take(at) : inner.Skip(at + 1);
                r.Add(new(TK.W, k.U.StartsWith("TRY") ? "ss_tryconvert" : "ss_convert")); r.Add(new(TK.O, "("));
                r.Add(new(TK.S, string.Concat(type.Select(x => x.T)))); r.Add(new(TK.O, ","));
                r.AddRange(Rewrite(rest.ToList())); r.Add(new(TK.O, ")"));
                i = e; continue;
            }
            r.Add(k);
        }
        return r;
    }

    public static string Out(Tok k) => k.K switch
    {
        TK.Q => "[" + k.T.Replace("]", "]]") + "]",
        TK.S => "'" + k.T.Replace("'", "''") + "'",
        TK.N when k.T.StartsWith("0x", StringComparison.OrdinalIgnoreCase) => "X'" + (k.T.Length % 2 == 1 ? "0" : "") + k.T[2..] + "'",
        TK.W when k.T.StartsWith("#") => "[" + k.T + "]",
        _ => k.T
    };

    public static decimal Pow10(int n) { decimal d = 1; while (n-- > 0) d *= 10; return d; }

    // SQL Server type from a declared SQLite column type (the schema keeps SQL Server's type names).
    public static Col Decl(string d)
    {
        if (d == null) return null;
        var m = Regex.Match(d.ToLowerInvariant(), @"^\s*(\w+)(?:\s*\(\s*(-?\d+|max)\s*(?:,\s*(\d+))?\s*\))?");
        if (!m.Success) return null;
        int a = !m.Groups[2].Success ? 0 : m.Groups[2].Value == "max" ? -1 : int.Parse(m.Groups[2].Value), sc = m.Groups[3].Success ? int.Parse(m.Groups[3].Value) : 0;
        int L(int lim, int def) => a == 0 ? def : a < 0 || a > lim ? -1 : a;
        return m.Groups[1].Value switch
        {
            "int" or "integer" => new Col { K = K.Int, Len = 4 },
            "bigint" => new Col { K = K.Int, Len = 8 },
            "smallint" => new Col { K = K.Int, Len = 2 },
            "tinyint" => new Col { K = K.Int, Len = 1 },
            "bit" => new Col { K = K.Bit },
            "float" or "real" or "double" => new Col { K = K.Flt },
            "decimal" or "numeric" => new Col { K = K.Dec, P = (byte)(a > 0 ? Math.Min(a, 38) : 18), S = (byte)sc },
            "money" or "smallmoney" => new Col { K = K.Dec, P = 19, S = 4 },
            "datetime" or "smalldatetime" or "date" or "datetime2" => new Col { K = K.Dt },
            "char" => new Col { K = K.Str, Pad = true, Len = L(8000, 1) },
            "varchar" => new Col { K = K.Str, Len = L(8000, 1) },
            "nchar" => new Col { K = K.NStr, Pad = true, Len = L(4000, 1) },
            "nvarchar" => new Col { K = K.NStr, Len = L(4000, 1) },
            "text" => new Col { K = K.Str, Len = -1 },
            "ntext" or "xml" => new Col { K = K.NStr, Len = -1 },
            "image" or "varbinary" or "binary" or "blob" or "timestamp" or "rowversion" => new Col { K = K.Bin, Len = L(8000, -1) },
            "uniqueidentifier" => new Col { K = K.Str, Len = 36 },
            "time" => new Col { K = K.Str, Len = 16 },
            _ => null
        };
    }

    static readonly Regex IsoDt = new(@"^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$", RegexOptions.Compiled);
    // Type of a computed column, from its values.
    public static Col Infer(List<object[]> rows, int i)
    {
        var v = rows.Select(r => r[i]).Where(x => x != null).ToList();
        if (v.Count == 0 || v.All(x => x is long)) return new Col { K = K.Int, Len = v.Any(x => (long)x is > int.MaxValue or < int.MinValue) ? 8 : 4 };
        if (v.All(x => x is long or double)) return new Col { K = K.Flt };
        if (v.All(x => x is string s && IsoDt.IsMatch(s))) return new Col { K = K.Dt };
        if (v.All(x => x is byte[])) return new Col { K = K.Bin, Len = -1 };
        return new Col { K = K.NStr, Len = 1 };
    }

    // Widens string lengths and decimal precision to the values actually held.
    public static void Fit(Col c, List<object[]> rows, int i)
    {
        foreach (var r in rows)
        {
            if (r[i] == null) continue;
            if (c.K >= K.Str && c.Len >= 0)
            {
                int len = r[i] is byte[] b ? b.Length : ((string)r[i]).Length, lim = c.K == K.NStr ? 4000 : 8000;
                if (c.K == K.Str) len = Session.Cp.GetByteCount((string)r[i]);
                if (len > c.Len) c.Len = len > lim ? -1 : len;
            }
            else if (c.K == K.Dec)
            {
                var d = Math.Abs(Math.Truncate((decimal)r[i])); int digits = d == 0 ? 1 : d.ToString(Inv).Length;
                if (digits > c.P - c.S) c.P = (byte)Math.Min(38, digits + c.S);
            }
        }
    }

    static SqlErr ConvErr(object v, string to) => new SqlErr(245, $"Conversion failed when converting the varchar value '{v}' to data type {to}.");
    static double Num(string s, string to) => s.Trim() == "" ? 0 : double.TryParse(s, NumberStyles.Float, Inv, out var d) ? d : throw ConvErr(s, to);

    // A SQLite value as the column's SQL Server type (as SQL Server would have stored it).
    public static object Coerce(object v, Col c)
    {
        if (v == null) return null;
        switch (c.K)
        {
            case K.Int: return v switch { long l => l, double d => (long)d, string s => long.TryParse(s.Trim(), out var l) ? l : (long)Num(s, "int"), _ => throw ConvErr("0x..", "int") };
            case K.Bit: return v switch { long l => l != 0, double d => d != 0, string s => s.Trim().ToLowerInvariant() switch { "1" or "true" => true, "0" or "false" or "" => false, _ => throw ConvErr(s, "bit") }, _ => false };
            case K.Flt: return v switch { long l => (double)l, double d => d, string s => Num(s, "float"), _ => 0.0 };
            case K.Dec: return v switch { long l => (decimal)l, double d => (decimal)d, string s => s.Trim() == "" ? 0m : decimal.TryParse(s, NumberStyles.Float, Inv, out var m) ? m : throw new SqlErr(8114, "Error converting data type varchar to numeric."), _ => 0m };
            case K.Dt: return v switch { string s => ParseDt(s, out var d) ? d : throw new SqlErr(241, "Conversion failed when converting date and/or time from character string."), long l => new DateTime(1900, 1, 1).AddDays(l), double f => new DateTime(1900, 1, 1).AddDays(f), _ => null };
            case K.Bin: return v is byte[] ? v : Session.Cp.GetBytes(Text(v));
            default:
                var t = Text(v);
                return c.Pad && c.Len > t.Length ? t.PadRight(c.Len) : t;
        }
    }
    public static string Text(object v) => v switch { string s => s, double d => d.ToString("0.############", Inv), byte[] b => Session.Cp.GetString(b), _ => System.Convert.ToString(v, Inv) };

    static readonly Dictionary<int, string> Styles = new()
    {
        [101] = "MM/dd/yyyy", [102] = "yyyy.MM.dd", [103] = "dd/MM/yyyy", [104] = "dd.MM.yyyy", [105] = "dd-MM-yyyy", [106] = "dd MMM yyyy", [108] = "HH:mm:ss", [110] = "MM-dd-yyyy",
        [111] = "yyyy/MM/dd", [112] = "yyyyMMdd", [120] = "yyyy-MM-dd HH:mm:ss", [121] = "yyyy-MM-dd HH:mm:ss.fff", [23] = "yyyy-MM-dd", [126] = "yyyy-MM-ddTHH:mm:ss.fff"
    };

    // CONVERT/CAST: the value as SQLite should hold the target type.
    public static object Convert(string type, object v, object style, bool tryOnly)
    {
        if (v == null) return null;
        var c = Decl(type) ?? throw new SqlErr(243, $"Type {type} is not a defined system type.");
        if (c.K >= K.Str && !type.Contains('(')) c.Len = 30;
        try
        {
            switch (c.K)
            {
                case K.Int:
                    if (v is string s0 && !long.TryParse(s0.Trim(), out _)) throw ConvErr(s0, type);
                    return Coerce(v, c);
                case K.Bit: return (bool)Coerce(v, c) ? 1L : 0L;
                case K.Flt: return Coerce(v, c);
                case K.Dec: return (double)Math.Round((decimal)Coerce(v, c), c.S);
                case K.Dt: return DtText((DateTime)Coerce(v, c));
                case K.Bin: return Coerce(v, c);
            }
            string s = style != null && v is string sv && ParseDt(sv, out var d)
                ? (System.Convert.ToInt32(style) is 0 or 100 ? d.ToString("MMM ", Inv) + d.Day.ToString().PadLeft(2) + d.ToString(" yyyy ", Inv) + d.ToString("h:mmtt", Inv).PadLeft(7)
                   : Styles.TryGetValue(System.Convert.ToInt32(style), out var f) ? d.ToString(f, Inv) : sv)
                : Text(v);
            return c.Len > 0 && s.Length > c.Len ? s[..c.Len] : s;
        }
        catch (SqlErr) when (tryOnly) { return null; }
        catch (SqlErr e) { throw new Exception($"MSSQL|{e.Num}|{e.Message}"); }
    }

    public static object Fix(object v, string type)
    {
        try
        {
            var c = Decl(type);
            if (c.K == K.Dec && v is string s && s.Trim() == "") throw new SqlErr(8114, "Error converting data type varchar to numeric.");
            return Coerce(v, c) switch { null => null, bool b => b ? 1L : 0L, decimal m => m == Math.Truncate(m) && Math.Abs(m) < long.MaxValue ? (object)(long)m : (double)m, DateTime d => DtText(d), var x => x };
        }
        catch (SqlErr e) { throw new Exception($"MSSQL|{e.Num}|{e.Message}"); }
    }

    public static string DtText(DateTime d) => d.ToString(d.Millisecond == 0 ? "yyyy-MM-dd HH:mm:ss" : "yyyy-MM-dd HH:mm:ss.fff", Inv);

    static readonly Regex Iso = new(@"^\s*(\d{4})-(\d{1,2})-(\d{1,2})(?:[ T](\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?)?\s*$", RegexOptions.Compiled);
    static readonly string[] Fmts = { "MMM d yyyy", "MMM d yyyy h:mmtt", "MMM d yyyy H:mm:ss", "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "d/M/yyyy", "d/M/yyyy H:mm:ss",
        "M-d-yyyy", "M-d-yyyy H:mm:ss", "d-M-yyyy", "d-M-yyyy H:mm:ss", "yyyyMMdd", "d MMM yyyy", "d MMM yyyy H:mm:ss", "d.M.yyyy", "yyyy/M/d", "yyyy/M/d H:mm:ss", "H:mm:ss", "H:mm", "yyyy-MM-ddTHH:mm:ss.fff" };
    static readonly Dictionary<string, DateTime?> cache = new();
    public static bool ParseDt(string s, out DateTime d)
    {
        if (string.IsNullOrWhiteSpace(s)) { d = new DateTime(1900, 1, 1); return true; }
        var m = Iso.Match(s);
        if (m.Success)
        {
            try
            {
                int G(int i) => m.Groups[i].Success ? int.Parse(m.Groups[i].Value) : 0;
                d = new DateTime(G(1), G(2), G(3), G(4), G(5), G(6)).AddTicks(m.Groups[7].Success ? long.Parse(m.Groups[7].Value.PadRight(7, '0')) : 0);
                return true;
            }
            catch (ArgumentOutOfRangeException) { d = default; return false; }
        }
        lock (cache)
        {
            if (!cache.TryGetValue(s, out var r))
            {
                if (cache.Count > 10000) cache.Clear();
                var t = Regex.Replace(s.Trim(), @"\s+", " ");
                r = DateTime.TryParseExact(t, Fmts, Inv, DateTimeStyles.NoCurrentDateDefault, out var x) ? (x.Year == 1 ? x.AddYears(1899) : x) : null;
                cache[s] = r;
            }
            d = r ?? default; return r != null;
        }
    }
    // Collation of datetime columns: compares as dates whatever text form was written.
    public static int CmpDt(string a, string b)
    {
        bool pa = ParseDt(a, out var da), pb = ParseDt(b, out var db);
        return pa && pb ? da.CompareTo(db) : pa != pb ? (pa ? -1 : 1) : string.CompareOrdinal(a, b);
    }
}

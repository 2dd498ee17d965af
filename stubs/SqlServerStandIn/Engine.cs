// Replaces SQL Server's database engine for the stand-in: each database is one SQLite file in the
// data folder; a session runs the statements of a batch (USE, CREATE/DROP DATABASE, BACKUP/RESTORE,
// transactions, IF/BEGIN..END, DECLARE/SET, DDL and DML) and returns typed result sets.
using System.Data.Common;
using System.Globalization;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

class Server
{
    public string DataDir;
    public Server(string dir)
    {
        DataDir = Path.GetFullPath(dir);
        Directory.CreateDirectory(DataDir);
        if (FindDb("master") == null) CreateDb("master");
    }
    public string FindDb(string name)
    {
        foreach (var f in Directory.GetFiles(DataDir, "*.sqlite"))
            if (string.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase)) return f;
        return null;
    }
    /// <summary>The sessions connected now (for a write that meets another session's open transaction).</summary>
    public readonly System.Collections.Concurrent.ConcurrentDictionary<Session, byte> Sessions = new();
    /// <summary>Bumped when a database file is dropped, so sessions still on it open it afresh.</summary>
    public readonly System.Collections.Concurrent.ConcurrentDictionary<string, int> Generation = new(StringComparer.OrdinalIgnoreCase);
    public string[] Databases() => Directory.GetFiles(DataDir, "*.sqlite").Select(Path.GetFileNameWithoutExtension).OrderBy(x => x).ToArray();
    public void CreateDb(string name)
    {
        if (name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 || name.Trim() == "") throw new SqlError(102, $"Incorrect database name '{name}'.");
        using var c = new SqliteConnection("Data Source=" + Path.Combine(DataDir, name + ".sqlite"));
        c.Open();
        using var cmd = c.CreateCommand(); cmd.CommandText = "PRAGMA journal_mode=WAL"; cmd.ExecuteNonQuery();
    }

    /// <summary>The T-SQL functions SQLite lacks, on every connection.</summary>
    public static void AddFunctions(SqliteConnection c, Session s)
    {
        var inv = CultureInfo.InvariantCulture;
        c.CreateCollation("TSQL", (a, b) => string.Compare(a?.TrimEnd(), b?.TrimEnd(), CultureInfo.GetCultureInfo("es-ES"), CompareOptions.IgnoreCase));
        // These date functions return text with whole seconds and no fraction, so GETDATE and
        // SYSDATETIME lose the milliseconds and fractions that SQL Server's datetime and datetime2
        // results carry.
        c.CreateFunction("GETDATE", () => DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", inv), false);
        c.CreateFunction("SYSDATETIME", () => DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", inv), false);
        c.CreateFunction("GETUTCDATE", () => DateTime.UtcNow.ToString("yyyy-MM-dd HH:mm:ss", inv), false);
        c.CreateFunction("NEWID", () => Guid.NewGuid().ToString().ToUpperInvariant(), false);
        c.CreateFunction("DB_NAME", () => s.Db, false);
        c.CreateFunction("HOST_NAME", () => Environment.MachineName, false);
        c.CreateFunction("USER_NAME", () => "dbo", false);
        c.CreateFunction("SUSER_SNAME", () => "sa", false);
        c.CreateFunction("YEAR", (object v) => Values.ToDate(v)?.Year, true);
        c.CreateFunction("MONTH", (object v) => Values.ToDate(v)?.Month, true);
        c.CreateFunction("DAY", (object v) => Values.ToDate(v)?.Day, true);
        c.CreateFunction("LEN", (object v) => v == null ? (int?)null : Values.Text(v).TrimEnd(' ').Length, true);
        // DATALENGTH counts every text at two bytes a character, as nvarchar, and a number by the
        // length of its text, where SQL Server gives the storage size of the type (4 for an int,
        // one byte a character for varchar).
        c.CreateFunction("DATALENGTH", (object v) => v == null ? (int?)null : v is byte[] b ? b.Length : Values.Text(v).Length * 2, true);
        c.CreateFunction("T_LEFT", (object v, long n) => v == null ? null : Values.Text(v)[..(int)Math.Clamp(n, 0, Values.Text(v).Length)], true);
        c.CreateFunction("T_RIGHT", (object v, long n) => { if (v == null) return null; var x = Values.Text(v); return x[(x.Length - (int)Math.Clamp(n, 0, x.Length))..]; }, true);
        c.CreateFunction("UPPER", (object v) => v == null ? null : Values.Text(v).ToUpperInvariant(), true);
        c.CreateFunction("LOWER", (object v) => v == null ? null : Values.Text(v).ToLowerInvariant(), true);
        c.CreateFunction("SPACE", (long n) => new string(' ', (int)Math.Max(0, n)), true);
        c.CreateFunction("REPLICATE", (object v, long n) => v == null ? null : string.Concat(Enumerable.Repeat(Values.Text(v), (int)Math.Max(0, n))), true);
        // LIKE as SQL Server's: case-insensitive for every letter (ñ, á), [abc] / [a-z] / [^a] classes, ESCAPE
        c.CreateFunction("like", (object p, object v) => p == null || v == null ? (bool?)null : Values.Like(Values.Text(p), Values.Text(v), null), true);
        c.CreateFunction("like", (object p, object v, object e) => p == null || v == null ? (bool?)null : Values.Like(Values.Text(p), Values.Text(v), Values.Text(e)), true);
        c.CreateFunction("T_AI", (object v) => v == null ? null : Values.NoAccents(Values.Text(v)), true);
        c.CreateFunction("CHARINDEX", (object f, object v) => f == null || v == null ? (int?)null : Values.Text(v).IndexOf(Values.Text(f), StringComparison.OrdinalIgnoreCase) + 1, true);
        c.CreateFunction("CHARINDEX", (object f, object v, long st) => f == null || v == null ? (int?)null : Values.Text(v).IndexOf(Values.Text(f), (int)Math.Clamp(st - 1, 0, Values.Text(v).Length), StringComparison.OrdinalIgnoreCase) + 1, true);
        c.CreateFunction("FLOOR", (object v) => v == null ? null : v is long ? v : (object)Math.Floor(Convert.ToDouble(v, inv)), true);
        c.CreateFunction("CEILING", (object v) => v == null ? null : v is long ? v : (object)Math.Ceiling(Convert.ToDouble(v, inv)), true);
        c.CreateFunction("POWER", (object a, object b) => a == null || b == null ? (double?)null : Math.Pow(Convert.ToDouble(a, inv), Convert.ToDouble(b, inv)), true);
        c.CreateFunction("SQUARE", (object a) => a == null ? (double?)null : Math.Pow(Convert.ToDouble(a, inv), 2), true);
        c.CreateFunction("SQRT", (object a) => a == null ? (double?)null : Math.Sqrt(Convert.ToDouble(a, inv)), true);
        // With a zero third argument a negative length is clamped to 0, so ROUND(1234, -2, 0)
        // gives 1234 here, where SQL Server gives 1200.
        c.CreateFunction("ROUND", (object a, long n, long f) => a == null ? (double?)null : f != 0 ? Math.Truncate(Convert.ToDouble(a, inv) * Math.Pow(10, n)) / Math.Pow(10, n) : Math.Round(Convert.ToDouble(a, inv), (int)Math.Max(0, n), MidpointRounding.AwayFromZero), true);
        c.CreateFunction("ROUND", (object a, long n) => a == null ? (double?)null : n >= 0 ? Math.Round(Convert.ToDouble(a, inv), (int)n, MidpointRounding.AwayFromZero) : Math.Round(Convert.ToDouble(a, inv) / Math.Pow(10, -n), MidpointRounding.AwayFromZero) * Math.Pow(10, -n), true);
        c.CreateFunction("STR", (object a) => a == null ? null : Math.Round(Convert.ToDouble(a, inv)).ToString(inv).PadLeft(10), true);
        c.CreateFunction("STR", (object a, long len) => a == null ? null : Math.Round(Convert.ToDouble(a, inv)).ToString(inv).PadLeft((int)len), true);
        c.CreateFunction("STR", (object a, long len, long dec) => a == null ? null : Convert.ToDouble(a, inv).ToString("F" + dec, inv).PadLeft((int)len), true);
        c.CreateFunction("ISNUMERIC", (object a) => a is long || a is double || (a is string x && double.TryParse(x, NumberStyles.Any, inv, out _)) ? 1 : 0, true);
        c.CreateFunction("ISDATE", (object a) => Values.ToDate(a) != null ? 1 : 0, true);
        c.CreateFunction("T_OBJNAME", (string a) => a?.Split('.').Last().Trim('[', ']', '"'), true);
        c.CreateFunction("DATEPART", (string p, object d) => DatePart(p, Values.ToDate(d)), true);
        c.CreateFunction("DATENAME", (string p, object d) =>
        {
            var x = Values.ToDate(d); if (x == null) return null;
            var es = CultureInfo.GetCultureInfo("es-ES");
            // a Spanish login's names, as SQL Server's syslanguages writes them: Diciembre, Lunes
            string n = p is "month" or "mm" or "m" ? es.DateTimeFormat.GetMonthName(x.Value.Month) : p is "weekday" or "dw" ? es.DateTimeFormat.GetDayName(x.Value.DayOfWeek) : null;
            // Month and weekday names are always Spanish; SET LANGUAGE is accepted and ignored by
            // Statement, unlike SQL Server, where the session language picks them.
            return n != null ? char.ToUpper(n[0], es) + n[1..] : DatePart(p, x)?.ToString(inv);
        }, true);
        c.CreateFunction("DATEADD", (string p, object n, object d) =>
        {
            var x = Values.ToDate(d); if (x == null || n == null) return null;
            double k = Convert.ToDouble(n, inv); int ki = (int)k;
            // Any part not listed, millisecond included, adds days, so DATEADD(ms, 500, d) moves d
            // by 500 days, where SQL Server adds milliseconds.
            DateTime r = p switch
            {
                "year" or "yy" or "yyyy" => x.Value.AddYears(ki),
                "quarter" or "qq" or "q" => x.Value.AddMonths(3 * ki),
                "month" or "mm" or "m" => x.Value.AddMonths(ki),
                "week" or "wk" or "ww" => x.Value.AddDays(7 * ki),
                "hour" or "hh" => x.Value.AddHours(ki),
                "minute" or "mi" or "n" => x.Value.AddMinutes(ki),
                "second" or "ss" or "s" => x.Value.AddSeconds(ki),
                _ => x.Value.AddDays(ki)
            };
            return r.ToString("yyyy-MM-dd HH:mm:ss", inv);
        }, true);
        c.CreateFunction("DATEDIFF", (string p, object a, object b) =>
        {
            var x = Values.ToDate(a); var y = Values.ToDate(b); if (x == null || y == null) return (long?)null;
            DateTime A = x.Value, B = y.Value;
            return p switch
            {
                "year" or "yy" or "yyyy" => B.Year - A.Year,
                "quarter" or "qq" or "q" => (B.Year - A.Year) * 4 + (B.Month - 1) / 3 - (A.Month - 1) / 3,
                "month" or "mm" or "m" => (B.Year - A.Year) * 12 + B.Month - A.Month,
                "week" or "wk" or "ww" => ((long)(B.Date - A.Date).TotalDays + (int)A.DayOfWeek) / 7,
                "hour" or "hh" => (long)Math.Floor((B - A).TotalHours),
                "minute" or "mi" or "n" => (long)Math.Floor((B - A).TotalMinutes),
                "second" or "ss" or "s" => (long)(B - A).TotalSeconds,
                _ => (long)(B.Date - A.Date).TotalDays
            };
        }, true);
        c.CreateFunction("TSQL_CONVERT", (string t, object v) => Values.Convert(t, v, -1), true);
        c.CreateFunction("TSQL_CONVERT", (string t, object v, long style) => Values.Convert(t, v, (int)style), true);
    }
    static long? DatePart(string p, DateTime? d)
    {
        if (d == null) return null; var x = d.Value;
        return p switch
        {
            "year" or "yy" or "yyyy" => x.Year, "quarter" or "qq" or "q" => (x.Month - 1) / 3 + 1, "month" or "mm" or "m" => x.Month,
            "dayofyear" or "dy" or "y" => x.DayOfYear, "week" or "wk" or "ww" => CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(x, CalendarWeekRule.FirstDay, DayOfWeek.Sunday),
            "weekday" or "dw" => ((int)x.DayOfWeek + 6) % 7 + 1, /* a Spanish login's DATEFIRST 1: Monday is 1 */ "hour" or "hh" => x.Hour, "minute" or "mi" or "n" => x.Minute, "second" or "ss" or "s" => x.Second,
            _ => x.Day
        };
    }
}

/// <summary>Value conversions between SQLite's storage and SQL Server's types.</summary>
static class Values
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static readonly string[] DateForms = { "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "yyyyMMdd" };
    public static string Text(object v) => v switch
    {
        null => null, string s => s, double d => d.ToString("0.############", Inv), byte[] b => System.Convert.ToBase64String(b),
        _ => System.Convert.ToString(v, Inv)
    };
    public static DateTime? ToDate(object v)
    {
        if (v is DateTime dt) return dt;
        if (v is not string s) return null;
        if (DateTime.TryParseExact(s.Trim(), DateForms, Inv, DateTimeStyles.None, out var r)) return r;
        var t = Translator.DateText(s);
        return t != null ? DateTime.ParseExact(t, "yyyy-MM-dd HH:mm:ss", Inv) : null;
    }
    static readonly System.Collections.Concurrent.ConcurrentDictionary<string, System.Text.RegularExpressions.Regex> LikeCache = new();
    /// <summary>value LIKE pattern [ESCAPE esc] with T-SQL's wildcards: % _ [set] [^set].</summary>
    public static bool Like(string pattern, string value, string esc)
    {
        var re = LikeCache.GetOrAdd(pattern + "\0" + esc, _ =>
        {
            var sb = new System.Text.StringBuilder("^");
            for (int i = 0; i < pattern.Length; i++)
            {
                char ch = pattern[i];
                if (!string.IsNullOrEmpty(esc) && ch == esc[0] && i + 1 < pattern.Length) { sb.Append(System.Text.RegularExpressions.Regex.Escape(pattern[++i].ToString())); continue; }
                int close = ch == '[' ? pattern.IndexOf(']', i + 1) : -1;
                if (ch == '%') sb.Append(".*");
                else if (ch == '_') sb.Append('.');
                else if (close > i + 1)
                {
                    string set = pattern.Substring(i + 1, close - i - 1);
                    bool neg = set.StartsWith('^') && set.Length > 1;
                    if (neg) set = set[1..];
                    sb.Append('[').Append(neg ? "^" : "").Append(set.Replace("\\", "\\\\").Replace("[", "\\[").Replace("^", "\\^")).Append(']');
                    i = close;
                }
                else sb.Append(System.Text.RegularExpressions.Regex.Escape(ch.ToString()));
            }
            return new System.Text.RegularExpressions.Regex(sb.Append('$').ToString(),
                System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.CultureInvariant | System.Text.RegularExpressions.RegexOptions.Singleline);
        });
        return re.IsMatch(value);
    }
    /// <summary>The text without accents, as an accent-insensitive (_AI) collation compares it.</summary>
    public static string NoAccents(string s) =>
        new string(s.Normalize(System.Text.NormalizationForm.FormD).Where(ch => CharUnicodeInfo.GetUnicodeCategory(ch) != UnicodeCategory.NonSpacingMark).ToArray()).Normalize(System.Text.NormalizationForm.FormC);
    public static string DateStr(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss", Inv);

    /// <summary>CAST / CONVERT(type, value[, style]).</summary>
    public static object Convert(string type, object v, int style)
    {
        if (v == null) return null;
        var t = SqlType.Parse(type);
        if (t == null) return v;
        switch (t.Name)
        {
            case "datetime":
                {
                    if (v is string b && b.Trim() == "") return "1900-01-01 00:00:00"; // a blank text is day 0
                    DateTime? d = v is string s && (style == 101 || style == 1) && DateTime.TryParseExact(s.Trim(), new[] { "MM/dd/yyyy", "MM/dd/yy", "M/d/yyyy" }, Inv, DateTimeStyles.None, out var us) ? us : ToDate(v);
                    if (d == null) throw new SqliteException("Conversion failed when converting date and/or time from character string.", 1);
                    // CONVERT to date gives midnight of that day as text that still has a time
                    // part, where SQL Server's date type has no time.
                    return DateStr(type.StartsWith("date") && !type.StartsWith("datetime") ? d.Value.Date : d.Value);
                }
            case "nvarchar":
                {
                    string r;
                    var d = v is string s0 && s0.Length >= 10 && s0[4] == '-' ? ToDate(v) : null;
                    if (d != null && style >= 0)
                        r = d.Value.ToString(style switch
                        {
                            103 => "dd/MM/yyyy", 3 => "dd/MM/yy", 101 => "MM/dd/yyyy", 1 => "MM/dd/yy", 104 => "dd.MM.yyyy", 4 => "dd.MM.yy",
                            105 => "dd-MM-yyyy", 5 => "dd-MM-yy", 108 or 8 => "HH:mm:ss", 112 => "yyyyMMdd", 12 => "yyMMdd", 111 => "yyyy/MM/dd",
                            120 or 20 => "yyyy-MM-dd HH:mm:ss", 121 or 21 => "yyyy-MM-dd HH:mm:ss.fff", 126 => "yyyy-MM-ddTHH:mm:ss", _ => "MMM d yyyy h:mmtt"
                        }, Inv);
                    else r = Text(v);
                    if (t.Len > 0 && r.Length > t.Len) r = r[..t.Len];
                    return r;
                }
            case "int": case "bigint": case "smallint": case "tinyint":
                {
                    if (v is long) return v;
                    if (v is double dd) return (long)Math.Truncate(dd);
                    if (v is string e && e.Trim() == "") return 0L; // SQL Server reads a blank text as 0
                    if (long.TryParse(Text(v).Trim(), NumberStyles.Integer, Inv, out var l)) return l;
                    if (double.TryParse(Text(v).Trim(), NumberStyles.Float, Inv, out var d2) && !(v is string)) return (long)d2;
                    throw new SqliteException($"Conversion failed when converting the varchar value '{Text(v)}' to data type int.", 1);
                }
            // Any text other than "true" or "1" becomes 0, so 'yes' or 'abc' gives 0 here, where
            // SQL Server raises a conversion error.
            case "bit": return v is string bs ? (bs.Equals("true", StringComparison.OrdinalIgnoreCase) || bs == "1" ? 1L : 0L) : System.Convert.ToDouble(v, Inv) != 0 ? 1L : 0L;
            case "decimal":
                {
                    double d = 0;
                    if (v is string ds && !double.TryParse(ds.Trim(), NumberStyles.Float, Inv, out d))
                        throw new SqliteException("Error converting data type varchar to numeric.", 1);
                    if (v is not string) d = System.Convert.ToDouble(v, Inv);
                    // Precision is not checked: the value is only rounded to the scale and kept as
                    // a double, where SQL Server raises an arithmetic overflow when the digits
                    // exceed the precision.
                    return Math.Round(d, t.Scale, MidpointRounding.AwayFromZero);
                }
            case "float": case "real":
                if (v is not string fs) return System.Convert.ToDouble(v, Inv);
                if (fs.Trim() == "") return 0.0;
                return double.TryParse(fs.Trim(), NumberStyles.Float, Inv, out var f) ? f : throw new SqliteException("Error converting data type varchar to float.", 1);
        }
        return v;
    }

    /// <summary>A SQLite value as the .NET value of the SQL Server column type (null if it can't be).</summary>
    public static object Out(SqlType t, object v)
    {
        if (v == null || v is DBNull) return null;
        try
        {
            switch (t.Name)
            {
                case "int": case "bigint": case "smallint": case "tinyint":
                    return v switch { long l => l, double d => (long)Math.Truncate(d), string s => long.TryParse(s.Trim(), NumberStyles.Any, Inv, out var l2) ? l2 : (double.TryParse(s, NumberStyles.Any, Inv, out var d2) ? (long)d2 : null), _ => null };
                case "bit": return v switch { long l => l != 0, double d => d != 0, string s => s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase), _ => null };
                case "decimal": return v switch { long l => (decimal)l, double d => (decimal)d, string s => decimal.TryParse(s.Trim(), NumberStyles.Any, Inv, out var m) ? m : null, _ => null };
                case "float": case "real": return v switch { long l => (double)l, double d => d, string s => double.TryParse(s.Trim(), NumberStyles.Any, Inv, out var m) ? m : null, _ => null };
                case "datetime": return ToDate(v);
                case "uniqueidentifier": return v switch { string s => Guid.TryParse(s, out var g) ? g : null, byte[] b when b.Length == 16 => new Guid(b), _ => null };
                case "varbinary": return v switch { byte[] b => b, string s => System.Text.Encoding.UTF8.GetBytes(s), _ => null };
                default: return Text(v);
            }
        }
        catch (OverflowException) { return null; }
    }

    /// <summary>A parameter value as SQLite stores it.</summary>
    public static object In(object v) => v switch
    {
        null => DBNull.Value,
        DateTime d => DateStr(d),
        bool b => b ? 1L : 0L,
        decimal m => (double)m,
        Guid g => g.ToString().ToUpperInvariant(),
        string s => Translator.DateText(s, false) ?? s,
        _ => v
    };
}

/// <summary>One client's session: current database, transaction, variables.</summary>
class Session : ISchema
{
    readonly Server srv;
    public string Db { get; private set; }
    readonly string loginDb;
    SqliteConnection conn;
    public int TranCount { get; private set; }
    /// <summary>The open transaction has written, so it holds SQLite's write lock (read only while TranCount > 0).</summary>
    public bool WroteInTran;
    bool noCount, browse, fmtOnly;
    int generation;
    Dictionary<string, object> vars;
    readonly Dictionary<string, Dictionary<string, (string type, bool pk)>> colCache = new(StringComparer.OrdinalIgnoreCase);
    HashSet<string> tables;
    readonly HashSet<string> attached = new(StringComparer.OrdinalIgnoreCase);
    /// <summary>
    /// Every transaction of every session is reported to the client under this same descriptor,
    /// where SQL Server gives each transaction its own.
    /// </summary>
    static readonly byte[] TranId = { 1, 0, 0, 0, 0, 0, 0, 0 };

    public Session(Server s, string db)
    {
        srv = s;
        Open(db);
        loginDb = Db;
        srv.Sessions[this] = 0;
    }
    public string CurrentDb => Db;

    void Open(string db)
    {
        var f = srv.FindDb(db) ?? throw new SqlError(4060, $"Cannot open database \"{db}\" requested by the login. The login failed.");
        conn?.Dispose();
        conn = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = f, Pooling = false, DefaultTimeout = 30 }.ToString());
        conn.Open();
        Db = Path.GetFileNameWithoutExtension(f);
        generation = srv.Generation.GetValueOrDefault(Db);
        Server.AddFunctions(conn, this);
        Exec("PRAGMA busy_timeout=10000");
        Exec("PRAGMA journal_mode=WAL");
        // The system views are built from sqlite_master: ids are SQLite rowids, and every object
        // that is not a table, view or trigger, indexes included, is listed with type 'K', where
        // SQL Server's sysobjects lists no indexes.
        Exec(@"CREATE TEMP VIEW sysobjects AS SELECT rowid AS id, name, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'trigger' THEN 'TR' ELSE 'K' END AS xtype,
               CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'trigger' THEN 'TR' ELSE 'K' END AS type, 1 AS uid FROM main.sqlite_master WHERE name NOT LIKE 'sqlite%'");
        Exec("CREATE TEMP VIEW sys_objects AS SELECT id AS object_id, name, xtype AS type, 1 AS schema_id FROM sysobjects");
        Exec("CREATE TEMP VIEW sys_tables AS SELECT id AS object_id, name, 1 AS schema_id, 'U' AS type FROM sysobjects WHERE xtype = 'U'");
        Exec("CREATE TEMP VIEW sys_views AS SELECT id AS object_id, name FROM sysobjects WHERE xtype = 'V'");
        Exec(@"CREATE TEMP VIEW sys_columns AS SELECT m.rowid AS object_id, CAST(p.name AS TEXT) AS name, p.cid + 1 AS column_id FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table'");
        Exec("CREATE TEMP VIEW syscolumns AS SELECT object_id AS id, name, column_id AS colid FROM sys_columns");
        Exec("CREATE TEMP VIEW INFORMATION_SCHEMA_TABLES AS SELECT db_name() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%'");
        Exec(@"CREATE TEMP VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT db_name() AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, CAST(p.name AS TEXT) AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION,
               p.dflt_value AS COLUMN_DEFAULT, CASE p.""notnull"" WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, lower(substr(p.type, 1, min(instr(p.type || '(', '('), instr(p.type || ' ', ' ')) - 1)) AS DATA_TYPE
               FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%'");
        colCache.Clear(); viewTypes.Clear(); tables = null; attached.Clear(); TranCount = 0;
    }
    void Exec(string sql) { using var c = conn.CreateCommand(); c.CommandText = sql; c.ExecuteNonQuery(); }

    public void Close() { srv.Sessions.TryRemove(this, out _); lock (this) { try { if (TranCount > 0) Exec("ROLLBACK"); } catch { } conn?.Dispose(); conn = null; } }

    /// <summary>A pooled connection taken again: back to the login's database, transaction dropped.</summary>
    public void Reset(bool full, TdsWriter w)
    {
        if (full && TranCount > 0) { try { Exec("ROLLBACK"); } catch { } TranCount = 0; }
        noCount = browse = fmtOnly = false;
        if (!string.Equals(Db, loginDb, StringComparison.OrdinalIgnoreCase) && TranCount == 0) Open(loginDb);
    }

    // ---------------------------------------------------------------- ISchema
    public bool IsDatabase(string name) => srv.FindDb(name) != null;
    public void Attach(string name)
    {
        if (attached.Contains(name)) return;
        Exec($"ATTACH DATABASE '{srv.FindDb(name).Replace("'", "''")}' AS {Translator.Q(name)}");
        attached.Add(name);
    }
    public bool IsTable(string name)
    {
        if (tables == null)
        {
            tables = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            using var c = conn.CreateCommand(); c.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table','view') UNION SELECT name FROM sqlite_temp_master WHERE type IN ('table','view')";
            using var r = c.ExecuteReader(); while (r.Read()) tables.Add(r.GetString(0));
        }
        return tables.Contains(name);
    }
    public SqlType ColumnType(string table, string column)
    {
        if (table.StartsWith("pragma_", StringComparison.OrdinalIgnoreCase) || table.StartsWith("sqlite_", StringComparison.OrdinalIgnoreCase)) return null;
        var cols = Columns(table);
        if (!cols.TryGetValue(column, out var ty)) return null;
        var t = SqlType.Parse(ty.type);
        // an IDENTITY column that is the primary key was made INTEGER PRIMARY KEY AUTOINCREMENT
        if (t != null && ty.type == "INTEGER" && ty.pk) t.Identity = true;
        return t ?? ViewColumnType(table, column);
    }

    /// <summary>A computed column of a view: the type of its expression in the view's SELECT.</summary>
    SqlType ViewColumnType(string view, string column)
    {
        if (!viewTypes.TryGetValue(view, out var types))
        {
            types = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
            viewTypes[view] = types;
            using var c = conn.CreateCommand();
            c.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'view' AND name = @n";
            c.Parameters.AddWithValue("@n", view);
            if (c.ExecuteScalar() is string sql)
            {
                var toks = Lexer.Lex(sql);
                int sel = toks.FindIndex(x => x.Is("SELECT"));
                if (sel >= 0)
                {
                    toks = toks.GetRange(sel, toks.Count - sel);
                    var items = SelectItems(toks, out _, out var names);
                    for (int i = 0; i < items.Count; i++)
                        if (names[i] != null && items[i].Count > 0) types[names[i]] = Types.FromExpr(items[i], this, toks);
                }
            }
        }
        return types.TryGetValue(column, out var ty) ? ty : null;
    }
    readonly Dictionary<string, Dictionary<string, SqlType>> viewTypes = new(StringComparer.OrdinalIgnoreCase);
    public List<string> ColumnNames(string table) => Columns(table).Keys.ToList();
    Dictionary<string, (string type, bool pk)> Columns(string table)
    {
        if (!colCache.TryGetValue(table, out var cols))
        {
            cols = new Dictionary<string, (string, bool)>(StringComparer.OrdinalIgnoreCase);
            using var c = conn.CreateCommand(); c.CommandText = "SELECT name, type, pk FROM pragma_table_info(@t)";
            c.Parameters.AddWithValue("@t", table);
            using (var r = c.ExecuteReader()) while (r.Read()) cols[r.GetString(0)] = (r.GetString(1), r.GetInt64(2) > 0);
            colCache[table] = cols;
        }
        return cols;
    }
    public object VarValue(string name) => vars != null && vars.TryGetValue(name, out var v) ? v : null;
    readonly Dictionary<string, SqlType> varTypes = new(StringComparer.OrdinalIgnoreCase);
    public SqlType VarType(string name) => varTypes.TryGetValue(name, out var t) ? t : null;
    void SchemaChanged() { colCache.Clear(); viewTypes.Clear(); tables = null; }

    // ---------------------------------------------------------------- transactions
    public void Begin(TdsWriter w)
    {
        if (TranCount == 0) { Exec("BEGIN"); WroteInTran = false; }
        TranCount++;
        w.EnvChangeBin(8, TranId, Array.Empty<byte>());
    }
    public void Commit(TdsWriter w)
    {
        if (TranCount == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        TranCount--;
        if (TranCount == 0) { Exec("COMMIT"); w.EnvChangeBin(9, Array.Empty<byte>(), TranId); }
    }
    public void Rollback(TdsWriter w)
    {
        if (TranCount == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        TranCount = 0;
        Exec("ROLLBACK"); SchemaChanged();
        w.EnvChangeBin(10, Array.Empty<byte>(), TranId);
    }

    // ---------------------------------------------------------------- batches
    TdsWriter w; bool rpc;
    void Done(int status, int curCmd, long count) => w.Done(rpc ? (byte)0xFF : (byte)0xFD, status | TdsWriter.MORE, curCmd, count);

    public void RunBatch(string sql, Dictionary<string, object> parameters, TdsWriter writer, bool isRpc)
    {
        w = writer; rpc = isRpc; vars = parameters; varTypes.Clear();
        int status = 0;
        if (srv.Generation.GetValueOrDefault(Db) != generation)
        {
            // the database was dropped (and maybe made again) by another session
            if (srv.FindDb(Db) != null) Open(Db);
            else { w.Message(true, 911, $"Database '{Db}' does not exist. Make sure that the name is entered correctly."); w.Done(rpc ? (byte)0xFE : (byte)0xFD, TdsWriter.ERROR, 0, 0); return; }
        }
        List<List<Tok>> stmts = null;
        int pos = 0;
        // SQLite locks the whole file for a writer, SQL Server only the rows it writes: a write outside a transaction
        // while another session's open transaction has written to this database runs on that session's connection, inside its
        // transaction, instead of waiting for it (the program writes stock through its main connection while an
        // import keeps its own transaction open).
        var own = conn;
        bool write = Regex.IsMatch(sql, @"^\s*(INSERT|UPDATE|DELETE)\b", RegexOptions.IgnoreCase);
        var holder = TranCount == 0 && write
            ? srv.Sessions.Keys.FirstOrDefault(o => o != this && o.TranCount > 0 && o.WroteInTran && string.Equals(o.Db, Db, StringComparison.OrdinalIgnoreCase)) : null;
        if (TranCount > 0 && write) WroteInTran = true;
        if (holder != null) Monitor.Enter(holder);
        try
        {
            // The write then belongs to the other session's transaction. If that session rolls
            // back, this write is undone with it, which SQL Server would not do to a separate
            // autocommit write.
            if (holder != null && holder.conn != null) conn = holder.conn;
            lock (this)
            {
                stmts = Lexer.Split(Lexer.Lex(sql));
                while (pos < stmts.Count) RunOne(stmts, ref pos, true);
            }
        }
        catch (Exception e)
        {
            // a statement the stand-in can't take also ends as an error the client sees
            if (e is not (SqlError or SqliteException or FormatException or InvalidCastException or ArgumentException or InvalidOperationException or OverflowException))
                Console.Error.WriteLine("stand-in: " + e);
            var (num, msg) = e is SqlError se ? (se.Number, se.Message) : Map(e.Message);
            Console.Error.WriteLine($"[{Db}] error {num}: {msg}\n   in: {sql.Trim()}" + (lastSql != null ? "\n   as: " + lastSql : ""));
            w.Message(true, num, msg);
            status = TdsWriter.ERROR;
        }
        finally { conn = own; if (holder != null) Monitor.Exit(holder); }
        if (rpc) { w.B(0x79); w.I32(status == 0 ? 0 : -6); w.Done(0xFE, status, 0, 0); }
        else w.Done(0xFD, status, 0, 0);
        lastSql = null;
    }
    string lastSql;

    static (int, string) Map(string m)
    {
        m = m.Replace("SQLite Error 1: ", "").Replace("SQLite Error 19: ", "").Trim('\'', ' ', '.');
        if (m.StartsWith("no such table: ")) return (208, $"Invalid object name '{m[15..]}'.");
        if (m.StartsWith("no such column: ")) return (207, $"Invalid column name '{m[16..]}'.");
        if (m.StartsWith("UNIQUE constraint failed")) return (2627, $"Violation of PRIMARY KEY constraint. Cannot insert duplicate key ({m[25..]}).");
        if (m.StartsWith("NOT NULL constraint failed: ")) return (515, $"Cannot insert the value NULL into column '{m[28..]}'; column does not allow nulls. INSERT fails.");
        if (m.Contains("already exists")) return (2714, "There is already an object named " + m.Replace("table ", "").Replace(" already exists", "") + " in the database.");
        if (m.Contains("syntax error")) return (102, "Incorrect syntax: " + m + ".");
        return (50000, m);
    }

    void RunOne(List<List<Tok>> st, ref int pos, bool exec)
    {
        var s = st[pos];
        if (s[0].Is("BEGIN") && s.Count == 1)
        {
            pos++;
            while (pos < st.Count && !(st[pos].Count == 1 && st[pos][0].Is("END"))) RunOne(st, ref pos, exec);
            pos++;
            return;
        }
        if (s[0].Is("IF"))
        {
            bool c = exec && Condition(s.GetRange(1, s.Count - 1));
            pos++;
            if (pos < st.Count) RunOne(st, ref pos, exec && c);
            if (pos < st.Count && st[pos].Count == 1 && st[pos][0].Is("ELSE")) { pos++; if (pos < st.Count) RunOne(st, ref pos, exec && !c); }
            return;
        }
        pos++;
        if (exec) Statement(s);
    }

    bool Condition(List<Tok> cond)
    {
        var t = Lexer.Lex("SELECT CASE WHEN"); t.AddRange(cond); t.AddRange(Lexer.Lex("THEN 1 ELSE 0 END"));
        var rows = Query(Translator.Rewrite(t, this), out _);
        return rows.Count > 0 && Convert.ToInt64(rows[0][0]) == 1;
    }

    static string Name(Tok t) => t.T;

    void Statement(List<Tok> s)
    {
        string k = s[0].U, k2 = s.Count > 1 ? s[1].U : "";
        switch (k)
        {
            case "USE":
                {
                    string old = Db; Open(Name(s[1]));
                    w.EnvChange(1, Db, old);
                    w.Message(false, 5701, $"Changed database context to '{Db}'.", 0);
                    Done(0, 0, 0); return;
                }
            // PRINT sends no message to the client, and RETURN ends only itself: the following
            // statements of the batch still run, where in SQL Server RETURN ends the batch.
            case "GO": case "PRINT": case "RETURN": Done(0, 0, 0); return;
            case "BEGIN": Begin(w); Done(0, 0, 0); return;
            case "COMMIT": Commit(w); Done(0, 0, 0); return;
            case "ROLLBACK": Rollback(w); Done(0, 0, 0); return;
            // SAVE TRANSACTION does nothing, and ROLLBACK ignores a savepoint name and rolls back
            // the whole transaction, where SQL Server would roll back only to the savepoint.
            case "SAVE": Done(0, 0, 0); return;
            // SET options other than NOCOUNT, NO_BROWSETABLE and FMTONLY, such as DATEFIRST,
            // LANGUAGE or XACT_ABORT, are accepted and ignored.
            case "SET":
                if (s.Count > 1 && s[1].K == TK.Var)
                {
                    var e = s.GetRange(3, s.Count - 3);
                    var t = Lexer.Lex("SELECT"); t.AddRange(e);
                    var rows = Query(Translator.Rewrite(t, this), out _);
                    // A variable that was never declared is assigned here without the error 137
                    // that SQL Server would raise.
                    vars[s[1].T] = rows.Count > 0 ? rows[0][0] : null;
                }
                else if (k2 == "NOCOUNT") noCount = s.Count > 2 && s[2].Is("ON");
                else if (k2 == "NO_BROWSETABLE") browse = s.Count > 2 && s[2].Is("ON");
                else if (k2 == "FMTONLY") fmtOnly = s.Count > 2 && s[2].Is("ON");
                Done(0, 0, 0); return;
            case "DECLARE":
                foreach (var part in Translator.SplitTop(s, 1, s.Count))
                {
                    if (part.Count == 0 || part[0].K != TK.Var) continue;
                    object v = null;
                    int eq = part.FindIndex(x => x.IsSym("="));
                    if (eq > 0)
                    {
                        var t = Lexer.Lex("SELECT"); t.AddRange(part.GetRange(eq + 1, part.Count - eq - 1));
                        var rows = Query(Translator.Rewrite(t, this), out _);
                        v = rows.Count > 0 ? rows[0][0] : null;
                    }
                    vars[part[0].T] = v;
                    int te = eq > 0 ? eq : part.Count;
                    varTypes[part[0].T] = SqlType.Parse(Lexer.Join(part.GetRange(1, te - 1)).Replace("\"", "").Replace(" ", ""));
                }
                Done(0, 0, 0); return;
            case "EXEC": case "EXECUTE":
                throw new SqlError(2812, $"Could not find stored procedure '{(s.Count > 1 ? s[1].T : "")}'.");
            case "TRUNCATE":
                {
                    // TRUNCATE runs as a DELETE, so an IDENTITY column made AUTOINCREMENT keeps
                    // counting from its last value, whereas SQL Server's TRUNCATE resets the
                    // identity seed.
                    var t = Lexer.Lex("DELETE FROM"); t.AddRange(s.GetRange(2, s.Count - 2));
                    Execute(Translator.Rewrite(t, this), 0xC4, false); return;
                }
            // the SQLite files keep no transaction log of their own: emptying it and shrinking leave them as they are
            case "BACKUP" when k2 == "LOG": Done(0, 0, 0); return;
            case "DBCC" when k2 is "SHRINKDATABASE" or "SHRINKFILE": Done(0, 0, 0); return;
            // BACKUP replaces any file at the path with a copy of the database and ignores WITH
            // options, whereas SQL Server appends a new backup set to an existing file unless told
            // WITH INIT. RESTORE likewise ignores its options and copies the file over the
            // database.
            case "BACKUP": Backup(s, true); Done(0, 0, 0); return;
            case "RESTORE": Backup(s, false); Done(0, 0, 0); return;
        }
        if (k == "CREATE" && k2 == "DATABASE")
        {
            string n = Name(s[2]);
            if (srv.FindDb(n) != null) throw new SqlError(1801, $"Database '{n}' already exists. Choose a different database name.");
            srv.CreateDb(n); Done(0, 0, 0); return;
        }
        if (k == "DROP" && k2 == "DATABASE")
        {
            int at = 2;
            bool ifExists = s.Count > 3 && s[2].Is("IF") && s[3].Is("EXISTS");
            if (ifExists) at = 4;
            for (; at < s.Count; at++)
            {
                if (s[at].IsSym(",")) continue;
                string n = Name(s[at]); var f = srv.FindDb(n);
                if (f == null) { if (ifExists) continue; throw new SqlError(3701, $"Cannot drop the database '{n}', because it does not exist or you do not have permission."); }
                // Only this session's own database is checked. Other sessions on it are not
                // refused, as SQL Server would refuse them; they find it gone or renewed through
                // Generation at their next batch.
                if (string.Equals(n, Db, StringComparison.OrdinalIgnoreCase)) throw new SqlError(3702, $"Cannot drop database \"{n}\" because it is currently in use.");
                SqliteConnection.ClearAllPools();
                foreach (var x in new[] { f, f + "-wal", f + "-shm" }) if (File.Exists(x)) File.Delete(x);
                srv.Generation.AddOrUpdate(n, 1, (_, g) => g + 1);
            }
            Done(0, 0, 0); return;
        }
        if (k == "CREATE" && (k2 == "TABLE"))
        {
            foreach (var q in Translator.CreateTable(s, this)) { lastSql = q; Exec(q); }
            SchemaChanged(); Done(0, 0, 0); return;
        }
        if (k == "CREATE" && (k2 is "PROCEDURE" or "PROC" or "FUNCTION" or "TRIGGER"))
            throw new SqlError(50000, $"CREATE {k2} is not supported by the SQL Server stand-in.");
        if (k == "CREATE")
        {
            // CREATE [UNIQUE] [NON]CLUSTERED INDEX ... / CREATE VIEW
            var t = s.Where(x => !x.Is("CLUSTERED") && !x.Is("NONCLUSTERED")).ToList();
            // CLUSTERED and NONCLUSTERED are dropped, and below, INCLUDE and WITH clauses are cut
            // off: the index becomes a plain SQLite index with no included columns or options.
            int on = t.FindIndex(x => x.Is("INDEX"));
            if (on >= 0)
            {
                int close = t.FindLastIndex(x => x.IsSym(")"));
                int incl = t.FindIndex(x => x.Is("INCLUDE") || x.Is("WITH"));
                int end = incl > 0 ? incl : close + 1;
                var idx = t.GetRange(0, Math.Min(end, t.Count));
                Execute(Translator.Rewrite(idx, this), 0, false); SchemaChanged(); return;
            }
            Execute(Translator.Rewrite(t, this), 0, false); SchemaChanged(); return;
        }
        if (k == "ALTER" && k2 == "TABLE") { AlterTable(s); SchemaChanged(); Done(0, 0, 0); return; }
        if (k == "DROP")
        {
            var t = s.ToList();
            if (k2 == "INDEX")
            {
                int on = t.FindIndex(x => x.Is("ON")); if (on > 0) t = t.GetRange(0, on);
                if (t.Count >= 5 && t[3].IsSym(".")) t.RemoveRange(2, 2);
            }
            Execute(Translator.Rewrite(t, this), 0, false); SchemaChanged(); return;
        }
        // SELECT @v = expr, ... FROM ...
        if (k == "SELECT" && s.Count > 2 && s[1].K == TK.Var && s[2].IsSym("="))
        {
            int from = -1, depth = 0;
            for (int i = 0; i < s.Count; i++) { if (s[i].IsSym("(")) depth++; else if (s[i].IsSym(")")) depth--; else if (depth == 0 && s[i].Is("FROM")) { from = i; break; } }
            int end = from < 0 ? s.Count : from;
            var items = Translator.SplitTop(s, 1, end);
            var names = new List<string>(); var t = new List<Tok> { new Tok(TK.Word, "SELECT") };
            foreach (var it in items)
            {
                if (t.Count > 1) t.Add(new Tok(TK.Sym, ",", false));
                names.Add(it[0].T); t.AddRange(it.GetRange(2, it.Count - 2));
            }
            if (from >= 0) t.AddRange(s.GetRange(from, s.Count - from));
            var rows = Query(Translator.Rewrite(t, this), out _);
            if (rows.Count > 0) for (int i = 0; i < names.Count; i++) vars[names[i]] = rows[^1][i];
            Done(0, 0, 0); return;
        }
        int cmd = k switch { "INSERT" => 0xC3, "UPDATE" => 0xC5, "DELETE" => 0xC4, "SELECT" => 0xC1, _ => 0 };
        if (fmtOnly && k != "SELECT") { Done(0, 0, 0); return; }
        Execute(Translator.Rewrite(s, this), cmd, true);
    }

    void AlterTable(List<Tok> s)
    {
        string table = s[2].T; int k = 3;
        while (k + 1 < s.Count && s[k].IsSym(".")) { table = s[k + 1].T; k += 2; }
        if (k >= s.Count) return;
        if (s[k].Is("WITH")) k += 2; // WITH CHECK / NOCHECK
        if (s[k].Is("ADD") && k + 1 < s.Count && !(s[k + 1].Is("CONSTRAINT") || s[k + 1].Is("PRIMARY") || s[k + 1].Is("FOREIGN") || s[k + 1].Is("UNIQUE") || s[k + 1].Is("CHECK")))
        {
            foreach (var p in Translator.SplitTop(s, k + 1, s.Count))
            {
                if (p.Count == 0) continue;
                if (p[0].Is("COLUMN")) p.RemoveAt(0);
                var (name, decl, rest, ident, _, _) = Translator.ColumnDef(p, this);
                // NOT NULL without DEFAULT is dropped, so the new column allows nulls, where SQL
                // Server keeps NOT NULL and refuses the statement on a table that has rows.
                if (rest.Contains(" NOT NULL") && !rest.Contains(" DEFAULT")) rest = rest.Replace(" NOT NULL", "");
                lastSql = $"ALTER TABLE {Translator.Q(table)} ADD COLUMN {Translator.Q(name)} {decl}{rest}";
                Exec(lastSql);
            }
            return;
        }
        if (s[k].Is("DROP") && k + 1 < s.Count && !s[k + 1].Is("CONSTRAINT"))
        {
            int at = s[k + 1].Is("COLUMN") ? k + 2 : k + 1;
            foreach (var p in Translator.SplitTop(s, at, s.Count))
                if (p.Count > 0) { lastSql = $"ALTER TABLE {Translator.Q(table)} DROP COLUMN {Translator.Q(p[0].T)}"; Exec(lastSql); }
            return;
        }
        // ADD CONSTRAINT / DROP CONSTRAINT / ALTER COLUMN: SQLite keeps no such constraints and its
        // columns take any value, so the table stays as it is.
    }

    void Backup(List<Tok> s, bool backup)
    {
        string db = Name(s[2]);
        int eq = s.FindIndex(x => x.IsSym("="));
        if (eq < 0 || eq + 1 >= s.Count) throw new SqlError(102, "Incorrect syntax near 'DISK'.");
        var pt = s[eq + 1];
        string path = pt.K == TK.Var ? VarValue(pt.T) as string : pt.T;
        if (string.IsNullOrEmpty(path)) throw new SqlError(3201, "Cannot open backup device ''.");
        // The program joins folder and file with "\" (dlgCopiasSeguridad): on this machine that is "/".
        if (Path.DirectorySeparatorChar == '/') path = path.Replace('\\', '/');
        var f = srv.FindDb(db);
        if (backup)
        {
            if (f == null) throw new SqlError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
            if (File.Exists(path)) File.Delete(path);
            using var src = new SqliteConnection("Data Source=" + f + ";Pooling=False");
            using var dst = new SqliteConnection("Data Source=" + path + ";Pooling=False");
            src.Open(); dst.Open();
            src.BackupDatabase(dst);
        }
        else
        {
            if (!File.Exists(path)) throw new SqlError(3201, $"Cannot open backup device '{path}'. Operating system error 2(The system cannot find the file specified.).");
            // Only this session is checked: a RESTORE copies over a database that another session
            // has open, which SQL Server refuses without exclusive access.
            if (string.Equals(db, Db, StringComparison.OrdinalIgnoreCase)) throw new SqlError(3102, $"RESTORE cannot process database '{db}' because it is in use by this session.");
            if (f == null) { srv.CreateDb(db); f = srv.FindDb(db); }
            SqliteConnection.ClearAllPools();
            using var src = new SqliteConnection("Data Source=" + path + ";Pooling=False;Mode=ReadOnly");
            using var dst = new SqliteConnection("Data Source=" + f + ";Pooling=False");
            src.Open(); dst.Open();
            src.BackupDatabase(dst);
        }
    }

    SqliteCommand Command(List<Tok> t)
    {
        if (t.Any(x => x.Is("sysdatabases")))
        {
            Exec("CREATE TEMP TABLE IF NOT EXISTS sysdatabases (name TEXT COLLATE TSQL, dbid INTEGER, filename TEXT)");
            Exec("DELETE FROM sysdatabases");
            // Database ids are numbered from 1 upward in alphabetical order on every query. An id
            // can therefore change as databases are created or dropped, and master need not be 1,
            // unlike SQL Server's fixed ids.
            int id = 1;
            foreach (var d in srv.Databases())
            {
                using var ins = conn.CreateCommand(); ins.CommandText = "INSERT INTO sysdatabases VALUES (@n, @i, @f)";
                ins.Parameters.AddWithValue("@n", d); ins.Parameters.AddWithValue("@i", id++); ins.Parameters.AddWithValue("@f", srv.FindDb(d));
                ins.ExecuteNonQuery();
            }
        }
        var c = conn.CreateCommand();
        c.CommandText = lastSql = Lexer.Join(t);
        foreach (var x in t)
            if (x.K == TK.Var && !c.Parameters.Contains(x.T))
            {
                if (!vars.TryGetValue(x.T, out var v)) throw new SqlError(137, $"Must declare the scalar variable \"{x.T}\".");
                c.Parameters.AddWithValue(x.T, Values.In(v));
            }
        return c;
    }

    List<object[]> Query(List<Tok> t, out SqliteDataReader schema)
    {
        schema = null;
        using var c = Command(t);
        using var r = c.ExecuteReader();
        var rows = new List<object[]>();
        while (r.Read()) { var a = new object[r.FieldCount]; r.GetValues(a); for (int i = 0; i < a.Length; i++) if (a[i] is DBNull) a[i] = null; rows.Add(a); }
        return rows;
    }

    void Execute(List<Tok> t, int curCmd, bool counts)
    {
        using var c = Command(t);
        using var r = c.ExecuteReader();
        if (r.FieldCount == 0)
        {
            int n = r.RecordsAffected;
            if (curCmd == 0 || !counts || noCount) Done(0, curCmd, 0); else Done(TdsWriter.COUNT, curCmd, Math.Max(0, n));
            if (curCmd == 0) SchemaChanged();
            return;
        }
        var decl = new SqlType[r.FieldCount];
        var bases = new (string table, string col)[r.FieldCount];
        try
        {
            var sch = r.GetColumnSchema();
            for (int i = 0; i < r.FieldCount; i++)
                if (!string.IsNullOrEmpty(sch[i].BaseTableName) && !string.IsNullOrEmpty(sch[i].BaseColumnName) && IsTable(sch[i].BaseTableName))
                {
                    decl[i] = ColumnType(sch[i].BaseTableName, sch[i].BaseColumnName);
                    if (decl[i] != null) bases[i] = (sch[i].BaseTableName, sch[i].BaseColumnName);
                }
        }
        catch (Exception ex) { Console.Error.WriteLine("schema: " + ex.Message); }
        var rows = new List<object[]>();
        while (r.Read()) { var a = new object[r.FieldCount]; r.GetValues(a); for (int i = 0; i < a.Length; i++) if (a[i] is DBNull) a[i] = null; rows.Add(a); }
        var cols = new List<(string, SqlType)>();
        var items = SelectItems(t, out var aliased);
        int known = items == null ? 0 : items.FindIndex(x => x.Count > 0 && x[^1].IsSym("*"));
        if (items != null && known < 0) known = items.Count == r.FieldCount ? items.Count : 0;
        for (int i = 0; i < r.FieldCount; i++)
        {
            var item = i < known ? items[i] : null;
            var ty = decl[i] ?? (item == null ? ByName(r.GetName(i), t) : null) ?? Types.Infer(item, rows, i, this, t);
            // SQL Server leaves a computed column without alias unnamed
            bool computed = item != null && !aliased[i] && !(item.All(x => x.IsName || x.IsSym(".")));
            // SQLite names the columns of a parenthesized join it made a subquery of "Nombre:2"; SQL Server keeps "Nombre"
            string name = System.Text.RegularExpressions.Regex.Replace(r.GetName(i), @"^(.+):\d+$", "$1");
            cols.Add((computed ? "" : name, ty));
        }
        w.ColMetadata(cols);
        if (browse) BrowseInfo(cols, bases);
        if (fmtOnly) rows.Clear();
        foreach (var row in rows)
        {
            var o = new object[row.Length];
            for (int i = 0; i < row.Length; i++) o[i] = Values.Out(cols[i].Item2, row[i]);
            w.Row(cols, o);
        }
        Done(noCount ? 0 : TdsWriter.COUNT, 0xC1, rows.Count);
    }

    SqlType ByName(string column, List<Tok> t)
    {
        foreach (var x in t) if (x.IsName && IsTable(x.T)) { var ty = ColumnType(x.T, column); if (ty != null) return ty; }
        return null;
    }

    /// <summary>Browse mode (SqlCommandBuilder, KeyInfo): the base table and key of each column.</summary>
    void BrowseInfo(List<(string name, SqlType type)> cols, (string table, string col)[] bases)
    {
        var tabs = bases.Where(b => b.table != null).Select(b => b.table).Distinct(StringComparer.OrdinalIgnoreCase).ToList();
        var tw = new List<byte>();
        foreach (var t in tabs) { tw.Add(1); tw.Add((byte)t.Length); tw.Add((byte)(t.Length >> 8)); tw.AddRange(System.Text.Encoding.Unicode.GetBytes(t)); }
        w.B(0xA4); w.U16(tw.Count); w.Bytes(tw.ToArray());
        var cw = new List<byte>();
        for (int i = 0; i < cols.Count; i++)
        {
            var (t, c) = bases[i];
            int ti = t == null ? 0 : tabs.FindIndex(x => x.Equals(t, StringComparison.OrdinalIgnoreCase)) + 1;
            byte status = (byte)(t == null ? 0x04 : 0);
            if (t != null && Columns(t).TryGetValue(c, out var info) && info.pk) status |= 0x08;
            bool diff = t != null && !c.Equals(cols[i].name, StringComparison.Ordinal);
            if (diff) status |= 0x20;
            cw.Add((byte)(i + 1)); cw.Add((byte)ti); cw.Add(status);
            if (diff) { cw.Add((byte)c.Length); cw.AddRange(System.Text.Encoding.Unicode.GetBytes(c)); }
        }
        w.B(0xA5); w.U16(cw.Count); w.Bytes(cw.ToArray());
    }

    /// <summary>The items of the first SELECT's column list, or null.</summary>
    static List<List<Tok>> SelectItems(List<Tok> t, out List<bool> aliased) => SelectItems(t, out aliased, out _);
    internal static List<List<Tok>> SelectItems(List<Tok> t, out List<bool> aliased, out List<string> names)
    {
        aliased = new List<bool>(); names = new List<string>();
        int sel = t.FindIndex(x => x.Is("SELECT"));
        if (sel < 0) return null;
        int depth = 0, end = t.Count;
        for (int i = sel + 1; i < t.Count; i++)
        {
            if (t[i].IsSym("(")) depth++; else if (t[i].IsSym(")")) depth--;
            else if (depth == 0 && (t[i].Is("FROM") || t[i].Is("UNION") || t[i].Is("WHERE") || t[i].Is("ORDER") || t[i].Is("GROUP") || t[i].Is("LIMIT") || t[i].Is("INTO"))) { end = i; break; }
        }
        int b = sel + 1;
        if (b < end && (t[b].Is("DISTINCT") || t[b].Is("ALL"))) b++;
        var items = Translator.SplitTop(t, b, end);
        foreach (var it in items)
        {
            // drop the alias: "expr AS name" or "expr name"
            int d = 0, asAt = -1;
            for (int i = 0; i < it.Count; i++) { if (it[i].IsSym("(")) d++; else if (it[i].IsSym(")")) d--; else if (d == 0 && it[i].Is("AS")) asAt = i; }
            int before = it.Count;
            names.Add(it.Count == 0 ? null : asAt > 0 && asAt + 1 < it.Count ? it[asAt + 1].T : it[^1].IsName || it[^1].K == TK.Str ? it[^1].T : null);
            if (asAt > 0) it.RemoveRange(asAt, it.Count - asAt);
            else if (it.Count >= 2 && (it[^1].IsName || it[^1].K == TK.Str) && !it[^2].IsSym(".") && !it[^1].Is("END") && it[^2].K != TK.Sym) it.RemoveAt(it.Count - 1);
            else if (it.Count >= 2 && (it[^1].IsName || it[^1].K == TK.Str) && it[^2].IsSym(")")) it.RemoveAt(it.Count - 1);
            else if (it.Count >= 3 && it[0].IsName && it[1].IsSym("=")) { it.RemoveRange(0, 2); before = it.Count + 1; }
            aliased.Add(it.Count != before);
        }
        return items;
    }
}

/// <summary>Result column types: the declared type where SQLite knows it, else inferred.</summary>
static class Types
{
    public static SqlType Infer(List<Tok> e, List<object[]> rows, int i, ISchema db, List<Tok> all)
    {
        SqlType fromExpr = e != null && e.Count > 0 ? FromExpr(e, db, all) : null;
        if (fromExpr != null) return fromExpr;
        bool anyReal = false, anyInt = false, anyText = false, anyBlob = false; long maxAbs = 0; int maxLen = 0;
        foreach (var row in rows)
        {
            switch (row[i])
            {
                case long l: anyInt = true; maxAbs = Math.Max(maxAbs, l == long.MinValue ? long.MaxValue : Math.Abs(l)); break;
                case double: anyReal = true; break;
                case string s: anyText = true; maxLen = Math.Max(maxLen, s.Length); break;
                case byte[]: anyBlob = true; break;
            }
        }
        if (anyBlob) return new SqlType("varbinary", -1);
        // Text whose type can't be found is reported as nvarchar(4000), or as nvarchar(max) once a
        // value passes 4000 characters, whatever the lengths of the values.
        if (anyText) return new SqlType("nvarchar", maxLen > 4000 ? -1 : 4000);
        if (anyReal) return new SqlType("float");
        if (anyInt) return new SqlType(maxAbs > int.MaxValue ? "bigint" : "int");
        return new SqlType("int");
    }

    internal static SqlType FromExpr(List<Tok> e, ISchema db, List<Tok> all)
    {
        var f = e[0];
        // A string literal is reported as nvarchar(4000) whatever its length, where SQL Server
        // types 'abc' as varchar(3).
        if (e.Count == 1 && f.K == TK.Str) return new SqlType("nvarchar", 4000);
        if (e.Count == 1 && f.K == TK.Num) return f.T.Contains('.') ? SqlType.Dec(Math.Max(f.T.Length - 1, 1), f.T.Length - f.T.IndexOf('.') - 1) : new SqlType("int");
        if (f.T == "last_insert_rowid()" || (e.Count > 3 && e[1].Is("SELECT") && e[2].Is("max") && e[4].Is("rowid"))) return SqlType.Dec(38, 0);
        if (f.Is("NEWID")) return new SqlType("uniqueidentifier");
        if (e.Count == 1 && f.K == TK.Var) return db.VarType(f.T) ?? ForValue(db.VarValue(f.T));
        if (f.K == TK.Word && e.Count > 1 && e[1].IsSym("("))
        {
            switch (f.U)
            {
                case "COUNT": case "LEN": case "YEAR": case "MONTH": case "DAY": case "DATEDIFF": case "DATEPART": case "CHARINDEX": case "DATALENGTH": case "ISNUMERIC": case "ISDATE":
                    return new SqlType("int");
                case "GETDATE": case "DATEADD": case "GETUTCDATE": case "SYSDATETIME": return new SqlType("datetime");
                case "TSQL_CONVERT": if (e.Count > 2 && e[2].K == TK.Str) return SqlType.Parse(e[2].T); break;
                case "T_LEFT": case "T_RIGHT": case "SUBSTRING": case "SUBSTR": case "UPPER": case "LOWER": case "LTRIM": case "RTRIM": case "REPLACE": case "STR": case "DATENAME":
                    return new SqlType("nvarchar", 4000);
                case "SUM": case "MAX": case "MIN": case "AVG": case "IFNULL": case "COALESCE": case "ABS": case "ROUND": case "FLOOR": case "CEILING":
                    {
                        int close = e.Count - 1;
                        var inner = e.GetRange(2, Math.Max(0, close - 2));
                        int comma = -1, d = 0;
                        for (int k = 0; k < inner.Count; k++) { if (inner[k].IsSym("(")) d++; else if (inner[k].IsSym(")")) d--; else if (d == 0 && inner[k].IsSym(",")) { comma = k; break; } }
                        if (comma >= 0) inner = inner.GetRange(0, comma);
                        if (inner.Count > 0 && inner[0].Is("DISTINCT")) inner.RemoveAt(0);
                        var t = inner.Count > 0 ? FromExpr(inner, db, all) : null;
                        if (t != null && t.Name is "bit" or "smallint" or "tinyint" && f.U is "SUM" or "AVG") return new SqlType("int");
                        if (t != null && t.Name == "decimal" && f.U == "SUM") return SqlType.Dec(38, t.Scale);
                        if (t != null && t.Name == "decimal" && f.U == "AVG") return SqlType.Dec(38, Math.Max((int)t.Scale, 6));
                        if (t != null) return t;
                        break;
                    }
            }
        }
        if (f.Is("CASE"))
        {
            // the branch results (each up to the next WHEN, ELSE or END of this CASE), by SQL Server's type precedence
            SqlType top = null; int depth = 0, cases = 0;
            string[] order = { "nvarchar", "varbinary", "uniqueidentifier", "bit", "tinyint", "smallint", "int", "bigint", "decimal", "real", "float", "datetime" };
            for (int k = 1; k + 1 < e.Count; k++)
            {
                if (e[k].IsSym("(")) depth++; else if (e[k].IsSym(")")) depth--; else if (e[k].Is("CASE")) cases++; else if (e[k].Is("END") && cases > 0) cases--;
                if (depth != 0 || cases != 0 || !(e[k].Is("THEN") || e[k].Is("ELSE"))) continue;
                int j = k + 1, d = 0, c = 0;
                for (; j < e.Count; j++)
                {
                    if (e[j].IsSym("(")) d++; else if (e[j].IsSym(")")) d--; else if (e[j].Is("CASE")) c++;
                    else if (d == 0 && c == 0 && (e[j].Is("WHEN") || e[j].Is("ELSE") || e[j].Is("END"))) break;
                    else if (e[j].Is("END")) c--;
                }
                var r = e[k + 1].Is("NULL") || j == k + 1 ? null : FromExpr(e.GetRange(k + 1, j - k - 1), db, all);
                if (r != null && (top == null || Array.IndexOf(order, r.Name) > Array.IndexOf(order, top.Name))) top = r;
            }
            return top;
        }
        // a column reference (possibly qualified)
        if (e.All(x => x.IsName || x.IsSym(".")) && e[^1].IsName) return ColumnOf(e[^1].T, db, all);
        // arithmetic over columns: decimal if any decimal column takes part
        SqlType best = null;
        foreach (var x in e)
        {
            if (!x.IsName) continue;
            var t = ColumnOf(x.T, db, all);
            if (t == null) continue;
            if (t.Name == "datetime" && e.Any(y => y.IsSym("-"))) return null;
            if (t.IsString && e.Any(y => y.IsSym("||"))) return new SqlType("nvarchar", 4000);
            if (t.Name == "decimal") best = SqlType.Dec(38, Math.Max(best?.Name == "decimal" ? best.Scale : 0, t.Scale));
            else if (t.Name is "float" or "real" && best == null) best = new SqlType("float");
        }
        if (e.Any(y => y.IsSym("||"))) return new SqlType("nvarchar", 4000);
        return best;
    }

    static SqlType ForValue(object v) => v switch
    {
        string => new SqlType("nvarchar", 4000), long => new SqlType("bigint"), int => new SqlType("int"), short => new SqlType("smallint"), byte => new SqlType("tinyint"), bool => new SqlType("bit"),
        decimal => SqlType.Dec(38, 4), double => new SqlType("float"), DateTime => new SqlType("datetime"), byte[] => new SqlType("varbinary", -1), _ => null
    };

    static SqlType ColumnOf(string col, ISchema db, List<Tok> all)
    {
        foreach (var x in all)
            if (x.IsName && db.IsTable(x.T))
            {
                var t = db.ColumnType(x.T, col);
                if (t != null) return t;
            }
        return null;
    }
}

// Replaces SQL Server's T-SQL dialect for the stand-in: cuts a batch into tokens and statements and
// rewrites the T-SQL the program sends into SQLite SQL ([names], dbo., TOP n, N'..', ISNULL,
// CAST/CONVERT, DATEDIFF/DATEADD, string +, dd/MM/yyyy date literals, CREATE TABLE with IDENTITY).
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

/// <summary>
/// Lexer turns a T-SQL batch into tokens and Split groups them into statements. Translator.Rewrite
/// copies a statement's tokens and runs them through a fixed series of passes: names, functions,
/// collations, joins, TOP, string + and literal coercion. These passes read table, column and
/// variable facts through ISchema, and Lexer.Join prints the result as SQLite text. CreateTable and
/// ColumnDef turn a CREATE TABLE into SQLite statements, using an AUTOINCREMENT key, a trigger or
/// an sqlite_sequence row in place of IDENTITY. Tokens that no pass recognises are passed on as
/// they were written.
/// </summary>
enum TK { Word, QName, Str, Num, Var, Sym }

class Tok
{
    public TK K;
    public string T;
    public bool Sp;
    public Tok(TK k, string t, bool sp = true) { K = k; T = t; Sp = sp; }
    public bool Is(string w) => (K == TK.Word) && string.Equals(T, w, StringComparison.OrdinalIgnoreCase);
    public bool IsSym(string s) => K == TK.Sym && T == s;
    public bool IsName => K == TK.Word || K == TK.QName;
    public bool IsNamed(string n) => IsName && string.Equals(T, n, StringComparison.OrdinalIgnoreCase);
    public string U => T.ToUpperInvariant();
    public override string ToString() => K switch
    {
        TK.QName => "\"" + T.Replace("\"", "\"\"") + "\"",
        TK.Str => "'" + T.Replace("'", "''") + "'",
        TK.Word when T.StartsWith('#') => "\"" + T + "\"",
        _ => T
    };
}

static class Lexer
{
    public static List<Tok> Lex(string s)
    {
        var r = new List<Tok>();
        int i = 0; bool sp = true;
        while (i < s.Length)
        {
            char c = s[i];
            if (char.IsWhiteSpace(c)) { sp = true; i++; continue; }
            if (c == '-' && i + 1 < s.Length && s[i + 1] == '-') { while (i < s.Length && s[i] != '\n') i++; sp = true; continue; }
            if (c == '/' && i + 1 < s.Length && s[i + 1] == '*')
            {
                int e = s.IndexOf("*/", i + 2, StringComparison.Ordinal);
                i = e < 0 ? s.Length : e + 2; sp = true; continue;
            }
            Tok t;
            // Square brackets and double quotes both give a name, as in SQL Server with
            // QUOTED_IDENTIFIER on. With that setting off, SQL Server reads "..." as a string.
            if (c == '[' || c == '"')
            {
                char close = c == '[' ? ']' : '"';
                var sb = new StringBuilder(); i++;
                while (i < s.Length)
                {
                    if (s[i] == close) { if (i + 1 < s.Length && s[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                t = new Tok(TK.QName, sb.ToString());
            }
            else if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < s.Length && s[i + 1] == '\''))
            {
                if (c != '\'') i++;
                var sb = new StringBuilder(); i++;
                while (i < s.Length)
                {
                    if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                t = new Tok(TK.Str, sb.ToString());
            }
            else if (char.IsDigit(c) || (c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1])))
            {
                int b = i;
                while (i < s.Length && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                if (i < s.Length && (s[i] == 'e' || s[i] == 'E') && i + 1 < s.Length && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+'))
                { i += 2; while (i < s.Length && char.IsDigit(s[i])) i++; }
                t = new Tok(TK.Num, s.Substring(b, i - b));
            }
            else if (c == '@')
            {
                int b = i; i++;
                if (i < s.Length && s[i] == '@') i++;
                while (i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '$' || s[i] == '@')) i++;
                t = new Tok(TK.Var, s.Substring(b, i - b));
            }
            else if (char.IsLetter(c) || c == '_' || c == '#')
            {
                int b = i;
                while (i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '$')) i++;
                t = new Tok(TK.Word, s.Substring(b, i - b));
            }
            else
            {
                string two = i + 1 < s.Length ? s.Substring(i, 2) : "";
                if (two is "<=" or ">=" or "<>" or "!=" or "!<" or "!>" or "||" or "+=" or "-=") { t = new Tok(TK.Sym, two); i += 2; }
                else { t = new Tok(TK.Sym, c.ToString()); i++; }
            }
            t.Sp = sp; sp = false;
            r.Add(t);
        }
        return r;
    }

    public static string Join(IEnumerable<Tok> toks)
    {
        var sb = new StringBuilder();
        foreach (var t in toks)
        {
            // a literal turned into a number ('False'GROUP -> 0 GROUP) must not run into the next word
            string s = t.ToString();
            if (sb.Length > 0 && (t.Sp || (s.Length > 0 && (char.IsLetterOrDigit(s[0]) || s[0] == '_')
                && (char.IsLetterOrDigit(sb[sb.Length - 1]) || sb[sb.Length - 1] == '_')))) sb.Append(' ');
            sb.Append(s);
        }
        return sb.ToString();
    }

    static readonly HashSet<string> Starters = new(StringComparer.OrdinalIgnoreCase)
    { "SELECT","INSERT","UPDATE","DELETE","CREATE","DROP","ALTER","USE","BACKUP","RESTORE","BEGIN","COMMIT","ROLLBACK",
      "SAVE","IF","ELSE","END","DECLARE","SET","EXEC","EXECUTE","PRINT","TRUNCATE","GO","RETURN" };

    /// <summary>Cuts a batch into statements: at ';', GO, and at a statement keyword at depth 0.</summary>
    public static List<List<Tok>> Split(List<Tok> toks)
    {
        var res = new List<List<Tok>>();
        var cur = new List<Tok>();
        int depth = 0, caseDepth = 0;
        bool sawSetOrValues = false;
        void Flush() { if (cur.Count > 0) res.Add(cur); cur = new List<Tok>(); caseDepth = 0; sawSetOrValues = false; }
        for (int i = 0; i < toks.Count; i++)
        {
            var t = toks[i];
            if (t.IsSym("(")) depth++;
            else if (t.IsSym(")")) depth--;
            if (depth == 0 && t.IsSym(";")) { Flush(); continue; }
            if (depth == 0 && t.K == TK.Word && Starters.Contains(t.T) && cur.Count > 0)
            {
                string first = cur[0].U, w = t.U;
                var prev = cur[^1];
                bool belongs = false;
                if (w == "END" || w == "ELSE") belongs = caseDepth > 0;
                else if (w == "SELECT") belongs = prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT")
                        || (first == "INSERT" && !sawSetOrValues) || first == "WITH" || (first == "CREATE" && !sawSetOrValues);
                else if (w == "SET") belongs = first == "UPDATE" && !sawSetOrValues;
                else if (w == "UPDATE" || w == "DELETE") belongs = prev.Is("ON") || first == "WITH";
                else if (w == "INSERT") belongs = first == "WITH";
                else if (w == "DROP") belongs = first == "ALTER";
                else if (w == "IF") belongs = prev.Is("TABLE") || prev.Is("VIEW") || prev.Is("INDEX") || prev.Is("DATABASE");
                if (!belongs) Flush();
            }
            // GO at depth 0 ends a statement here. SQL Server itself rejects GO, which only client
            // tools treat as a batch separator.
            if (depth == 0 && t.Is("GO")) { Flush(); continue; }
            if (t.Is("CASE")) caseDepth++;
            else if (t.Is("END") && caseDepth > 0) caseDepth--;
            if (depth == 0 && cur.Count > 0 && (t.Is("VALUES") || t.Is("SET") || (t.Is("SELECT") && (cur[0].Is("INSERT") || cur[0].Is("CREATE")))))
                sawSetOrValues = true;
            cur.Add(t);
            // BEGIN of a block and a lone ELSE stand alone, so the next statement starts after them.
            if (cur.Count == 1 && (t.Is("ELSE") || (t.Is("BEGIN") && !(i + 1 < toks.Count && (toks[i + 1].Is("TRAN") || toks[i + 1].Is("TRANSACTION"))))))
                Flush();
            else if (cur.Count == 1 && t.Is("END") && caseDepth == 0) Flush();
        }
        Flush();
        return res;
    }
}

/// <summary>What the translator needs to know about the database it writes for.</summary>
interface ISchema
{
    string CurrentDb { get; }
    bool IsDatabase(string name);
    void Attach(string name);
    bool IsTable(string name);
    SqlType ColumnType(string table, string column);
    object VarValue(string name);
    SqlType VarType(string name);
    List<string> ColumnNames(string table);
    int TranCount { get; }
}

static class Translator
{
    static readonly Regex DateDmy = new(@"^(\d{1,2})[/\-.](\d{1,2})[/\-.](\d{4}|\d{2})(?:[ T]+(\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?\s*([AaPp]\.?\s?[Mm]\.?)?)?$");
    static readonly Regex DateIso = new(@"^(\d{4})-(\d{2})-(\d{2})(?:[ T](\d{1,2}):(\d{2})(?::(\d{2})(?:\.\d+)?)?)?$");

    /// <summary>A dd/MM/yyyy [HH:mm[:ss]] (dmy order, as a Spanish login reads it) or ISO text as the
    /// stored form 'yyyy-MM-dd HH:mm:ss'; null when the text is no such date.</summary>
    public static string DateText(string s, bool twoDigitYear = true)
    {
        s = s.Trim();
        var m = DateDmy.Match(s);
        int y, mo, d;
        if (m.Success)
        {
            d = int.Parse(m.Groups[1].Value); mo = int.Parse(m.Groups[2].Value); y = int.Parse(m.Groups[3].Value);
            // a parameter's bare 12/12/12 may as well be a code: dd/MM/yy there only with a time
            if (m.Groups[3].Value.Length == 2) { if (!twoDigitYear && !m.Groups[4].Success) return null; y += y < 50 ? 2000 : 1900; }
        }
        else
        {
            m = DateIso.Match(s);
            if (!m.Success) return null;
            y = int.Parse(m.Groups[1].Value); mo = int.Parse(m.Groups[2].Value); d = int.Parse(m.Groups[3].Value);
        }
        // dmy as the program writes it; a text only valid as mdy (a US culture's date) is read so
        if (mo > 12 && d <= 12 && m.Groups.Count > 8) (d, mo) = (mo, d);
        if (mo < 1 || mo > 12 || d < 1 || d > DateTime.DaysInMonth(Math.Max(1, y), mo)) return null;
        int h = m.Groups[4].Success ? int.Parse(m.Groups[4].Value) : 0, mi = m.Groups[5].Success ? int.Parse(m.Groups[5].Value) : 0;
        if (m.Groups.Count > 8 && m.Groups[8].Success) { bool pm = char.ToUpperInvariant(m.Groups[8].Value[0]) == 'P'; if (h == 12) h = 0; if (pm) h += 12; }
        int se = m.Groups[6].Success ? int.Parse(m.Groups[6].Value) : 0;
        if (h > 23 || mi > 59 || se > 59) return null;
        // Fractions of a second that the pattern matched are dropped, so stored times keep whole
        // seconds only, unlike SQL Server's datetime.
        return new DateTime(y, mo, d, h, mi, se).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
    }

    static int Match(List<Tok> t, int open)
    {
        int depth = 0;
        for (int i = open; i < t.Count; i++)
        {
            if (t[i].IsSym("(")) depth++;
            else if (t[i].IsSym(")")) { depth--; if (depth == 0) return i; }
        }
        return t.Count - 1;
    }
    static int MatchBack(List<Tok> t, int close)
    {
        int depth = 0;
        for (int i = close; i >= 0; i--)
        {
            if (t[i].IsSym(")")) depth++;
            else if (t[i].IsSym("(")) { depth--; if (depth == 0) return i; }
        }
        return 0;
    }

    /// <summary>T-SQL statement tokens to SQLite statement tokens.</summary>
    public static List<Tok> Rewrite(List<Tok> src, ISchema db)
    {
        var t = new List<Tok>();
        foreach (var x in src) t.Add(new Tok(x.K, x.T, x.Sp));
        // names: db.dbo.x, dbo.x, sys.x, INFORMATION_SCHEMA.x, master..sysdatabases
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].IsName) continue;
            bool dot1 = i + 1 < t.Count && t[i + 1].IsSym(".");
            if (t[i].T.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) || (t[i].IsNamed("sys") && dot1 && i + 2 < t.Count && t[i + 2].IsNamed("databases")))
            {
                int b = i;
                while (b >= 1 && t[b - 1].IsSym(".")) { b--; if (b >= 1 && t[b - 1].IsName) b--; }
                int e = t[i].IsNamed("sys") ? i + 2 : i;
                var nt = new Tok(TK.Word, "sysdatabases", t[b].Sp);
                t.RemoveRange(b, e - b + 1); t.Insert(b, nt); i = b; continue;
            }
            if (!dot1) continue;
            if (t[i].IsNamed("dbo") && !(i > 0 && t[i - 1].IsSym(".")))
            { t[i + 2 < t.Count ? i + 2 : i].Sp = t[i].Sp; t.RemoveRange(i, 2); i--; continue; }
            if (t[i].IsNamed("sys") || t[i].IsNamed("INFORMATION_SCHEMA"))
            {
                if (i + 2 < t.Count && t[i + 2].IsName)
                { var nt = new Tok(TK.Word, (t[i].IsNamed("sys") ? "sys_" : "INFORMATION_SCHEMA_") + t[i + 2].T, t[i].Sp); t.RemoveRange(i, 3); t.Insert(i, nt); }
                continue;
            }
            // three-part name: X.dbo.Y or X..Y
            if (i + 2 < t.Count && ((t[i + 2].IsNamed("dbo") && i + 3 < t.Count && t[i + 3].IsSym(".")) || t[i + 2].IsSym(".")) && db.IsDatabase(t[i].T))
            {
                int n = t[i + 2].IsSym(".") ? 3 : 4;
                if (string.Equals(t[i].T, db.CurrentDb, StringComparison.OrdinalIgnoreCase))
                { t[i + n].Sp = t[i].Sp; t.RemoveRange(i, n); i--; }
                else { db.Attach(t[i].T); t[i] = new Tok(TK.QName, t[i].T, t[i].Sp); t.RemoveRange(i + 2, n - 2); i += 1; }
            }
        }
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            bool call = i + 1 < t.Count && t[i + 1].IsSym("(");
            if (x.K == TK.Var && x.T.StartsWith("@@"))
            {
                switch (x.U)
                {
                    // Gives SQLite's last inserted rowid on this connection. For an identity
                    // column kept as a copy of the rowid (see CreateTable), this equals the
                    // identity value.
                    case "@@IDENTITY": t[i] = new Tok(TK.Word, "last_insert_rowid()", x.Sp); break;
                    // SQLite's changes() counts only rows changed by the last INSERT, UPDATE or
                    // DELETE. SQL Server's @@ROWCOUNT also counts the rows a SELECT returned.
                    case "@@ROWCOUNT": t[i] = new Tok(TK.Word, "changes()", x.Sp); break;
                    case "@@TRANCOUNT": t[i] = new Tok(TK.Num, db.TranCount.ToString(), x.Sp); break;
                    // These are fixed values. @@ERROR is 0 even after a failed statement, where
                    // SQL Server gives the previous statement's error number. Every connection
                    // gets SPID 51 rather than its own session id.
                    case "@@ERROR": case "@@SPID": t[i] = new Tok(TK.Num, x.U == "@@SPID" ? "51" : "0", x.Sp); break;
                    // A fixed text, not SQL Server's version and edition string.
                    case "@@VERSION": t[i] = new Tok(TK.Str, "Microsoft SQL Server stand-in on SQLite", x.Sp); break;
                    // The machine name alone, whereas SQL Server adds the instance name for a
                    // named instance.
                    case "@@SERVERNAME": t[i] = new Tok(TK.Str, Environment.MachineName, x.Sp); break;
                }
                continue;
            }
            if (x.K != TK.Word) continue;
            // Table hints are removed together with their parentheses, so they have no effect
            // here.
            if (x.Is("WITH") && call && i + 2 < t.Count && (t[i + 2].Is("NOLOCK") || t[i + 2].Is("ROWLOCK") || t[i + 2].Is("UPDLOCK") || t[i + 2].Is("READPAST") || t[i + 2].Is("HOLDLOCK") || t[i + 2].Is("TABLOCK") || t[i + 2].Is("INDEX")))
            { int e = Match(t, i + 1); t.RemoveRange(i, e - i + 1); i--; continue; }
            if (!call) continue;
            switch (x.U)
            {
                case "ISNULL": x.T = "IFNULL"; break;
                case "YEAR": case "MONTH": case "DAY":
                    {
                        // An int, as SQL Server's: a cast gives it INTEGER affinity, so MONTH(x) IN ('10','11') compares as numbers.
                        int e = Match(t, i + 1);
                        t.InsertRange(e + 1, Lexer.Lex(" AS INTEGER)"));
                        t.Insert(i, new Tok(TK.Sym, "(", false)); t.Insert(i, new Tok(TK.Word, "CAST", x.Sp)); x.Sp = false;
                        i += 2;
                        break;
                    }
                case "LEFT": x.T = "T_LEFT"; break;
                case "RIGHT": x.T = "T_RIGHT"; break;
                // SCOPE_IDENTITY() becomes the same last_insert_rowid() as @@IDENTITY, so SQL
                // Server's difference between the two for rows inserted by triggers is lost.
                case "SCOPE_IDENTITY": { int e = Match(t, i + 1); t.RemoveRange(i, e - i + 1); t.Insert(i, new Tok(TK.Word, "last_insert_rowid()", x.Sp)); break; }
                case "DATEDIFF": case "DATEADD": case "DATEPART": case "DATENAME":
                    if (i + 2 < t.Count && t[i + 2].IsName) t[i + 2] = new Tok(TK.Str, t[i + 2].T.ToLowerInvariant(), false);
                    break;
                case "CONVERT":
                    {
                        int e = i + 3;
                        if (e < t.Count && t[e].IsSym("(")) e = Match(t, e) + 1;
                        string ty = Lexer.Join(t.GetRange(i + 2, e - (i + 2))).Replace("\"", "");
                        t.RemoveRange(i + 2, e - (i + 2));
                        t.Insert(i + 2, new Tok(TK.Str, ty.ToLowerInvariant(), false));
                        x.T = "TSQL_CONVERT";
                        break;
                    }
                case "CAST":
                    {
                        int e = Match(t, i + 1), asAt = -1, depth = 0;
                        for (int k = i + 2; k < e; k++)
                        {
                            if (t[k].IsSym("(")) depth++; else if (t[k].IsSym(")")) depth--;
                            else if (depth == 0 && t[k].Is("AS")) asAt = k;
                        }
                        if (asAt < 0) break;
                        string ty = Lexer.Join(t.GetRange(asAt + 1, e - asAt - 1)).Replace("\"", "").ToLowerInvariant();
                        t.RemoveRange(asAt, e - asAt);
                        t.Insert(i + 2, new Tok(TK.Str, ty, false));
                        t.Insert(i + 3, new Tok(TK.Sym, ",", false));
                        x.T = "TSQL_CONVERT";
                        break;
                    }
                case "IDENT_CURRENT":
                    {
                        int e = Match(t, i + 1);
                        // Only a single string-literal argument is rewritten. It becomes
                        // max(rowid) over the table's current rows, so after the newest rows are
                        // deleted, or on an empty table, it gives a lower value or NULL. SQL
                        // Server instead reports the last identity value it generated, or the
                        // seed.
                        if (e != i + 3 || t[i + 2].K != TK.Str) break;
                        string tb = t[i + 2].T.Split('.').Last().Trim('[', ']');
                        t.RemoveRange(i, 4);
                        var rep = Lexer.Lex("(SELECT max(rowid) FROM " + Q(tb) + ")");
                        rep[0].Sp = x.Sp; t.InsertRange(i, rep); i += rep.Count - 1;
                        break;
                    }
                case "OBJECT_ID":
                    {
                        int e = Match(t, i + 1);
                        int comma = -1; for (int k = i + 2; k < e; k++) if (t[k].IsSym(",")) { comma = k; break; }
                        // The object-type argument is dropped, so OBJECT_ID('x', 'U') matches an
                        // object of any kind named x in main. The result is a sqlite_master rowid,
                        // not a SQL Server object id.
                        if (comma > 0) { t.RemoveRange(comma, e - comma); e = comma; }
                        var arg = t.GetRange(i + 2, e - i - 2);
                        t.RemoveRange(i, e - i + 1);
                        var rep = Lexer.Lex("(SELECT rowid FROM main.sqlite_master WHERE name = T_OBJNAME(");
                        rep.AddRange(arg); rep.AddRange(Lexer.Lex("))"));
                        rep[0].Sp = x.Sp;
                        t.InsertRange(i, rep);
                        i += rep.Count - 1;
                        break;
                    }
                case "COL_LENGTH":
                    {
                        int e = Match(t, i + 1);
                        int comma = -1; for (int k = i + 2; k < e; k++) if (t[k].IsSym(",")) { comma = k; break; }
                        if (comma < 0) break;
                        var a1 = t.GetRange(i + 2, comma - i - 2); var a2 = t.GetRange(comma + 1, e - comma - 1);
                        t.RemoveRange(i, e - i + 1);
                        // Gives 1 when the column exists and NULL otherwise, rather than SQL
                        // Server's defined length in bytes, so it serves only as an existence
                        // test.
                        var rep = Lexer.Lex("(SELECT 1 FROM pragma_table_info(T_OBJNAME("); rep.AddRange(a1);
                        rep.AddRange(Lexer.Lex(")) WHERE name = ")); rep.AddRange(a2); rep.AddRange(Lexer.Lex(")"));
                        rep[0].Sp = x.Sp;
                        t.InsertRange(i, rep); i += rep.Count - 1;
                        break;
                    }
            }
        }
        Collate(t);
        CompoundParens(t);
        // INSERT t VALUES -> INSERT INTO t; DELETE t WHERE -> DELETE FROM t
        if (t.Count > 1 && t[0].Is("INSERT") && !t[1].Is("INTO")) t.Insert(1, new Tok(TK.Word, "INTO"));
        if (t.Count > 1 && t[0].Is("DELETE") && !t[1].Is("FROM")) t.Insert(1, new Tok(TK.Word, "FROM"));
        Pivot(t);
        NestedJoins(t);
        JoinedDml(t, db);
        OrderByNames(t);
        Top(t);
        Concat(t, db);
        Concat(t, db);
        Coerce(t, db);
        return t;
    }

    /// <summary>A member of UNION/EXCEPT/INTERSECT written in parentheses, "(SELECT ..) UNION ALL (SELECT ..)", which
    /// SQLite refuses: each such member becomes "SELECT * FROM (SELECT ..)".</summary>
    static void CompoundParens(List<Tok> t)
    {
        static bool SetWord(Tok x) => x.Is("UNION") || x.Is("EXCEPT") || x.Is("INTERSECT");
        for (int i = t.Count - 2; i >= 0; i--)
        {
            if (!t[i].IsSym("(") || !t[i + 1].Is("SELECT")) continue;
            int j = Match(t, i);
            bool after = j + 1 < t.Count && SetWord(t[j + 1]);
            bool before = i > 0 && (SetWord(t[i - 1]) || (t[i - 1].Is("ALL") && i > 1 && SetWord(t[i - 2])));
            if (after || before) t.InsertRange(i, new[] { new Tok(TK.Word, "SELECT", t[i].Sp), new Tok(TK.Sym, "*"), new Tok(TK.Word, "FROM") });
        }
    }

    static int TopLevel(List<Tok> t, int from, Func<Tok, bool> f)
    {
        int depth = 0;
        for (int i = from; i < t.Count; i++)
        {
            if (t[i].IsSym("(")) depth++; else if (t[i].IsSym(")")) depth--;
            else if (depth == 0 && f(t[i])) return i;
        }
        return -1;
    }
    static bool IsJoinWord(Tok x) => x.Is("INNER") || x.Is("LEFT") || x.Is("RIGHT") || x.Is("FULL") || x.Is("CROSS") || x.Is("JOIN") || x.Is("OUTER");
    static bool IsClauseWord(Tok x) => IsJoinWord(x) || x.Is("ON") || x.Is("WHERE") || x.Is("GROUP") || x.Is("ORDER") || x.Is("SET") || x.Is("FROM");

    /// <summary>T-SQL's nested joins "A JOIN B JOIN C ON c1 ON c2" (an ON matches the nearest open JOIN) in SQLite's
    /// terms: the nested right operand in parentheses, "A JOIN (B JOIN C ON c1) ON c2". Flat joins stay as they are.</summary>
    static void NestedJoins(List<Tok> t)
    {
        for (int f = t.Count - 1; f >= 0; f--)
        {
            if (!t[f].Is("FROM")) continue;
            int depth = 0, end = t.Count;
            for (int k = f + 1; k < t.Count; k++)
            {
                if (t[k].IsSym("(")) depth++;
                else if (t[k].IsSym(")")) { if (depth == 0) { end = k; break; } depth--; }
                else if (depth == 0 && (t[k].Is("WHERE") || t[k].Is("GROUP") || t[k].Is("ORDER") || t[k].Is("HAVING") || t[k].Is("UNION")
                         || t[k].Is("EXCEPT") || t[k].Is("INTERSECT") || t[k].Is("OPTION") || t[k].Is("FOR") || t[k].IsSym(";"))) { end = k; break; }
            }
            var wraps = new List<(int open, int close)>();
            int p = f + 1;
            // skips tokens at depth 0 until one that f accepts (or the end); returns that index
            int Skip(int i, Func<Tok, bool> stop)
            {
                int d = 0;
                for (; i < end; i++)
                {
                    if (t[i].IsSym("(")) d++; else if (t[i].IsSym(")")) d--;
                    else if (d == 0 && stop(t[i])) return i;
                }
                return end;
            }
            // a table source and the joins that follow it, up to an ON that belongs to an outer join
            int Source(int i, bool nested)
            {
                int start = i;
                i = Skip(i, x => IsJoinWord(x) || x.Is("ON") || x.IsSym(","));
                bool joined = false;
                while (i < end && (IsJoinWord(t[i]) || (!nested && t[i].IsSym(","))))
                {
                    bool cross = t[i].Is("CROSS") || t[i].IsSym(",");
                    if (t[i].IsSym(",")) i++; else while (i < end && IsJoinWord(t[i])) i++;
                    // a CROSS JOIN or comma takes one table and no ON; the joins after it stay in the outer chain
                    i = cross ? Skip(i, x => IsJoinWord(x) || x.Is("ON") || x.IsSym(",")) : Source(i, true);
                    joined = true;
                    if (!cross && i < end && t[i].Is("ON")) i = Skip(i + 1, x => IsJoinWord(x) || x.Is("ON") || x.IsSym(","));
                }
                if (nested && joined) wraps.Add((start, i));
                return i;
            }
            Source(p, false);
            if (wraps.Count == 0) continue;
            var ins = new List<(int at, string s)>();
            foreach (var w in wraps) { ins.Add((w.open, "(")); ins.Add((w.close, ")")); }
            foreach (var x in ins.OrderByDescending(x => x.at).ThenBy(x => x.s == "(" ? 0 : 1))
                t.Insert(x.at, new Tok(TK.Sym, x.s, x.s == "("));
        }
    }

    /// <summary>DELETE t FROM t JOIN .. and UPDATE t SET .. FROM t JOIN .. in SQLite's terms.</summary>
    static void JoinedDml(List<Tok> t, ISchema db)
    {
        if (t.Count > 4 && t[0].Is("DELETE") && t[1].Is("FROM") && t[2].IsName && t[3].Is("FROM"))
        {
            string target = t[2].T, real = target;
            int where = TopLevel(t, 4, x => x.Is("WHERE"));
            int end = where < 0 ? t.Count : where;
            for (int i = 4; i + 1 < end; i++)
                if (t[i].IsName && !IsClauseWord(t[i]))
                {
                    int a = t[i + 1].Is("AS") ? i + 2 : i + 1;
                    if (a < end && t[a].IsName && t[a].T.Equals(target, StringComparison.OrdinalIgnoreCase) && !(i > 0 && t[i - 1].IsSym("."))) { real = t[i].T; break; }
                }
            var n = new List<Tok> { new Tok(TK.Word, "DELETE"), new Tok(TK.Word, "FROM"), new Tok(TK.QName, real), new Tok(TK.Word, "WHERE"), new Tok(TK.Word, "rowid"), new Tok(TK.Word, "IN"),
                new Tok(TK.Sym, "("), new Tok(TK.Word, "SELECT", false), new Tok(TK.QName, target), new Tok(TK.Sym, ".", false), new Tok(TK.Word, "rowid", false) };
            n.AddRange(t.GetRange(3, t.Count - 3));
            n.Add(new Tok(TK.Sym, ")", false));
            t.Clear(); t.AddRange(n);
            return;
        }
        if (t.Count > 4 && t[0].Is("UPDATE") && t[1].IsName && t[2].Is("SET"))
        {
            // SET a.Col = .. -> SET Col = ..
            int fromAt = TopLevel(t, 3, x => x.Is("FROM"));
            int setEnd = fromAt >= 0 ? fromAt : Math.Max(TopLevel(t, 3, x => x.Is("WHERE")), -1);
            if (setEnd < 0) setEnd = t.Count;
            for (int i = 3; i + 3 < setEnd; i++)
                if ((t[i - 1].Is("SET") || t[i - 1].IsSym(",")) && t[i].IsName && t[i + 1].IsSym(".") && t[i + 2].IsName && t[i + 3].IsSym("="))
                { t[i + 2].Sp = t[i].Sp; t.RemoveRange(i, 2); setEnd -= 2; if (fromAt >= 0) fromAt -= 2; }
            if (fromAt < 0) return;
            string target = t[1].T;
            int where = TopLevel(t, fromAt + 1, x => x.Is("WHERE"));
            int end = where < 0 ? t.Count : where;
            int k = fromAt + 1;
            if (k >= end || !t[k].IsName) return;
            string first = t[k].T, alias = null; k++;
            if (k < end && t[k].Is("AS")) k++;
            if (k < end && t[k].IsName && !IsClauseWord(t[k])) { alias = t[k].T; k++; }
            bool isTarget = first.Equals(target, StringComparison.OrdinalIgnoreCase) || (alias != null && alias.Equals(target, StringComparison.OrdinalIgnoreCase));
            // SQLite's UPDATE .. FROM joins the target to the FROM list, which can't name it: only "FROM target
            // [INNER] JOIN x ON c" goes over as "FROM x WHERE c"; any other join (LEFT, several, target not
            // first) keeps the whole FROM, with the target as a second copy matched on rowid.
            int j0 = k; while (j0 < end && (t[j0].Is("INNER") || t[j0].Is("JOIN"))) j0++;
            int onAt = TopLevel(t, j0, x => x.Is("ON"));
            bool simple = isTarget && (k == end || (j0 > k && t[j0 - 1].Is("JOIN") && onAt >= 0 && onAt < end
                && TopLevel(t, j0, x => IsJoinWord(x) || x.IsSym(",")) is int nj && (nj < 0 || nj >= end)
                && TopLevel(t, onAt + 1, x => x.Is("ON")) is int on2 && (on2 < 0 || on2 >= end)));
            if (!simple)
            {
                var (table, name) = FindSource(t, fromAt + 1, end, target);
                if (table == null) return;
                var cols = new HashSet<string>(db.ColumnNames(table), StringComparer.OrdinalIgnoreCase);
                var u = new List<Tok> { new Tok(TK.Word, "UPDATE"), new Tok(TK.QName, table), new Tok(TK.Word, "AS"), new Tok(TK.QName, "__upd") };
                u.AddRange(QualifyBare(t.GetRange(2, fromAt - 2), cols, name, true));
                u.AddRange(t.GetRange(fromAt, end - fromAt));
                u.AddRange(Lexer.Lex(" WHERE \"__upd\".rowid = " + Q(name) + ".rowid"));
                if (where >= 0)
                {
                    u.Add(new Tok(TK.Word, "AND")); u.Add(new Tok(TK.Sym, "("));
                    u.AddRange(QualifyBare(t.GetRange(where + 1, t.Count - where - 1), cols, name, false));
                    u.Add(new Tok(TK.Sym, ")"));
                }
                t.Clear(); t.AddRange(u);
                return;
            }
            var head = new List<Tok> { new Tok(TK.Word, "UPDATE"), new Tok(TK.QName, first) };
            if (alias != null) { head.Add(new Tok(TK.Word, "AS")); head.Add(new Tok(TK.QName, alias)); }
            var set = t.GetRange(2, fromAt - 2);
            var whereToks = where < 0 ? new List<Tok>() : t.GetRange(where + 1, t.Count - where - 1);
            var rest = t.GetRange(k, end - k);
            var cond = new List<Tok>();
            if (rest.Count > 0)
            {
                int j = 0;
                while (j < rest.Count && IsJoinWord(rest[j])) j++;
                int on = TopLevel(rest, j, x => x.Is("ON"));
                int next = on < 0 ? -1 : TopLevel(rest, on + 1, IsJoinWord);
                if (on < 0) { rest = rest.GetRange(j, rest.Count - j); }
                else
                {
                    int ce = next < 0 ? rest.Count : next;
                    cond = rest.GetRange(on + 1, ce - on - 1);
                    var nr = rest.GetRange(j, on - j); nr.AddRange(rest.GetRange(ce, rest.Count - ce));
                    rest = nr;
                }
            }
            var n = new List<Tok>(head); n.AddRange(set);
            if (rest.Count > 0) { n.Add(new Tok(TK.Word, "FROM")); n.AddRange(rest); }
            if (cond.Count > 0 || whereToks.Count > 0)
            {
                n.Add(new Tok(TK.Word, "WHERE"));
                if (cond.Count > 0) { n.Add(new Tok(TK.Sym, "(")); n.AddRange(cond); n.Add(new Tok(TK.Sym, ")")); }
                if (cond.Count > 0 && whereToks.Count > 0) n.Add(new Tok(TK.Word, "AND"));
                if (whereToks.Count > 0) { n.Add(new Tok(TK.Sym, "(")); n.AddRange(whereToks); n.Add(new Tok(TK.Sym, ")")); }
            }
            t.Clear(); t.AddRange(n);
        }
    }

    /// <summary>x COLLATE name: SQLite knows no SQL Server collation and the text columns already compare
    /// case-insensitively, so the clause goes; an accent-insensitive one (_AI) before LIKE compares both
    /// sides without accents (T_AI).</summary>
    static void Collate(List<Tok> t)
    {
        for (int i = 1; i + 1 < t.Count; i++)
        {
            if (!t[i].Is("COLLATE") || !t[i + 1].IsName) continue;
            bool ai = t[i + 1].T.Contains("_AI", StringComparison.OrdinalIgnoreCase);
            var (lb, le) = LeftOperand(t, i);
            t.RemoveRange(i, 2);
            int like = i < t.Count && t[i].Is("LIKE") ? i : i + 1 < t.Count && t[i].Is("NOT") && t[i + 1].Is("LIKE") ? i + 1 : -1;
            if (!ai || like < 0 || lb < 0) { i--; continue; }
            var (rb, re) = RightOperand(t, like);
            if (rb < 0) continue;
            if (rb == re && t[rb].K == TK.Str) t[rb].T = Values.NoAccents(t[rb].T);
            else { t.Insert(re + 1, new Tok(TK.Sym, ")", false)); t.Insert(rb, new Tok(TK.Sym, "(", false)); t.Insert(rb, new Tok(TK.Word, "T_AI", t[rb].Sp)); }
            t.Insert(le + 1, new Tok(TK.Sym, ")", false)); t.Insert(lb, new Tok(TK.Sym, "(", false)); t.Insert(lb, new Tok(TK.Word, "T_AI", t[lb].Sp));
            i = like + 3;
        }
    }

    /// <summary>The table source of a FROM list (from..end) that the statement calls name (its table or
    /// alias): its table and the name it goes by there; sub-selects are not searched.</summary>
    static (string table, string name) FindSource(List<Tok> t, int from, int end, string name)
    {
        for (int i = from; i < end; i++)
        {
            if (t[i].IsSym("(") && i + 1 < end && t[i + 1].Is("SELECT")) { i = Match(t, i); continue; }
            bool starts = i == from || t[i - 1].Is("JOIN") || t[i - 1].IsSym(",") || t[i - 1].IsSym("(");
            if (!starts || !t[i].IsName || (i + 1 < end && t[i + 1].IsSym("."))) continue;
            int k = i + 1;
            if (k < end && t[k].Is("AS")) k++;
            string alias = k < end && t[k].IsName && !IsClauseWord(t[k]) ? t[k].T : null;
            if (t[i].T.Equals(name, StringComparison.OrdinalIgnoreCase) || (alias?.Equals(name, StringComparison.OrdinalIgnoreCase) ?? false))
                return (t[i].T, alias ?? t[i].T);
        }
        return (null, null);
    }

    /// <summary>Column names of the UPDATE's target written bare (outside sub-selects) get the name of its
    /// copy in the FROM list, so they don't clash with the target itself; SET's own columns stay bare.</summary>
    static List<Tok> QualifyBare(List<Tok> part, HashSet<string> cols, string name, bool isSet)
    {
        var r = new List<Tok>();
        int depth = 0;
        for (int i = 0; i < part.Count; i++)
        {
            var x = part[i];
            if (x.IsSym("(") && i + 1 < part.Count && part[i + 1].Is("SELECT"))
            { int e = Match(part, i); r.AddRange(part.GetRange(i, e - i + 1)); i = e; continue; }
            if (x.IsSym("(")) depth++; else if (x.IsSym(")")) depth--;
            bool bare = x.IsName && cols.Contains(x.T) && !(i > 0 && part[i - 1].IsSym(".")) && !(i + 1 < part.Count && (part[i + 1].IsSym(".") || part[i + 1].IsSym("(")));
            bool setColumn = isSet && depth == 0 && i > 0 && (part[i - 1].Is("SET") || part[i - 1].IsSym(",")) && i + 1 < part.Count && part[i + 1].IsSym("=");
            if (bare && !setColumn)
            {
                r.Add(new Tok(TK.QName, name, x.Sp)); r.Add(new Tok(TK.Sym, ".", false)); r.Add(new Tok(x.K, x.T, false));
                continue;
            }
            r.Add(x);
        }
        return r;
    }

    /// <summary>FROM (sub) p PIVOT (AGG(col) FOR c IN ([v1], ..)) AS x becomes a grouped sub-select with
    /// one AGG(CASE WHEN c = v THEN col END) column per value, grouped by the other columns of sub.</summary>
    static void Pivot(List<Tok> t)
    {
        for (int i = 2; i < t.Count; i++)
        {
            if (!t[i].Is("PIVOT") || i + 1 >= t.Count || !t[i + 1].IsSym("(")) continue;
            int aliasAt = i - 1, close = i - 2;
            if (!t[aliasAt].IsName || !t[close].IsSym(")")) continue;
            int open = MatchBack(t, close);
            var sub = t.GetRange(open + 1, close - open - 1);
            var items = Session.SelectItems(sub, out _, out var names);
            if (items == null || names.Any(n => n == null)) continue;
            int pe = Match(t, i + 1);
            var body = t.GetRange(i + 2, pe - i - 2);
            int forAt = body.FindIndex(x => x.Is("FOR")), inAt = body.FindIndex(x => x.Is("IN"));
            if (forAt < 4 || inAt != forAt + 2 || !body[1].IsSym("(")) continue;
            string agg = body[0].T, col = body[forAt - 2].T, pc = body[forAt + 1].T;
            var values = SplitTop(body, inAt + 2, body.Count - 1).Where(v => v.Count == 1).Select(v => v[0].T).ToList();
            var groups = names.Where(n => !n.Equals(col, StringComparison.OrdinalIgnoreCase) && !n.Equals(pc, StringComparison.OrdinalIgnoreCase)).ToList();
            var sb = new StringBuilder("(SELECT ");
            sb.Append(string.Join(", ", groups.Select(Q)));
            foreach (var v in values)
            {
                string lit = double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, out _) ? v : "'" + v.Replace("'", "''") + "'";
                sb.Append($"{(sb.Length > 8 ? ", " : "")}{agg}(CASE WHEN {Q(pc)} = {lit} THEN {Q(col)} END) AS {Q(v)}");
            }
            sb.Append(" FROM (");
            var rep = Lexer.Lex(sb.ToString());
            rep.AddRange(sub);
            rep.AddRange(Lexer.Lex(") " + Q(t[aliasAt].T) + (groups.Count > 0 ? " GROUP BY " + string.Join(", ", groups.Select(Q)) : "") + ")"));
            t.RemoveRange(open, pe - open + 1);
            t.InsertRange(open, rep);
            i = open + rep.Count;
        }
    }

    /// <summary>ORDER BY Name where the select list has q.Name: SQL Server takes the select-list column.</summary>
    static void OrderByNames(List<Tok> t)
    {
        if (t.Count < 4 || !t[0].Is("SELECT") || TopLevel(t, 0, x => x.Is("UNION")) >= 0) return;
        int ob = TopLevel(t, 0, x => x.Is("ORDER"));
        if (ob < 0 || ob + 1 >= t.Count || !t[ob + 1].Is("BY")) return;
        int from = TopLevel(t, 0, x => x.Is("FROM"));
        if (from < 0) return;
        // the select list starts after DISTINCT and TOP n / TOP (n) [PERCENT] [WITH TIES]
        int first = 1;
        if (t[first].Is("DISTINCT") || t[first].Is("ALL")) first++;
        if (t[first].Is("TOP"))
        {
            first = t[first + 1].IsSym("(") ? Match(t, first + 1) + 1 : first + 2;
            if (first < from && t[first].Is("PERCENT")) first++;
            if (first + 1 < from && t[first].Is("WITH") && t[first + 1].Is("TIES")) first += 2;
        }
        var items = SplitTop(t, first, from);
        for (int i = ob + 2; i < t.Count; i++)
        {
            if (!(t[i].IsName && (t[i - 1].IsSym(",") || t[i - 1].Is("BY")) && (i + 1 == t.Count || t[i + 1].IsSym(",") || t[i + 1].Is("ASC") || t[i + 1].Is("DESC")))) continue;
            string n = t[i].T;
            if (items.Any(it => it.Count >= 2 && it[^1].IsName && it[^1].T.Equals(n, StringComparison.OrdinalIgnoreCase) && (it[^2].Is("AS") || it[^2].K != TK.Sym))) continue;
            var q = items.FirstOrDefault(it => it.Count == 3 && it[0].IsName && it[1].IsSym(".") && it[2].IsName && it[2].T.Equals(n, StringComparison.OrdinalIgnoreCase));
            if (q == null) continue;
            t[i] = new Tok(q[0].K, q[0].T, t[i].Sp);
            t.Insert(i + 1, new Tok(TK.Sym, ".", false)); t.Insert(i + 2, new Tok(q[2].K, q[2].T, false));
            i += 2;
        }
    }

    /// <summary>SELECT [DISTINCT] TOP n ... becomes SELECT ... LIMIT n at the end of that SELECT.</summary>
    static void Top(List<Tok> t)
    {
        while (true)
        {
            int at = -1;
            for (int i = t.Count - 1; i > 0; i--)
                if (t[i].Is("TOP") && (t[i - 1].Is("SELECT") || ((t[i - 1].Is("DISTINCT") || t[i - 1].Is("ALL")) && i > 1 && t[i - 2].Is("SELECT"))))
                { at = i; break; }
            if (at < 0) return;
            int e = at + 1;
            List<Tok> n;
            if (e < t.Count && t[e].IsSym("(")) { int m = Match(t, e); n = t.GetRange(e, m - e + 1); e = m + 1; }
            else { n = t.GetRange(e, 1); e++; }
            // TOP n PERCENT, and TOP in a UNION, EXCEPT or INTERSECT member, are removed with no
            // LIMIT, so all rows come back. WITH TIES is dropped, so rows tied with the last one
            // are not added as SQL Server adds them.
            bool percent = e < t.Count && t[e].Is("PERCENT");
            if (percent) e++;
            if (e < t.Count && t[e].Is("WITH") && e + 1 < t.Count && t[e + 1].Is("TIES")) e += 2;
            t.RemoveRange(at, e - at);
            if (percent) continue;
            int depth = 0, end = t.Count; bool ok = true;
            for (int k = at; k < t.Count; k++)
            {
                if (t[k].IsSym("(")) depth++;
                else if (t[k].IsSym(")")) { if (depth == 0) { end = k; break; } depth--; }
                else if (depth == 0 && (t[k].Is("UNION") || t[k].Is("EXCEPT") || t[k].Is("INTERSECT"))) { ok = false; break; }
            }
            if (!ok) continue;
            var ins = new List<Tok> { new Tok(TK.Word, "LIMIT") };
            foreach (var x in n) ins.Add(new Tok(x.K, x.T, x.Sp));
            ins[1].Sp = true;
            t.InsertRange(end, ins);
        }
    }

    static readonly HashSet<string> StrFuncs = new(StringComparer.OrdinalIgnoreCase)
    { "T_LEFT","T_RIGHT","SUBSTRING","SUBSTR","LTRIM","RTRIM","TRIM","UPPER","LOWER","REPLACE","STR","SPACE","REPLICATE","CHAR","NCHAR","DATENAME","DB_NAME","HOST_NAME","USER_NAME","SUSER_SNAME" };

    // the start and end of the operand left or right of index i
    static (int, int) LeftOperand(List<Tok> t, int i)
    {
        int j = i - 1;
        if (j < 0) return (-1, -1);
        if (t[j].IsSym(")")) { int k = MatchBack(t, j); if (k > 0 && t[k - 1].K == TK.Word && !IsKeyword(t[k - 1])) k--; return (k, j); }
        if (t[j].Is("END")) { int depth = 0; for (int k = j; k >= 0; k--) { if (t[k].Is("END")) depth++; else if (t[k].Is("CASE")) { depth--; if (depth == 0) return (k, j); } } return (j, j); }
        int b = j;
        while (b >= 2 && t[b - 1].IsSym(".") && t[b - 2].IsName) b -= 2;
        return (b, j);
    }
    static (int, int) RightOperand(List<Tok> t, int i)
    {
        int j = i + 1;
        if (j >= t.Count) return (-1, -1);
        if (t[j].IsSym("(")) return (j, Match(t, j));
        if (t[j].K == TK.Word && j + 1 < t.Count && t[j + 1].IsSym("(") && !IsKeyword(t[j])) return (j, Match(t, j + 1));
        if (t[j].Is("CASE")) { int depth = 0; for (int k = j; k < t.Count; k++) { if (t[k].Is("CASE")) depth++; else if (t[k].Is("END")) { depth--; if (depth == 0) return (j, k); } } }
        int e = j;
        while (e + 2 < t.Count && t[e + 1].IsSym(".") && t[e + 2].IsName) e += 2;
        return (j, e);
    }
    static bool IsKeyword(Tok x) => x.Is("IN") || x.Is("EXISTS") || x.Is("AND") || x.Is("OR") || x.Is("NOT") || x.Is("SELECT") || x.Is("WHERE") || x.Is("ON") || x.Is("AS");

    static bool IsStr(List<Tok> t, int b, int e, ISchema db, List<string> tables)
    {
        if (b < 0) return false;
        var f = t[b];
        if (b == e)
        {
            if (f.K == TK.Str) return true;
            if (f.K == TK.Var) return db.VarValue(f.T) is string;
            if (f.IsName) return ColIsText(f.T, db, tables);
            return false;
        }
        if (f.IsSym("("))
        {
            int depth = 0;
            for (int k = b; k <= e; k++)
            {
                if (t[k].IsSym("(")) depth++; else if (t[k].IsSym(")")) depth--;
                else if (depth == 1 && t[k].IsSym("||")) return true;
                else if (depth == 1 && t[k].Is("SELECT")) return false;
            }
            return b + 2 == e && IsStr(t, b + 1, b + 1, db, tables);
        }
        if (f.Is("CASE"))
        {
            for (int k = b; k < e; k++)
                if ((t[k].Is("THEN") || t[k].Is("ELSE")) && (t[k + 1].K == TK.Str || (t[k + 1].IsName && !t[k + 1].Is("NULL") && ColIsText(t[k + 1].T, db, tables)))) return true;
            return false;
        }
        if (f.K == TK.Word && b + 1 <= e && t[b + 1].IsSym("("))
        {
            if (StrFuncs.Contains(f.T)) return true;
            if (f.Is("TSQL_CONVERT")) return b + 2 <= e && t[b + 2].K == TK.Str && SqlType.Parse(t[b + 2].T)?.IsString == true;
            if (f.Is("IFNULL") || f.Is("COALESCE") || f.Is("MAX") || f.Is("MIN") || f.Is("IIF"))
            {
                int depth = 0, s = b + 2;
                for (int k = b + 2; k <= e; k++)
                {
                    if (t[k].IsSym("(")) depth++;
                    else if ((t[k].IsSym(")") && depth == 0) || (t[k].IsSym(",") && depth == 0))
                    {
                        if (k - 1 >= s && !(f.Is("IIF") && s == b + 2))
                        {
                            var (ob, oe) = (s, k - 1);
                            if (ob == oe || IsWhole(t, ob, oe)) if (IsStr(t, ob, oe, db, tables)) return true;
                        }
                        s = k + 1;
                    }
                    else if (t[k].IsSym(")")) depth--;
                }
            }
            return false;
        }
        if (f.IsName && t[e].IsName) return ColIsText(t[e].T, db, tables);
        return false;
    }
    static bool IsWhole(List<Tok> t, int b, int e)
    {
        if (t[b].IsSym("(") && Match(t, b) == e) return true;
        if (t[b].K == TK.Word && b + 1 <= e && t[b + 1].IsSym("(") && Match(t, b + 1) == e) return true;
        int k = b; while (k + 2 <= e && t[k + 1].IsSym(".")) k += 2;
        return k == e;
    }

    static bool ColIsText(string col, ISchema db, List<string> tables)
    {
        foreach (var tb in tables)
        {
            var ty = db.ColumnType(tb, col);
            if (ty != null) return ty.IsString;
        }
        return false;
    }

    /// <summary>'+' between strings becomes '||'; a chain of + with one string operand is all concatenation.</summary>
    static void Concat(List<Tok> t, ISchema db)
    {
        var tables = new List<string>();
        foreach (var x in t) if (x.IsName && db.IsTable(x.T) && !tables.Contains(x.T)) tables.Add(x.T);
        var plus = new List<int>();
        for (int i = 1; i < t.Count; i++)
        {
            if (!t[i].IsSym("+")) continue;
            var p = t[i - 1];
            if (p.K == TK.Sym && !p.IsSym(")")) continue; // unary
            if (p.K == TK.Word && IsKeyword(p) || p.Is("THEN") || p.Is("ELSE") || p.Is("WHEN") || p.Is("SELECT")) continue;
            plus.Add(i);
        }
        // T-SQL: + joins text only when neither side is a number; a chain a + b + c goes left to right
        int Kind(int ob, int oe)
        {
            if (ob < 0) return 0;
            if (IsStr(t, ob, oe, db, tables)) return 1;
            if (ob == oe && t[ob].K == TK.Num) return 2;
            var ty = Types.FromExpr(t.GetRange(ob, oe - ob + 1), db, t);
            return ty == null ? 0 : ty.IsString ? 1 : ty.IsNumber ? 2 : 0;
        }
        var mark = new bool[plus.Count];
        var ends = new (int, int)[plus.Count];
        var rights = new (int, int)[plus.Count];
        for (int n = 0; n < plus.Count; n++) { ends[n] = LeftOperand(t, plus[n]); rights[n] = RightOperand(t, plus[n]); }
        int kindSoFar = -1;
        for (int n = 0; n < plus.Count; n++)
        {
            bool chained = n > 0 && rights[n - 1].Item2 + 1 == plus[n];
            int left = chained && kindSoFar >= 0 ? kindSoFar : Kind(ends[n].Item1, ends[n].Item2);
            int right = Kind(rights[n].Item1, rights[n].Item2);
            mark[n] = (left == 1 && right != 2) || (right == 1 && left != 2);
            kindSoFar = mark[n] ? 1 : (left == 2 || right == 2) ? 2 : 0;
        }
        for (int n = 0; n < plus.Count; n++) if (mark[n]) t[plus[n]].T = "||";
    }

    /// <summary>A string literal set against a number or bit (col = 'True', ISNULL(bit,'0') = '0',
    /// DATEDIFF(..) > '5', INSERT .. VALUES ('False'), CASE ISNULL(bit,'0') WHEN '1') becomes the number, as SQL Server converts it.</summary>
    static void Coerce(List<Tok> t, ISchema db)
    {
        void Lit(Tok lit, List<Tok> other)
        {
            if (other.Count == 0 || lit.K != TK.Str) return;
            var ty = Types.FromExpr(other, db, t);
            // a dd/MM/yyyy text set against a datetime (or an unknown that isn't text) is stored as the date
            if (ty == null || ty.Name == "datetime")
            {
                var d = DateText(lit.T, ty != null);
                if (d != null) lit.T = d;
                return;
            }
            if (!ty.IsNumber) return;
            string v = lit.T.Trim();
            if (v.Equals("true", StringComparison.OrdinalIgnoreCase)) v = "1";
            else if (v.Equals("false", StringComparison.OrdinalIgnoreCase)) v = "0";
            else if (v == "" && ty.Name != "decimal" && ty.Name != "float") v = "0";
            else if (!double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, out _) || v.Contains('e') || v.Contains('E')) return;
            lit.K = TK.Num; lit.T = v;
        }
        for (int i = 1; i + 1 < t.Count; i++)
        {
            var x = t[i];
            if (x.K == TK.Sym && x.T is "=" or "<>" or "!=" or "<" or ">" or "<=" or ">=")
            {
                var (lb, le) = LeftOperand(t, i); var (rb, re) = RightOperand(t, i);
                if (lb < 0 || rb < 0) continue;
                if (rb == re && t[rb].K == TK.Str) Lit(t[rb], t.GetRange(lb, le - lb + 1));
                else if (lb == le && t[lb].K == TK.Str) Lit(t[lb], t.GetRange(rb, re - rb + 1));
            }
            else if (x.Is("BETWEEN"))
            {
                // a BETWEEN b AND c: b and c against a
                var (lb, le) = LeftOperand(t, i);
                var (rb, re) = RightOperand(t, i);
                if (lb < 0 || rb < 0) continue;
                var left = t.GetRange(lb, le - lb + 1);
                if (rb == re) Lit(t[rb], left);
                if (re + 2 < t.Count && t[re + 1].Is("AND")) { var (cb, ce) = RightOperand(t, re + 1); if (cb == ce && cb >= 0) Lit(t[cb], left); }
            }
            else if ((x.Is("IFNULL") || x.Is("COALESCE")) && t[i + 1].IsSym("("))
            {
                int e = Match(t, i + 1);
                var args = SplitTop(t, i + 2, e);
                if (args.Count == 2 && args[1].Count == 1 && args[1][0].K == TK.Str) Lit(args[1][0], args[0]);
            }
            else if (x.Is("CASE") && !t[i + 1].Is("WHEN"))
            {
                // CASE a WHEN '1' THEN ..: each WHEN value of this CASE against a (THEN and ELSE values are results)
                int w = TopLevel(t, i + 1, y => y.Is("WHEN"));
                if (w < 0) continue;
                var operand = t.GetRange(i + 1, w - i - 1);
                for (int k = w, depth = 0, cases = 0; k + 2 < t.Count && !(depth == 0 && cases == 0 && t[k].Is("END")); k++)
                {
                    if (t[k].IsSym("(")) depth++; else if (t[k].IsSym(")")) depth--; else if (t[k].Is("CASE")) cases++; else if (t[k].Is("END")) cases--;
                    else if (depth == 0 && cases == 0 && t[k].Is("WHEN") && t[k + 2].Is("THEN")) Lit(t[k + 1], operand);
                }
            }
        }
        // INSERT INTO t (a, b) VALUES (..): each value against its column
        if (t.Count > 4 && t[0].Is("INSERT") && t[2].IsName)
        {
            int k = 3; string table = t[2].T;
            while (k + 1 < t.Count && t[k].IsSym(".")) { table = t[k + 1].T; k += 2; }
            if (k >= t.Count) return;
            List<List<Tok>> cols;
            int v;
            if (t[k].IsSym("(")) { int ce = Match(t, k); cols = SplitTop(t, k + 1, ce); v = ce + 1; }
            else { cols = db.ColumnNames(table).Select(c => new List<Tok> { new Tok(TK.QName, c) }).ToList(); v = k; }
            if (v >= t.Count || !t[v].Is("VALUES")) return;
            v++;
            while (v < t.Count && t[v].IsSym("("))
            {
                int ve = Match(t, v);
                var vals = SplitTop(t, v + 1, ve);
                for (int n = 0; n < Math.Min(cols.Count, vals.Count); n++)
                    if (vals[n].Count == 1 && vals[n][0].K == TK.Str && cols[n].Count == 1)
                        Lit(vals[n][0], new List<Tok> { new Tok(TK.QName, cols[n][0].T) });
                v = ve + 1;
                if (v < t.Count && t[v].IsSym(",")) v++;
            }
        }
    }

    // ---------------------------------------------------------------- DDL

    /// <summary>CREATE TABLE in T-SQL to SQLite; identity columns that aren't the single primary key get a trigger.</summary>
    public static List<string> CreateTable(List<Tok> s, ISchema db)
    {
        int at = 2;
        var nameToks = new List<Tok>();
        while (at < s.Count && !s[at].IsSym("(")) nameToks.Add(s[at++]);
        var nm = nameToks.Where(x => x.IsName).ToList();
        string table = nm.Count > 0 ? nm[^1].T : "t";
        int close = Match(s, at);
        var parts = SplitTop(s, at + 1, close);
        var cols = new List<string>(); var cons = new List<string>();
        string identCol = null; long seed = 1; var pk = new List<string>(); bool identIsInlinePk = false;
        var colSql = new Dictionary<string, (string decl, string rest)>();
        var order = new List<string>();
        foreach (var p in parts)
        {
            if (p.Count == 0) continue;
            int k = 0;
            if (p[0].Is("CONSTRAINT")) k = 2;
            if (k < p.Count && (p[k].Is("PRIMARY") || p[k].Is("UNIQUE") || p[k].Is("FOREIGN") || p[k].Is("CHECK") || p[k].Is("INDEX")))
            {
                bool isPk = p[k].Is("PRIMARY");
                // FOREIGN KEY, CHECK and INDEX entries are skipped, so SQLite enforces none of
                // them.
                if (!isPk && !p[k].Is("UNIQUE")) continue;
                int o = p.FindIndex(k, x => x.IsSym("("));
                if (o < 0) continue;
                int c = Match(p, o);
                var names = new List<string>();
                for (int q = o + 1; q < c; q++) if (p[q].IsName && !p[q].Is("ASC") && !p[q].Is("DESC")) names.Add(p[q].T);
                if (isPk) pk.AddRange(names);
                else cons.Add("UNIQUE (" + string.Join(", ", names.Select(Q)) + ")");
                continue;
            }
            var (name, decl, rest, ident, sd, inlinePk) = ColumnDef(p, db);
            if (ident) { identCol = name; seed = sd; identIsInlinePk = inlinePk; }
            else if (inlinePk) pk.Add(name);
            colSql[name] = (decl, rest); order.Add(name);
        }
        if (identIsInlinePk) pk.Insert(0, identCol);
        bool identPk = identCol != null && pk.Count == 1 && pk[0].Equals(identCol, StringComparison.OrdinalIgnoreCase);
        foreach (var c in order)
        {
            var (decl, rest) = colSql[c];
            // The identity key becomes SQLite's AUTOINCREMENT rowid, which always steps by one.
            if (identPk && c == identCol) cols.Add(Q(c) + " INTEGER PRIMARY KEY AUTOINCREMENT");
            else if (c == identCol) cols.Add(Q(c) + " " + decl + rest.Replace(" NOT NULL", ""));
            else cols.Add(Q(c) + " " + decl + rest);
        }
        if (!identPk && pk.Count > 0) cons.Insert(0, "PRIMARY KEY (" + string.Join(", ", pk.Select(Q)) + ")");
        // Names starting with # become TEMP tables, visible only to this SQLite connection. ##
        // global temporary tables, which SQL Server shares across sessions, are treated the same
        // way.
        bool temp = table.StartsWith("#");
        var res = new List<string> { "CREATE " + (temp ? "TEMP " : "") + "TABLE " + Q(table) + " (" + string.Join(", ", cols.Concat(cons)) + ")" };
        // An identity column that is not the sole key copies the rowid after each insert, so its
        // seed is ignored. Because this table has no AUTOINCREMENT, deleting the highest row lets
        // its number be handed out again, which SQL Server's identity does not do.
        if (identCol != null && !identPk)
            res.Add($"CREATE TRIGGER {Q("__identity_" + table)} AFTER INSERT ON {Q(table)} WHEN NEW.{Q(identCol)} IS NULL BEGIN UPDATE {Q(table)} SET {Q(identCol)} = NEW.rowid WHERE rowid = NEW.rowid; END");
        // Makes the first key equal the seed. For example, IDENTITY(100,1) stores 99 here, so the
        // first row gets 100.
        if (identPk && seed != 1) res.Add($"INSERT INTO sqlite_sequence (name, seq) VALUES ('{table.Replace("'", "''")}', {seed - 1})");
        return res;
    }

    public static string Q(string n) => "\"" + n.Replace("\"", "\"\"") + "\"";

    public static List<List<Tok>> SplitTop(List<Tok> s, int from, int to)
    {
        var res = new List<List<Tok>>(); var cur = new List<Tok>(); int depth = 0;
        for (int i = from; i < to; i++)
        {
            if (s[i].IsSym("(")) depth++; else if (s[i].IsSym(")")) depth--;
            if (depth == 0 && s[i].IsSym(",")) { res.Add(cur); cur = new List<Tok>(); continue; }
            cur.Add(s[i]);
        }
        res.Add(cur);
        return res;
    }

    /// <summary>One column definition: name, declared type, the rest (NOT NULL, DEFAULT, COLLATE).</summary>
    public static (string name, string decl, string rest, bool ident, long seed, bool pk) ColumnDef(List<Tok> p, ISchema db)
    {
        string name = p[0].T;
        // a computed column, "name AS (expr)": SQLite's generated column, left out of INSERTs without a column list as in SQL Server
        if (p.Count > 2 && p[1].Is("AS") && p[2].IsSym("(")) return (name, "", "GENERATED ALWAYS AS " + Lexer.Join(Rewrite(p.GetRange(2, Match(p, 2) - 1), db)), false, 1, false);
        int k = 1;
        string decl = "";
        if (k < p.Count && p[k].IsName && !p[k].Is("IDENTITY") && !p[k].Is("NOT") && !p[k].Is("NULL"))
        {
            decl = p[k].T.ToLowerInvariant(); k++;
            if (k < p.Count && p[k].IsSym("("))
            {
                int c = Match(p, k);
                decl += "(" + string.Join(",", p.GetRange(k + 1, c - k - 1).Where(x => !x.IsSym(",")).Select(x => x.Is("max") ? "-1" : x.T.ToLowerInvariant())) + ")";
                k = c + 1;
            }
        }
        bool ident = false, pk = false, notNull = false; long seed = 1; string def = null;
        while (k < p.Count)
        {
            var x = p[k];
            if (x.Is("IDENTITY"))
            {
                ident = true; k++;
                // Only the seed is read from IDENTITY(seed, increment); the increment is ignored.
                if (k < p.Count && p[k].IsSym("(")) { int c = Match(p, k); if (k + 1 < c && p[k + 1].K == TK.Num) long.TryParse(p[k + 1].T, out seed); k = c + 1; }
                continue;
            }
            if (x.Is("NOT") && k + 1 < p.Count && p[k + 1].Is("NULL")) { notNull = true; k += 2; continue; }
            if (x.Is("CONSTRAINT")) { k += 2; continue; }
            if (x.Is("PRIMARY")) { pk = true; k += 2; continue; }
            if (x.Is("DEFAULT"))
            {
                k++;
                int b = k;
                if (k < p.Count && p[k].IsSym("(")) k = Match(p, k) + 1;
                else { if (k < p.Count && p[k].IsSym("-")) k++; k++; }
                var e = p.GetRange(b, Math.Min(k, p.Count) - b);
                // These defaults give local time to the whole second, as text. SQL Server's
                // GETDATE keeps fractions of a second, and SYSDATETIME keeps more.
                if (e.Any(y => y.Is("GETDATE") || y.Is("CURRENT_TIMESTAMP") || y.Is("SYSDATETIME"))) def = "(strftime('%Y-%m-%d %H:%M:%S','now','localtime'))";
                else if (e.Any(y => y.Is("NEWID"))) def = "(upper(hex(randomblob(4))||'-'||hex(randomblob(2))||'-'||hex(randomblob(2))||'-'||hex(randomblob(2))||'-'||hex(randomblob(6))))";
                else def = "(" + Lexer.Join(Rewrite(e, db)) + ")";
                continue;
            }
            if (x.IsSym("(")) { k = Match(p, k) + 1; continue; }
            k++;
        }
        var ty = SqlType.Parse(decl);
        // decimal and money keep REAL affinity ("float" in the type name), so 3 / 2 gives 1.5 as in SQL Server
        if (ty?.Name == "decimal") { int p0 = decl.IndexOf('('); decl = p0 < 0 ? decl + " float" : decl[..p0] + " float" + decl[p0..]; }
        if (def != null && ty?.Name == "bit") def = def.Replace("'True'", "1", StringComparison.OrdinalIgnoreCase).Replace("'False'", "0", StringComparison.OrdinalIgnoreCase);
        string rest = "";
        if (ty != null && ty.IsString) rest += " COLLATE TSQL";
        if (notNull) rest += " NOT NULL";
        if (def != null) rest += " DEFAULT " + def;
        if (decl == "") decl = "nvarchar(4000)";
        return (name, decl, rest, ident, seed, pk);
    }
}

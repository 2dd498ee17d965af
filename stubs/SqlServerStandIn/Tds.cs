// Replaces the network side of Microsoft SQL Server: the TDS 7.x protocol (PRELOGIN, LOGIN7, SQL
// batch, RPC sp_executesql, transaction-manager requests, attention) as System.Data.SqlClient speaks
// it, and the SQL Server Browser's answer (SSRP) on UDP 1434 that turns an instance name into a port.
using System.Buffers.Binary;
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

/// <summary>A SQL Server column type as sent in COLMETADATA.</summary>
class SqlType
{
    public string Name;   // int bigint smallint tinyint bit decimal float real datetime nvarchar varbinary uniqueidentifier
    public int Len;       // nvarchar: chars (-1 = max); varbinary: bytes (-1 = max)
    public byte Prec = 18, Scale;
    public bool Identity;
    public bool IsString => Name == "nvarchar";
    public bool IsNumber => Name is "int" or "bigint" or "smallint" or "tinyint" or "bit" or "decimal" or "float" or "real";
    public SqlType(string n, int len = 0) { Name = n; Len = len; }
    public static SqlType Dec(int p, int s) => new SqlType("decimal") { Prec = (byte)p, Scale = (byte)s };

    /// <summary>A declared type ("nvarchar(50)", "decimal(18, 2)", "INTEGER", "money") or null.</summary>
    public static SqlType Parse(string decl)
    {
        if (string.IsNullOrWhiteSpace(decl)) return null;
        string d = decl.Trim().ToLowerInvariant().Replace("[", "").Replace("]", "").Replace("\"", "");
        string b = d, arg = "";
        int p = d.IndexOf('(');
        if (p >= 0) { b = d[..p].Trim(); arg = d[(p + 1)..].TrimEnd(')', ' '); }
        if (b.EndsWith(" float") && b != "double float") b = b[..^6];
        var args = arg.Split(',', StringSplitOptions.TrimEntries | StringSplitOptions.RemoveEmptyEntries);
        int A(int i, int def) => args.Length > i && int.TryParse(args[i], out var v) ? v : (args.Length > i && args[i] == "max" ? -1 : def);
        switch (b)
        {
            case "int": case "integer": return new SqlType("int");
            case "bigint": return new SqlType("bigint");
            case "smallint": return new SqlType("smallint");
            case "tinyint": return new SqlType("tinyint");
            case "bit": case "boolean": return new SqlType("bit");
            case "decimal": case "numeric": case "dec": return Dec(A(0, 18), A(1, 0));
            // money and smallmoney become decimal(19, 4) and decimal(10, 4) in this stub, while
            // SQL Server keeps them as their own money types.
            case "money": return Dec(19, 4);
            case "smallmoney": return Dec(10, 4);
            case "float": case "double": case "double precision": return new SqlType("float");
            case "real": return new SqlType("real");
            // Every date and time type collapses to datetime here, so date, datetime2 and
            // datetimeoffset lose the range, precision and offset that SQL Server keeps for each
            // of them.
            case "datetime": case "smalldatetime": case "date": case "datetime2": case "datetimeoffset": return new SqlType("datetime");
            // char and varchar are treated as nvarchar in this stub, whereas SQL Server keeps them
            // as non-Unicode types stored in their collation's code page.
            case "nvarchar": case "varchar": case "nchar": case "char": case "sysname": case "character varying": case "character":
                { int n = A(0, b == "sysname" ? 128 : 30); return new SqlType("nvarchar", n > 4000 ? -1 : n); }
            // time becomes a 16-character nvarchar here, unlike SQL Server, which returns time as
            // its own date and time type.
            case "text": case "ntext": case "xml": case "time": return new SqlType("nvarchar", b == "time" ? 16 : -1);
            case "image": case "varbinary": case "binary": case "blob": case "timestamp": case "rowversion":
                { int n = A(0, -1); return new SqlType("varbinary", n > 8000 ? -1 : n); }
            case "uniqueidentifier": return new SqlType("uniqueidentifier");
        }
        return null;
    }
}

class SqlError : Exception
{
    public int Number;
    public SqlError(int n, string m) : base(m) { Number = n; }
}

/// <summary>Builds a server message (tokens) and sends it as TDS packets of type 4.</summary>
class TdsWriter
{
    readonly MemoryStream ms = new();
    public int PacketSize = 4096;
    public void B(byte v) => ms.WriteByte(v);
    public void U16(int v) { B((byte)v); B((byte)(v >> 8)); }
    public void I32(int v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(s, v); ms.Write(s); }
    public void I64(long v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(s, v); ms.Write(s); }
    public void Bytes(byte[] b) => ms.Write(b);
    public void BVarChar(string s) { s ??= ""; B((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public void USVarChar(string s) { s ??= ""; U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General CI AS

    public void EnvChange(byte type, string nv, string ov)
    {
        var n = Encoding.Unicode.GetBytes(nv); var o = Encoding.Unicode.GetBytes(ov ?? "");
        B(0xE3); U16(3 + n.Length + o.Length); B(type); B((byte)nv.Length); Bytes(n); B((byte)(ov ?? "").Length); Bytes(o);
    }
    public void EnvChangeBin(byte type, byte[] nv, byte[] ov)
    {
        B(0xE3); U16(3 + nv.Length + ov.Length); B(type); B((byte)nv.Length); Bytes(nv); B((byte)ov.Length); Bytes(ov);
    }
    public void Message(bool error, int number, string msg, byte cls = 16, int line = 1)
    {
        msg ??= "";
        var server = Environment.MachineName;
        B(error ? (byte)0xAA : (byte)0xAB);
        U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4);
        I32(number); B(1); B(error ? cls : (byte)0); USVarChar(msg); BVarChar(server); BVarChar(""); I32(line);
    }
    public const int MORE = 1, ERROR = 2, COUNT = 0x10, ATTN = 0x20;
    public void Done(byte token, int status, int curCmd, long count) { B(token); U16(status); U16(curCmd); I64(count); }

    public void ColMetadata(List<(string name, SqlType type)> cols)
    {
        B(0x81); U16(cols.Count);
        foreach (var (name, t) in cols)
        {
            // Every column is flagged nullable whatever was declared, whereas SQL Server reports
            // each column's real nullability in COLMETADATA.
            I32(0); U16(t.Identity ? 0x0019 : 0x0009); // nullable, updatable unknown / identity
            TypeInfo(t);
            BVarChar(name);
        }
    }
    void TypeInfo(SqlType t)
    {
        switch (t.Name)
        {
            case "int": B(0x26); B(4); break;
            case "bigint": B(0x26); B(8); break;
            case "smallint": B(0x26); B(2); break;
            case "tinyint": B(0x26); B(1); break;
            case "bit": B(0x68); B(1); break;
            case "float": B(0x6D); B(8); break;
            case "real": B(0x6D); B(4); break;
            // Decimals always go out with a length of 17 bytes here, while SQL Server sizes the
            // field by precision, using 5, 9, 13 or 17 bytes.
            case "decimal": B(0x6A); B(17); B(t.Prec); B(t.Scale); break;
            case "datetime": B(0x6F); B(8); break;
            case "uniqueidentifier": B(0x24); B(16); break;
            case "varbinary": B(0xA5); U16(t.Len <= 0 || t.Len > 8000 ? 0xFFFF : t.Len); break;
            default: B(0xE7); U16(t.Len <= 0 || t.Len > 4000 ? 0xFFFF : t.Len * 2); Bytes(Collation); break;
        }
    }

    public void Row(List<(string name, SqlType type)> cols, object[] vals)
    {
        B(0xD1);
        for (int i = 0; i < cols.Count; i++) Value(cols[i].type, vals[i]);
    }
    void Value(SqlType t, object v)
    {
        bool nul = v == null || v is DBNull;
        switch (t.Name)
        {
            case "int": case "bigint": case "smallint": case "tinyint":
                {
                    int n = t.Name switch { "int" => 4, "bigint" => 8, "smallint" => 2, _ => 1 };
                    if (nul) { B(0); break; }
                    long l = Convert.ToInt64(v); B((byte)n);
                    if (n == 8) I64(l); else if (n == 4) I32((int)l); else if (n == 2) U16((int)l); else B((byte)l);
                    break;
                }
            case "bit": if (nul) B(0); else { B(1); B(Convert.ToBoolean(v) ? (byte)1 : (byte)0); } break;
            case "float": if (nul) B(0); else { B(8); I64(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v))); } break;
            case "real": if (nul) B(0); else { B(4); I32(BitConverter.SingleToInt32Bits(Convert.ToSingle(v))); } break;
            case "decimal":
                {
                    if (nul) { B(0); break; }
                    decimal d = Math.Round(Convert.ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
                    var big = new BigInteger(Math.Abs(d) * (decimal)Math.Pow(10, t.Scale));
                    B(17); B(d >= 0 ? (byte)1 : (byte)0);
                    var mag = big.ToByteArray(isUnsigned: true, isBigEndian: false);
                    var buf = new byte[16]; Array.Copy(mag, buf, Math.Min(16, mag.Length)); Bytes(buf);
                    break;
                }
            case "datetime":
                {
                    if (nul) { B(0); break; }
                    var dt = (DateTime)v;
                    int days = (dt.Date - new DateTime(1900, 1, 1)).Days;
                    long ticks = (long)Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3);
                    B(8); I32(days); I32((int)(uint)ticks);
                    break;
                }
            case "uniqueidentifier": if (nul) B(0); else { B(16); Bytes(((Guid)v).ToByteArray()); } break;
            case "varbinary": Var(t.Len <= 0 || t.Len > 8000, nul ? null : (byte[])v); break;
            default: Var(t.Len <= 0 || t.Len > 4000, nul ? null : Encoding.Unicode.GetBytes((string)v)); break;
        }
    }
    void Var(bool plp, byte[] b)
    {
        if (!plp) { if (b == null) U16(0xFFFF); else { U16(b.Length); Bytes(b); } return; }
        if (b == null) { I64(-1); return; }
        I64(b.Length);
        if (b.Length > 0) { I32(b.Length); Bytes(b); }
        I32(0);
    }

    public void Send(Stream s)
    {
        var data = ms.ToArray(); ms.SetLength(0);
        int max = Math.Max(512, PacketSize) - 8, off = 0; byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - off);
            // The packet header's session id is always 51 in this stub, where SQL Server sends the
            // connection's own session id.
            var hdr = new byte[8] { 0x04, (byte)(off + n >= data.Length ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 51, id++, 0 };
            s.Write(hdr); s.Write(data, off, n); off += n;
        } while (off < data.Length);
        s.Flush();
    }
}

/// <summary>Reads what the client sent: one TDS message, then its fields.</summary>
class TdsReader
{
    public byte[] D; public int P;
    public TdsReader(byte[] d, int p = 0) { D = d; P = p; }
    public bool More => P < D.Length;
    public byte B() => D[P++];
    public int U16() { int v = D[P] | D[P + 1] << 8; P += 2; return v; }
    public int I32() { int v = BinaryPrimitives.ReadInt32LittleEndian(D.AsSpan(P)); P += 4; return v; }
    public long I64() { long v = BinaryPrimitives.ReadInt64LittleEndian(D.AsSpan(P)); P += 8; return v; }
    public byte[] Take(int n) { var r = D.AsSpan(P, n).ToArray(); P += n; return r; }
    public string Uni(int chars) { var s = Encoding.Unicode.GetString(D, P, chars * 2); P += chars * 2; return s; }
    public void SkipAllHeaders() { int n = BinaryPrimitives.ReadInt32LittleEndian(D.AsSpan(P)); P += n; }

    /// <summary>One RPC parameter value: TYPE_INFO then the value, as a .NET value or null.</summary>
    public object ParamValue()
    {
        byte ty = B();
        switch (ty)
        {
            case 0x1F: return null;
            case 0x30: return B();
            case 0x32: return B() != 0;
            case 0x34: return (short)U16();
            case 0x38: return I32();
            case 0x7F: return I64();
            case 0x3B: return (double)BitConverter.Int32BitsToSingle(I32());
            case 0x3E: return BitConverter.Int64BitsToDouble(I64());
            case 0x3C: { long hi = I32(); long lo = (uint)I32(); return (decimal)((hi << 32) | lo) / 10000m; }
            case 0x7A: return (decimal)I32() / 10000m;
            case 0x3D: return DateTimeVal(8);
            case 0x3A: return DateTimeVal(4);
        }
        if (ty is 0x24 or 0x26 or 0x68 or 0x6D or 0x6E or 0x6F)
        {
            B(); int len = B();
            if (len == 0) return null;
            switch (ty)
            {
                case 0x24: return new Guid(Take(16));
                case 0x26: return len switch { 1 => (object)B(), 2 => (short)U16(), 4 => I32(), _ => I64() };
                case 0x68: return B() != 0;
                case 0x6D: return len == 4 ? (double)BitConverter.Int32BitsToSingle(I32()) : BitConverter.Int64BitsToDouble(I64());
                case 0x6E: if (len == 4) return (decimal)I32() / 10000m; { long hi = I32(); long lo = (uint)I32(); return (decimal)((hi << 32) | lo) / 10000m; }
                case 0x6F: return DateTimeVal(len);
            }
        }
        if (ty is 0x6A or 0x6C or 0x37 or 0x3F)
        {
            B(); B(); byte scale = B();
            int len = B(); if (len == 0) return null;
            bool pos = B() == 1;
            var mag = new BigInteger(Take(len - 1), isUnsigned: true, isBigEndian: false);
            decimal d = (decimal)mag / (decimal)Math.Pow(10, scale);
            return pos ? d : -d;
        }
        if (ty == 0x28) { int len = B(); if (len == 0) return null; return Date3(); }
        if (ty is 0x29 or 0x2A or 0x2B)
        {
            int scale = B(); int len = B(); if (len == 0) return null;
            int tl = scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
            var tb = new byte[8]; Array.Copy(D, P, tb, 0, tl); P += tl;
            long units = BitConverter.ToInt64(tb); var time = TimeSpan.FromTicks(units * (long)Math.Pow(10, 7 - scale));
            if (ty == 0x29) return new DateTime(1900, 1, 1) + time;
            var dt = Date3() + time;
            if (ty == 0x2B) { int off = (short)U16(); dt = dt.AddMinutes(off); }
            return dt;
        }
        if (ty is 0xA5 or 0xAD or 0xA7 or 0xAF or 0xE7 or 0xEF)
        {
            int max = U16();
            bool text = ty is 0xA7 or 0xAF or 0xE7 or 0xEF, uni = ty is 0xE7 or 0xEF;
            if (text) Take(5);
            byte[] b;
            if (max == 0xFFFF)
            {
                long total = I64(); if (total == -1) return null;
                var ms = new MemoryStream();
                while (true) { int n = I32(); if (n == 0) break; ms.Write(D, P, n); P += n; }
                b = ms.ToArray();
            }
            else { int n = U16(); if (n == 0xFFFF) return null; b = Take(n); }
            if (!text) return b;
            return uni ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
        }
        if (ty is 0x22 or 0x23 or 0x63)
        {
            I32(); if (ty != 0x22) Take(5);
            int n = I32(); if (n == -1) return null;
            var b = Take(n);
            return ty == 0x22 ? b : ty == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
        }
        if (ty == 0xF1)
        {
            if (B() != 0) { Uni(B()); Uni(B()); Uni(U16()); }
            long total = I64(); if (total == -1) return null;
            var ms = new MemoryStream();
            while (true) { int n = I32(); if (n == 0) break; ms.Write(D, P, n); P += n; }
            return Encoding.Unicode.GetString(ms.ToArray());
        }
        throw new SqlError(8016, $"The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Type 0x{ty:X2} is not supported by the stand-in.");
    }
    DateTime Date3() { int days = D[P] | D[P + 1] << 8 | D[P + 2] << 16; P += 3; return new DateTime(1, 1, 1).AddDays(days); }
    DateTime DateTimeVal(int len)
    {
        if (len == 4) { int days = U16(); int mins = U16(); return new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
        int d = I32(); uint t = (uint)I32();
        return new DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(t / 0.3));
    }
}

/// <summary>One client connection.</summary>
class TdsConnection
{
    readonly TcpClient client;
    readonly Server server;
    Session session;
    Stream s;
    readonly TdsWriter w = new();
    byte[] version = { 0x74, 0x00, 0x00, 0x04 };

    public TdsConnection(TcpClient c, Server srv) { client = c; server = srv; }

    (byte type, byte status, byte[] data) ReadMessage()
    {
        var all = new MemoryStream(); byte type = 0, first = 0; bool firstPkt = true;
        var hdr = new byte[8];
        while (true)
        {
            if (!ReadFull(hdr, 8)) return (0, 0, null);
            int len = hdr[2] << 8 | hdr[3];
            var body = new byte[len - 8];
            if (!ReadFull(body, body.Length)) return (0, 0, null);
            if (firstPkt) { type = hdr[0]; first = hdr[1]; firstPkt = false; }
            all.Write(body);
            if ((hdr[1] & 1) != 0) break;
        }
        return (type, first, all.ToArray());
    }
    bool ReadFull(byte[] b, int n)
    {
        int o = 0;
        while (o < n) { int r = s.Read(b, o, n - o); if (r <= 0) return false; o += r; }
        return true;
    }

    public void Run()
    {
        using var _ = client;
        s = client.GetStream();
        try
        {
            while (true)
            {
                var (type, status, data) = ReadMessage();
                if (data == null) break;
                if ((status & 0x18) != 0 && session != null) try { session.Reset((status & 0x08) != 0, w); } catch (SqlError) { }
                switch (type)
                {
                    case 0x12: PreLogin(); break;
                    case 0x10: Login(data); break;
                    case 0x01: Batch(data); break;
                    case 0x03: Rpc(data); break;
                    case 0x0E: TransactionManager(data); break;
                    case 0x06: w.Done(0xFD, TdsWriter.ATTN, 0, 0); break;
                    default: w.Message(true, 8016, $"TDS message type {type} is not supported by the stand-in."); w.Done(0xFD, TdsWriter.ERROR, 0, 0); break;
                }
                w.Send(s);
            }
        }
        catch (IOException) { }
        catch (Exception e) { Console.Error.WriteLine("connection: " + e); }
        finally { session?.Close(); }
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT (ok), THREADID, MARS (off)
        var opts = new (byte tok, byte[] val)[] {
            (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (3, Array.Empty<byte>()), (4, new byte[] { 0 }) };
        // The answer reports that encryption is not supported, so no TLS handshake follows, unlike
        // SQL Server, which can encrypt the connection or at least the login. The version it
        // reports is fixed.
        int off = opts.Length * 5 + 1;
        foreach (var (tok, val) in opts) { w.B(tok); w.B((byte)(off >> 8)); w.B((byte)off); w.B((byte)(val.Length >> 8)); w.B((byte)val.Length); off += val.Length; }
        w.B(0xFF);
        foreach (var (_, val) in opts) w.Bytes(val);
    }

    void Login(byte[] d)
    {
        var r = new TdsReader(d);
        uint ver = BinaryPrimitives.ReadUInt32LittleEndian(d.AsSpan(4));
        int packet = BinaryPrimitives.ReadInt32LittleEndian(d.AsSpan(8));
        string Field(int at) { int ib = d[at] | d[at + 1] << 8, cch = d[at + 2] | d[at + 3] << 8; return Encoding.Unicode.GetString(d, ib, cch * 2); }
        // The password and the requested language are never read, so any login succeeds once the
        // database opens and us_english is always reported, whereas SQL Server checks the
        // credentials.
        string user = Field(40), lang = Field(64), db = Field(68);
        if (ver < 0x74000004) version = ver >= 0x730B0003 ? new byte[] { 0x73, 0x0B, 0x00, 0x03 } : new byte[] { 0x72, 0x09, 0x00, 0x02 };
        if (packet < 512 || packet > 32767) packet = 4096;
        if (db == "") db = "master";
        try
        {
            session = new Session(server, db);
        }
        catch (SqlError e)
        {
            w.Message(true, e.Number, e.Message, 11);
            w.Message(true, 18456, $"Login failed for user '{user}'.", 14);
            w.Done(0xFD, TdsWriter.ERROR, 0, 0);
            return;
        }
        w.EnvChange(1, session.Db, "master");
        w.Message(false, 5701, $"Changed database context to '{session.Db}'.", 0);
        w.EnvChangeBin(7, TdsWriter.Collation, Array.Empty<byte>());
        w.EnvChange(2, "us_english", "");
        w.Message(false, 5703, "Changed language setting to us_english.", 0);
        const string prog = "Microsoft SQL Server";
        w.B(0xAD); w.U16(1 + 4 + 1 + prog.Length * 2 + 4); w.B(1); w.Bytes(version); w.BVarChar(prog); w.Bytes(new byte[] { 15, 0, 0x07, 0xD0 });
        w.EnvChange(4, packet.ToString(CultureInfo.InvariantCulture), "4096");
        w.Done(0xFD, 0, 0, 0);
        w.PacketSize = packet;
    }

    bool Tds72 => version[0] >= 0x72;

    void Batch(byte[] d)
    {
        var r = new TdsReader(d);
        if (Tds72) r.SkipAllHeaders();
        string sql = Encoding.Unicode.GetString(d, r.P, d.Length - r.P);
        session.RunBatch(sql, new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase), w, false);
    }

    void Rpc(byte[] d)
    {
        var r = new TdsReader(d);
        if (Tds72) r.SkipAllHeaders();
        while (r.More)
        {
            int nl = r.U16();
            string proc = nl == 0xFFFF ? "#" + r.U16() : r.Uni(nl);
            r.U16();
            var pars = new List<(string name, object val)>();
            try
            {
                while (r.More && r.D[r.P] != 0x80 && r.D[r.P] != 0xFF)
                {
                    string name = r.Uni(r.B());
                    r.B();
                    pars.Add((name, r.ParamValue()));
                }
            }
            catch (SqlError e) { w.Message(true, e.Number, e.Message); w.Done(0xFE, TdsWriter.ERROR, 0, 0); return; }
            if (proc == "#10" || proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                var vars = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
                for (int i = 2; i < pars.Count; i++) vars[pars[i].name.StartsWith("@") ? pars[i].name : "@" + pars[i].name] = pars[i].val;
                session.RunBatch(pars.Count > 0 ? pars[0].val as string ?? "" : "", vars, w, true);
            }
            else
            {
                // A stored procedure called by name runs as EXEC with its parameters.
                var vars = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
                foreach (var (n, v) in pars) vars[n] = v;
                session.RunBatch("EXEC " + proc + " " + string.Join(", ", pars.Select(p => p.name)), vars, w, true);
            }
            if (r.More) r.B();
        }
    }

    void TransactionManager(byte[] d)
    {
        var r = new TdsReader(d);
        if (Tds72) r.SkipAllHeaders();
        int req = r.U16();
        try
        {
            switch (req)
            {
                case 5: session.Begin(w); break;
                case 7: session.Commit(w); break;
                case 8: session.Rollback(w); break;
                // A save point request does nothing here and nothing is recorded, unlike SQL
                // Server, which keeps the save point so that a later rollback can stop at it.
                case 9: break; // save point: kept as part of the whole transaction
                default: throw new SqlError(8016, $"Transaction request {req} is not supported by the stand-in.");
            }
            w.Done(0xFD, 0, 0, 0);
        }
        catch (Exception e) { w.Message(true, (e as SqlError)?.Number ?? 50000, e.Message); w.Done(0xFD, TdsWriter.ERROR, 0, 0); }
    }
}

/// <summary>The SQL Server Browser: answers an instance request (SSRP) with this server's TCP port.</summary>
class Browser
{
    public static bool Run(IPAddress addr, int tcpPort)
    {
        UdpClient udp;
        try { udp = new UdpClient(new IPEndPoint(addr, 1434)); }
        catch (Exception e) { Console.Error.WriteLine($"browser on {addr}:1434 not started: {e.Message}"); return false; }
        new Thread(() =>
        {
            while (true)
            {
                try
                {
                    var from = new IPEndPoint(IPAddress.Any, 0);
                    var req = udp.Receive(ref from);
                    if (req.Length == 0) continue;
                    string inst = "MSSQLSERVER";
                    // Any instance name gets this server's port and a fixed version back, while
                    // the SQL Server Browser answers only for instances that are actually
                    // installed.
                    if ((req[0] == 0x04 || req[0] == 0x03) && req.Length > 1) inst = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd('\0');
                    else if (req[0] != 0x02 && req[0] != 0x03) continue;
                    var text = $"ServerName;{Environment.MachineName};InstanceName;{inst};IsClustered;No;Version;15.0.2000.5;tcp;{tcpPort};;";
                    var body = Encoding.ASCII.GetBytes(text);
                    var resp = new byte[3 + body.Length];
                    resp[0] = 0x05; resp[1] = (byte)body.Length; resp[2] = (byte)(body.Length >> 8);
                    body.CopyTo(resp, 3);
                    udp.Send(resp, resp.Length, from);
                }
                catch (Exception e) { Console.Error.WriteLine("browser: " + e.Message); }
            }
        }) { IsBackground = true }.Start();
        return true;
    }
}

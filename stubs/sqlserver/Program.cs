// A stand-in for SQL Server, for this machine (SQL Server can't be had here).
// It speaks enough of the TDS protocol (7.4, no encryption, SQL authentication) for the program's
// System.Data.SqlClient under Mono, and keeps the data in SQLite: each T-SQL statement is translated
// (dbo./docsearchsqldb.dbo. prefixes dropped, [names] quoted, N'..', TOP n, GETDATE, ISNULL, LEN)
// and run there. The database is created from 002_DocSearcsql/src/docsearchsqldb.sql when new.
// Usage: sqlserver [--port 1433] [--data <folder>] [--schema <docsearchsqldb.sql>]
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

static class Program
{
    internal const string Login = "docsearch", LoginPassword = "CHANGE_ME_PASSWORD";
    static SqliteConnection Db;
    static readonly object DbLock = new object();

    static void Main(string[] args)
    {
        int port = 1433;
        string data = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData, Environment.SpecialFolderOption.Create), "docsearch-sqlserver");
        string schema = null;
        for (int i = 0; i + 1 < args.Length; i += 2)
        {
            if (args[i] == "--port") port = int.Parse(args[i + 1]);
            else if (args[i] == "--data") data = args[i + 1];
            else if (args[i] == "--schema") schema = args[i + 1];
        }
        Directory.CreateDirectory(data);
        Db = new SqliteConnection("Data Source=" + Path.Combine(data, "docsearchsqldb.db"));
        Db.Open();
        Exec("PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL;");
        using (var c = Db.CreateCommand())
        {
            c.CommandText = "SELECT COUNT(*) FROM sqlite_master WHERE type='table'";
            if ((long)c.ExecuteScalar() == 0)
            {
                string ddl = File.ReadAllText(schema ?? FindSchema());
                // Every VARCHAR(n) and NVARCHAR(n) column becomes SQLite TEXT with NOCASE
                // collation. So no length limit is kept, where SQL Server rejects a value longer
                // than n. Case is also folded for ASCII letters only.
                ddl = Regex.Replace(ddl, @"\bN?VARCHAR\s*\(\s*(\d+|MAX)\s*\)", "TEXT COLLATE NOCASE", RegexOptions.IgnoreCase);
                foreach (var s in Translate(ddl)) Exec(s);
            }
        }
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"ready: SQL Server stand-in on 127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}, data in {data}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new Session(client).Run()) { IsBackground = true }.Start();
        }
    }

    static string FindSchema()
    {
        for (var d = new DirectoryInfo(AppContext.BaseDirectory); d != null; d = d.Parent)
        {
            string f = Path.Combine(d.FullName, "002_DocSearcsql", "src", "docsearchsqldb.sql");
            if (File.Exists(f)) return f;
        }
        throw new FileNotFoundException("docsearchsqldb.sql not found: give --schema");
    }

    static void Exec(string sql)
    {
        using var c = Db.CreateCommand();
        c.CommandText = sql;
        c.ExecuteNonQuery();
    }

    // T-SQL text to SQLite statements. Comments are dropped; string literals are set aside first so that nothing
    // inside them is changed, then put back.
    internal static List<string> Translate(string sql)
    {
        var lits = new List<string>();
        var sb = new StringBuilder();
        for (int i = 0; i < sql.Length; i++)
        {
            char c = sql[i];
            bool nlit = (c == 'N' || c == 'n') && i + 1 < sql.Length && sql[i + 1] == '\'' && (i == 0 || !char.IsLetterOrDigit(sql[i - 1]) && sql[i - 1] != '_');
            if (c == '-' && i + 1 < sql.Length && sql[i + 1] == '-')
            {
                int e = sql.IndexOf('\n', i);
                i = e < 0 ? sql.Length : e - 1;
            }
            else if (c == '/' && i + 1 < sql.Length && sql[i + 1] == '*')
            {
                int e = sql.IndexOf("*/", i + 2);
                i = e < 0 ? sql.Length : e + 1;
            }
            else if (c == '\'' || nlit)
            {
                if (nlit) i++;
                int j = i + 1;
                while (j < sql.Length && (sql[j] != '\'' || (j + 1 < sql.Length && sql[j + 1] == '\'' && ++j > 0))) j++;
                lits.Add(sql.Substring(i, Math.Min(j, sql.Length - 1) - i + 1));
                sb.Append('\u0001').Append(lits.Count - 1).Append('\u0002');
                i = j;
            }
            else if (c == '[')
            {
                var name = new StringBuilder();
                int j = i + 1;
                for (; j < sql.Length; j++)
                {
                    if (sql[j] == ']' && j + 1 < sql.Length && sql[j + 1] == ']') { name.Append(']'); j++; }
                    else if (sql[j] == ']') break;
                    else name.Append(sql[j]);
                }
                sb.Append('"').Append(name.Replace("\"", "\"\"")).Append('"');
                i = j;
            }
            else sb.Append(c);
        }
        string t = sb.ToString();
        t = Regex.Replace(t, @"(?<![\w.""])(?:""?docsearchsqldb""?\s*\.\s*(?:""?dbo""?)?\s*\.|""?dbo""?\s*\.)\s*", "", RegexOptions.IgnoreCase);
        t = Regex.Replace(t, @"\bGETDATE\s*\(\s*\)", "datetime('now','localtime')", RegexOptions.IgnoreCase);
        t = Regex.Replace(t, @"\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase);
        t = Regex.Replace(t, @"\bLEN\s*\(", "LENGTH(", RegexOptions.IgnoreCase);
        var result = new List<string>();
        foreach (string part in t.Split(';'))
        {
            string s = part.Trim();
            // SET and USE statements are dropped without being run, where SQL Server would apply
            // them.
            if (s == "" || Regex.IsMatch(s, @"^(SET\s+\w|USE\s)", RegexOptions.IgnoreCase)) continue;
            var top = Regex.Match(s, @"^SELECT\s+(DISTINCT\s+)?TOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase);
            if (top.Success) s = "SELECT " + top.Groups[1].Value + s.Substring(top.Length) + " LIMIT " + top.Groups[2].Value;
            result.Add(Regex.Replace(s, "\u0001(\\d+)\u0002", m => lits[int.Parse(m.Groups[1].Value)]));
        }
        return result;
    }

    // Runs a batch and writes its answer: result sets, DONE/DONEINPROC per statement, and at the
    // end DONE (batch) or RETURNSTATUS + DONEPROC (RPC). An error gives an ERROR token and stops.
    internal static void Run(string sql, List<(string name, object value)> prms, bool rpc, Tds o)
    {
        byte done = rpc ? (byte)0xFF : (byte)0xFD;
        bool failed = false;
        // Batches from every connection run one at a time under this lock, whereas SQL Server runs
        // connections concurrently.
        lock (DbLock)
        {
            try
            {
                foreach (string stmt in Translate(sql))
                {
                    using var cmd = Db.CreateCommand();
                    cmd.CommandText = stmt;
                    foreach (var p in prms) cmd.Parameters.AddWithValue(p.name, p.value ?? DBNull.Value);
                    string verb = stmt.Split(' ', '\t', '\r', '\n', '(')[0].ToUpperInvariant();
                    ushort cur = verb switch { "SELECT" => 0xC1, "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 };
                    using var r = cmd.ExecuteReader();
                    if (r.FieldCount > 0) o.Done(done, 0x11, cur, WriteResult(r, o));
                    else o.Done(done, 0x11, cur, Math.Max(r.RecordsAffected, 0));
                }
            }
            catch (Exception e)
            {
                // Every failure is reported as error 50000 (from SQLite) or 102, severity 16, with
                // the underlying message, not the number SQL Server would give for that error.
                o.Error(e is SqliteException ? 50000 : 102, 16, e.Message);
                o.Done(done, 0x03, 0, 0);
                failed = true;
            }
        }
        if (rpc)
        {
            o.B(0x79).I32(0);
            o.Done(0xFE, (ushort)(failed ? 2 : 0), 0, 0);
        }
        else o.Done(0xFD, (ushort)(failed ? 2 : 0), 0, 0);
    }

    // Column types come from the values: text → NVARCHAR(4000) (MAX when longer), integers → INT (BIGINT when one is
    // too big), real → FLOAT, blob → VARBINARY; a column with no values takes its declared type.
    static long WriteResult(SqliteDataReader r, Tds o)
    {
        var rows = new List<object[]>();
        while (r.Read())
        {
            var row = new object[r.FieldCount];
            r.GetValues(row);
            rows.Add(row);
        }
        var kinds = new char[r.FieldCount];
        o.B(0x81).U16((ushort)r.FieldCount);
        for (int i = 0; i < r.FieldCount; i++)
        {
            var vals = rows.Select(x => x[i]).Where(v => v != DBNull.Value).ToList();
            string decl = "";
            try { decl = r.GetDataTypeName(i).ToUpperInvariant(); } catch { }
            kinds[i] = vals.Any(v => v is string s && s.Length > 4000) ? 'M'
                : vals.Any(v => v is string) ? 'S'
                : vals.Any(v => v is double) ? 'F'
                : vals.Any(v => v is byte[]) ? 'B'
                : vals.Any(v => v is long l && (l > int.MaxValue || l < int.MinValue)) ? 'L'
                : vals.Count > 0 || decl.Contains("INT") ? 'I' : 'S';
            o.I32(0).U16(0x0009);
            switch (kinds[i])
            {
                case 'S': o.B(0xE7).U16(8000).Collation(); break;
                case 'M': o.B(0xE7).U16(0xFFFF).Collation(); break;
                case 'F': o.B(0x6D).B(8); break;
                case 'B': o.B(0xA5).U16(0xFFFF); break;
                case 'L': o.B(0x26).B(8); break;
                default: o.B(0x26).B(4); break;
            }
            o.BVarchar(r.GetName(i));
        }
        foreach (var row in rows)
        {
            o.B(0xD1);
            for (int i = 0; i < row.Length; i++)
            {
                object v = row[i];
                bool nul = v == DBNull.Value;
                switch (kinds[i])
                {
                    case 'S':
                        if (nul) o.U16(0xFFFF);
                        else { var b = Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)); o.U16((ushort)b.Length).Bytes(b); }
                        break;
                    case 'M': o.Plp(nul ? null : Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture))); break;
                    case 'B': o.Plp(nul ? null : v as byte[] ?? Encoding.UTF8.GetBytes(v.ToString())); break;
                    case 'F': if (nul) o.B(0); else o.B(8).F64(Convert.ToDouble(v)); break;
                    case 'L': if (nul) o.B(0); else o.B(8).I64(Convert.ToInt64(v)); break;
                    default: if (nul) o.B(0); else o.B(4).I32(Convert.ToInt32(v)); break;
                }
            }
        }
        return rows.Count;
    }
}

// A TDS token writer (little-endian).
class Tds
{
    public readonly MemoryStream M = new MemoryStream();
    public Tds B(byte b) { M.WriteByte(b); return this; }
    public Tds Bytes(byte[] b) { M.Write(b, 0, b.Length); return this; }
    public Tds U16(ushort v) => Bytes(BitConverter.GetBytes(v));
    public Tds I32(int v) => Bytes(BitConverter.GetBytes(v));
    public Tds I64(long v) => Bytes(BitConverter.GetBytes(v));
    public Tds F64(double v) => Bytes(BitConverter.GetBytes(v));
    public Tds BVarchar(string s) => B((byte)s.Length).Bytes(Encoding.Unicode.GetBytes(s));
    public Tds UsVarchar(string s) => U16((ushort)s.Length).Bytes(Encoding.Unicode.GetBytes(s));
    // SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, ignore case/kana/width, sort id 52.
    public Tds Collation() => Bytes(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 });
    public Tds Done(byte token, ushort status, ushort cmd, long count) => B(token).U16(status).U16(cmd).I64(count);
    public Tds Plp(byte[] v)
    {
        if (v == null) return I64(-1);
        I64(v.Length);
        if (v.Length > 0) I32(v.Length).Bytes(v);
        return I32(0);
    }
    // A token with a USHORT length before its body.
    public Tds Sized(byte token, Action<Tds> body)
    {
        var t = new Tds();
        body(t);
        return B(token).U16((ushort)t.M.Length).Bytes(t.M.ToArray());
    }
    public Tds EnvChange(byte type, string now, string old) => Sized(0xE3, t => t.B(type).BVarchar(now).BVarchar(old));
    public Tds Error(int number, byte cls, string msg) =>
        Sized(0xAA, t => t.I32(number).B(1).B(cls).UsVarchar(msg).BVarchar("docsearch-sqlserver").BVarchar("").I32(1));
}

// One client connection: pre-login, login, then SQL batches and RPC calls until it closes.
class Session
{
    readonly TcpClient client;
    readonly NetworkStream s;
    int packetSize = 4096;

    public Session(TcpClient c) { client = c; s = c.GetStream(); }

    public void Run()
    {
        try
        {
            while (true)
            {
                var (type, p) = Read();
                if (p == null) break;
                var o = new Tds();
                if (type == 18) PreLogin(o);
                else if (type == 16)
                {
                    int size = Login7(p, o);
                    Send(o);
                    if (size == 0) break;
                    packetSize = size;
                    continue;
                }
                else if (type == 1) Program.Run(Encoding.Unicode.GetString(p, Hdr(p), p.Length - Hdr(p)), new(), false, o);
                else if (type == 3) Rpc(p, o);
                else if (type == 6) o.Done(0xFD, 0x20, 0, 0);
                else { o.Error(50000, 16, "unsupported request type " + type); o.Done(0xFD, 2, 0, 0); }
                Send(o);
            }
        }
        catch (Exception e) when (e is IOException || e is SocketException) { }
        catch (Exception e) { Console.Error.WriteLine(e); }
        client.Close();
    }

    static int Hdr(byte[] p) => BitConverter.ToInt32(p, 0); // ALL_HEADERS length

    (byte, byte[]) Read()
    {
        var m = new MemoryStream();
        byte type = 0;
        while (true)
        {
            var h = ReadExact(8);
            if (h == null) return (0, null);
            type = h[0];
            var body = ReadExact((h[2] << 8 | h[3]) - 8);
            if (body == null) return (0, null);
            m.Write(body, 0, body.Length);
            if ((h[1] & 1) != 0) return (type, m.ToArray());
        }
    }

    byte[] ReadExact(int n)
    {
        var b = new byte[n];
        for (int got = 0; got < n;)
        {
            int k = s.Read(b, got, n - got);
            if (k <= 0) return null;
            got += k;
        }
        return b;
    }

    void Send(Tds o)
    {
        byte[] data = o.M.ToArray();
        int max = packetSize - 8, id = 1;
        for (int off = 0; off < data.Length || off == 0; off += max)
        {
            int len = Math.Min(max, data.Length - off);
            bool last = off + len >= data.Length;
            var h = new byte[] { 4, (byte)(last ? 1 : 0), (byte)((len + 8) >> 8), (byte)(len + 8), 0, 0, (byte)id++, 0 };
            s.Write(h, 0, 8);
            s.Write(data, off, len);
            if (last) break;
        }
    }

    // Answer: version, encryption not supported, instance OK, no MARS.
    void PreLogin(Tds o)
    {
        o.B(0).B(0).B(21).B(0).B(6)
         .B(1).B(0).B(27).B(0).B(1)
         .B(2).B(0).B(28).B(0).B(1)
         .B(4).B(0).B(29).B(0).B(1)
         .B(0xFF)
         .Bytes(new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }).B(2).B(0).B(0);
    }

    // Returns the packet size agreed, or 0 when the login is refused.
    int Login7(byte[] p, Tds o)
    {
        string Str(int at) => Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, at), BitConverter.ToUInt16(p, at + 2) * 2);
        int requested = BitConverter.ToInt32(p, 8);
        string user = Str(40), db = Str(68);
        var pw = new byte[BitConverter.ToUInt16(p, 46) * 2];
        for (int i = 0; i < pw.Length; i++)
        {
            int b = p[BitConverter.ToUInt16(p, 44) + i] ^ 0xA5;
            pw[i] = (byte)((b << 4 | b >> 4) & 0xFF);
        }
        // Only the single login held in Login and LoginPassword is accepted. There are no other
        // logins, roles or permissions.
        if (user != Program.Login || Encoding.Unicode.GetString(pw) != Program.LoginPassword)
        {
            o.Error(18456, 14, $"Login failed for user '{user}'.");
            o.Done(0xFD, 2, 0, 0);
            return 0;
        }
        // The database named at login is only echoed back. Every session uses the same SQLite file
        // whatever database it names.
        o.EnvChange(1, db == "" ? "docsearchsqldb" : db, "master");
        o.Sized(0xE3, t => t.B(7).B(5).Collation().B(0));
        o.EnvChange(2, "us_english", "");
        o.Sized(0xAD, t => t.B(1).Bytes(new byte[] { 0x74, 0, 0, 4 }).BVarchar("Microsoft SQL Server").Bytes(new byte[] { 15, 0, 0x07, 0xD0 }));
        int size = requested > 512 ? requested : 4096;
        o.EnvChange(4, size.ToString(), "4096");
        o.Done(0xFD, 0, 0, 0);
        return size;
    }

    // sp_executesql (id 10 or by name): @stmt, @params, then the values. sp_reset_connection
    // and other procedure names only answer done.
    void Rpc(byte[] p, Tds o)
    {
        int pos = Hdr(p);
        ushort nl = BitConverter.ToUInt16(p, pos); pos += 2;
        string proc;
        if (nl == 0xFFFF) { proc = BitConverter.ToUInt16(p, pos) == 10 ? "sp_executesql" : "#"; pos += 2; }
        else { proc = Encoding.Unicode.GetString(p, pos, nl * 2); pos += nl * 2; }
        pos += 2;
        var prms = new List<(string, object)>();
        while (pos < p.Length)
        {
            int n = p[pos++];
            string name = Encoding.Unicode.GetString(p, pos, n * 2);
            pos += n * 2 + 1;
            prms.Add((name, Value(p, ref pos)));
        }
        if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) && prms.Count > 0)
            Program.Run((string)prms[0].Item2, prms.Skip(2).ToList(), true, o);
        else { o.B(0x79).I32(0); o.Done(0xFE, 0, 0, 0); }
    }

    // One typed parameter value (TYPE_INFO then data) as a .NET value.
    static object Value(byte[] p, ref int pos)
    {
        byte t = p[pos++];
        switch (t)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x6E: case 0x24:
                {
                    pos++;
                    int len = p[pos++];
                    int at = pos;
                    pos += len;
                    if (len == 0) return null;
                    if (t == 0x26) return len == 1 ? p[at] : len == 2 ? BitConverter.ToInt16(p, at) : len == 4 ? BitConverter.ToInt32(p, at) : BitConverter.ToInt64(p, at);
                    if (t == 0x68) return p[at] != 0;
                    if (t == 0x6D) return len == 4 ? BitConverter.ToSingle(p, at) : BitConverter.ToDouble(p, at);
                    if (t == 0x24) return new Guid(p.AsSpan(at, 16)).ToString();
                    if (t == 0x6E) return len == 4 ? BitConverter.ToInt32(p, at) / 10000m : ((long)BitConverter.ToInt32(p, at) << 32 | BitConverter.ToUInt32(p, at + 4)) / 10000m;
                    var d = len == 4
                        ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(p, at)).AddMinutes(BitConverter.ToUInt16(p, at + 2))
                        : new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(p, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(p, at + 4) * 10 / 3.0));
                    return d.ToString("yyyy-MM-dd HH:mm:ss.fff");
                }
            case 0x6A: case 0x6C:
                {
                    pos += 2;
                    int scale = p[pos++], len = p[pos++], at = pos;
                    pos += len;
                    if (len == 0) return null;
                    var mag = new byte[16];
                    Array.Copy(p, at + 1, mag, 0, len - 1);
                    var v = new decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), p[at] == 0, (byte)scale);
                    // DECIMAL and NUMERIC parameters are passed on as double. Values with more
                    // than about 15 significant digits lose precision, unlike SQL Server's exact
                    // decimals.
                    return (double)v;
                }
            case 0x28: case 0x2A:
                {
                    int scale = t == 0x2A ? p[pos++] : 0;
                    int len = p[pos++], at = pos;
                    pos += len;
                    if (len == 0) return null;
                    int days = p[at + len - 3] | p[at + len - 2] << 8 | p[at + len - 1] << 16;
                    long time = 0;
                    for (int i = len - 4; i >= 0; i--) time = time << 8 | p[at + i];
                    var d = new DateTime(1, 1, 1).AddDays(days).AddTicks(time * (long)Math.Pow(10, 7 - scale));
                    return t == 0x28 ? d.ToString("yyyy-MM-dd") : d.ToString("yyyy-MM-dd HH:mm:ss.fff");
                }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                {
                    ushort max = BitConverter.ToUInt16(p, pos);
                    pos += 2;
                    if (t != 0xA5 && t != 0xAD) pos += 5;
                    byte[] data;
                    if (max == 0xFFFF)
                    {
                        long total = BitConverter.ToInt64(p, pos);
                        pos += 8;
                        if (total == -1) return null;
                        var m = new MemoryStream();
                        for (int k; (k = BitConverter.ToInt32(p, pos)) != 0; pos += k) { pos += 4; m.Write(p, pos, k); }
                        pos += 4;
                        data = m.ToArray();
                    }
                    else
                    {
                        ushort len = BitConverter.ToUInt16(p, pos);
                        pos += 2;
                        if (len == 0xFFFF) return null;
                        data = p.AsSpan(pos, len).ToArray();
                        pos += len;
                    }
                    if (t == 0xA5 || t == 0xAD) return data;
                    return t == 0xE7 || t == 0xEF ? Encoding.Unicode.GetString(data) : Encoding.Latin1.GetString(data);
                }
            default:
                // Any other parameter type, such as a table-valued one, throws here outside the
                // try in Program.Run. Session.Run then logs it and closes the connection rather
                // than sending an error token.
                throw new NotSupportedException("parameter type 0x" + t.ToString("X2"));
        }
    }
}

// Stands in for Microsoft SQL Server: a TDS 7.4 listener on 127.0.0.1 that runs each session's T-SQL on SQLite.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Microsoft.Data.Sqlite;

static class Program
{
    public static string Data = "data", Schema = Path.Combine(AppContext.BaseDirectory, "Schema.sql");
    static int spids = 50;
    static void Main(string[] a)
    {
        int port = 1433;
        for (int i = 0; i + 1 < a.Length; i += 2)
            switch (a[i]) { case "--port": port = int.Parse(a[i + 1]); break; case "--data": Data = a[i + 1]; break; case "--schema": Schema = a[i + 1]; break; }
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
        SQLitePCL.Batteries_V2.Init();
        Directory.CreateDirectory(Data);
        var l = new TcpListener(IPAddress.Loopback, port);
        l.Start(); port = ((IPEndPoint)l.LocalEndpoint).Port;
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}, data {Path.GetFullPath(Data)}, schema {Schema}");
        while (true)
        {
            var c = l.AcceptTcpClient();
            var s = new Session(c, Interlocked.Increment(ref spids));
            new Thread(s.Run) { IsBackground = true }.Start();
        }
    }
}

class SqlErr : Exception { public int Num; public SqlErr(int n, string m) : base(m) { Num = n; } }

enum K { Int, Bit, Flt, Dec, Dt, Str, NStr, Bin }
class Col { public string Name; public K K; public int Len; public byte P, S; public bool Pad; }

partial class Session
{
    TcpClient tc; Stream ns; int spid, packetSize = 4096; byte pid;
    MemoryStream o = new MemoryStream(); BinaryWriter w;
    SqliteConnection db; string dbName;
    bool nocount, fmtonly, rpc; long rowcount; int trancount, lastDone = -1;
    static readonly byte[] Coll = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    public static readonly Encoding Cp = Encoding.GetEncoding(1252);

    public Session(TcpClient c, int id) { tc = c; ns = c.GetStream(); spid = id; w = new BinaryWriter(o); }

    public void Run()
    {
        try
        {
            while (true)
            {
                var (type, status, p) = Read();
                if (p == null) break;
                if ((status & 0x18) != 0) Reset((status & 0x10) == 0);
                lastDone = -1;
                try
                {
                    switch (type)
                    {
                        case 0x12: PreLogin(); break;
                        case 0x10: Login(p); break;
                        case 0x01: rpc = false; Batch(Encoding.Unicode.GetString(p, Hdr(p), p.Length - Hdr(p)), null); break;
                        case 0x03: rpc = true; Rpc(p); break;
                        case 0x0E: Tm(p); break;
                        case 0x06: Done(0xFD, 0x20, 0, 0); break;
                        default: throw new SqlErr(50000, "Unsupported TDS message " + type);
                    }
                }
                catch (SqlErr e) { Error(e.Num, e.Message); Done(0xFD, 2, 0, 0); }
                Flush();
            }
        }
        catch (Exception e) when (e is IOException || e is SocketException) { }
        catch (Exception e) { Console.WriteLine(e); }
        if (trancount > 0) try { Raw("ROLLBACK"); } catch { }
        db?.Dispose(); tc.Close();
    }

    (byte, byte, byte[]) Read()
    {
        var ms = new MemoryStream(); byte type = 0, st = 0, first = 0; bool firstPkt = true;
        var h = new byte[8];
        while (true)
        {
            if (!Fill(h, 8)) return (0, 0, null);
            type = h[0]; st = h[1]; if (firstPkt) { first = st; firstPkt = false; }
            int len = (h[2] << 8) | h[3];
            var b = new byte[len - 8];
            if (!Fill(b, b.Length)) return (0, 0, null);
            ms.Write(b);
            if ((st & 1) != 0) return (type, first, ms.ToArray());
        }
    }
    bool Fill(byte[] b, int n) { int r = 0; while (r < n) { int k = ns.Read(b, r, n - r); if (k <= 0) return false; r += k; } return true; }
    static int Hdr(byte[] p) => p.Length >= 4 ? BitConverter.ToInt32(p, 0) : 0;

    void Flush()
    {
        var data = o.ToArray(); o.SetLength(0); int off = 0, max = packetSize - 8;
        do
        {
            int n = Math.Min(max, data.Length - off); bool last = off + n >= data.Length;
            var pk = new byte[n + 8];
            pk[0] = 4; pk[1] = (byte)(last ? 1 : 0); pk[2] = (byte)((n + 8) >> 8); pk[3] = (byte)(n + 8);
            pk[4] = (byte)(spid >> 8); pk[5] = (byte)spid; pk[6] = ++pid;
            Buffer.BlockCopy(data, off, pk, 8, n); ns.Write(pk); off += n;
        } while (off < data.Length);
        ns.Flush();
    }

    void Reset(bool tran)
    {
        nocount = fmtonly = false;
        if (tran && trancount > 0) { trancount = 0; try { Raw("ROLLBACK"); } catch { } }
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS = off
        byte[][] v = { new byte[] { 13, 0, 0x0F, 0xA0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[0], new byte[] { 0 } };
        int off = v.Length * 5 + 1;
        for (int i = 0; i < v.Length; i++) { w.Write((byte)i); w.Write((byte)(off >> 8)); w.Write((byte)off); w.Write((byte)0); w.Write((byte)v[i].Length); off += v[i].Length; }
        w.Write((byte)0xFF);
        foreach (var b in v) w.Write(b);
    }

    void Login(byte[] p)
    {
        packetSize = Math.Clamp(BitConverter.ToInt32(p, 8), 512, 32767);
        string Str(int at) => Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, at), BitConverter.ToUInt16(p, at + 2) * 2);
        dbName = Str(68); if (dbName == "") dbName = "master";
        db = Open(dbName);
        Env(1, dbName, "master"); 
        w.Write((byte)0xE3); w.Write((ushort)8); w.Write((byte)7); w.Write((byte)5); w.Write(Coll); w.Write((byte)0);
        Env(2, "us_english", ""); Env(4, packetSize.ToString(), "4096");
        var prog = "Microsoft SQL Server";
        w.Write((byte)0xAD); w.Write((ushort)(1 + 4 + 1 + prog.Length * 2 + 4)); w.Write((byte)1);
        w.Write(new byte[] { 0x74, 0, 0, 4 }); BVar(prog); w.Write(new byte[] { 13, 0, 0x0F, 0xA0 });
        Done(0xFD, 0, 0, 0);
    }

    SqliteConnection Open(string name)
    {
        if (name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 || name.Contains(".."))
            throw new SqlErr(4060, $"Cannot open database \"{name}\" requested by the login. The login failed.");
        var path = Path.Combine(Program.Data, name.ToLowerInvariant() + ".sqlite");
        lock (typeof(Session))
        {
            bool fresh = !File.Exists(path);
            var c = new SqliteConnection("Data Source=" + path + ";Pooling=False");
            c.Open(); db = c; Setup();
            if (fresh && !new[] { "master", "tempdb", "model", "msdb" }.Contains(name.ToLowerInvariant()) && File.Exists(Program.Schema))
            {
                long at = o.Length; bool ok;
                try { ok = Batch(File.ReadAllText(Program.Schema).Replace("\nGO", "\n;"), null); }
                finally { o.SetLength(at); lastDone = -1; }
                if (!ok)
                {
                    c.Dispose(); File.Delete(path); Console.WriteLine($"{Program.Schema}: {lastErr}");
                    throw new SqlErr(4060, $"Cannot open database \"{name}\" requested by the login. The login failed. ({lastErr})");
                }
            }
            return c;
        }
    }

    void Tm(byte[] p)
    {
        int at = Hdr(p); int req = BitConverter.ToUInt16(p, at);
        var desc = BitConverter.GetBytes((long)spid);
        if (req == 5) { if (trancount++ == 0) Raw("BEGIN"); w.Write((byte)0xE3); w.Write((ushort)11); w.Write((byte)8); w.Write((byte)8); w.Write(desc); w.Write((byte)0); }
        else if (req == 7 || req == 8)
        {
            bool all = req == 8 || trancount <= 1;
            if (trancount > 0 && all) { trancount = 0; Raw(req == 7 ? "COMMIT" : "ROLLBACK"); } else if (trancount > 0) trancount--;
            if (trancount == 0) { w.Write((byte)0xE3); w.Write((ushort)11); w.Write((byte)(req == 7 ? 9 : 10)); w.Write((byte)0); w.Write((byte)8); w.Write(desc); }
        }
        else throw new SqlErr(50000, "Unsupported transaction request " + req);
        Done(0xFD, 0, 0, 0);
    }

    // ---- RPC: sp_executesql with its parameters ----
    void Rpc(byte[] p)
    {
        var r = new BinaryReader(new MemoryStream(p)); r.BaseStream.Position = Hdr(p);
        while (r.BaseStream.Position < p.Length)
        {
            int nl = r.ReadUInt16(); string proc = nl == 0xFFFF ? (r.ReadUInt16() == 10 ? "sp_executesql" : "#proc") : Encoding.Unicode.GetString(r.ReadBytes(nl * 2));
            r.ReadUInt16();
            var args = new List<(string, object, bool)>();
            while (r.BaseStream.Position < p.Length)
            {
                int b = p[r.BaseStream.Position];
                if (b == 0x80 || b == 0xFF) { r.ReadByte(); break; }
                string name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)); byte st = r.ReadByte();
                args.Add((name, Value(r), (st & 2) != 0));
            }
            if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)) throw new SqlErr(2812, $"Could not find stored procedure '{proc}'.");
            string stmt = args.Count > 0 ? args[0].Item2 as string : null, decl = args.Count > 1 ? args[1].Item2 as string ?? "" : "";
            var ps = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            for (int i = 2; i < args.Count; i++) if (!args[i].Item3) ps[args[i].Item1] = args[i].Item2;
            foreach (System.Text.RegularExpressions.Match m in System.Text.RegularExpressions.Regex.Matches(decl, @"@[\w#$@]+"))
                if (!ps.ContainsKey(m.Value)) throw new SqlErr(8178, $"The parameterized query '({decl}){stmt}' expects the parameter '{m.Value}', which was not supplied.");
            Batch(stmt ?? "", ps);
        }
    }

    object Value(BinaryReader r)
    {
        byte t = r.ReadByte(); int ml = 0; byte prec = 0, scale = 0; bool uni = t == 0xE7 || t == 0xEF || t == 0x63;
        switch (t)
        {
            case 0x1F: return null;
            case 0x30: return (long)r.ReadByte();
            case 0x32: return r.ReadByte() != 0;
            case 0x34: return (long)r.ReadInt16();
            case 0x38: return (long)r.ReadInt32();
            case 0x7F: return r.ReadInt64();
            case 0x3B: return (double)r.ReadSingle();
            case 0x3E: return r.ReadDouble();
            case 0x3D: return Dt8(r);
            case 0x3C: return Money(r, 8);
            case 0x7A: return Money(r, 4);
            case 0x3A: return new DateTime(1900, 1, 1).AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16());
            case 0x24: case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: r.ReadByte(); break;
            case 0x6A: case 0x6C: r.ReadByte(); prec = r.ReadByte(); scale = r.ReadByte(); break;
            case 0x28: break;
            case 0x2A: scale = r.ReadByte(); break;
            case 0xA5: case 0xA7: case 0xAD: case 0xAF: case 0xE7: case 0xEF:
                ml = r.ReadUInt16(); if (t != 0xA5 && t != 0xAD) r.ReadBytes(5);
                if (ml == 0xFFFF)
                {
                    if (r.ReadUInt64() == ulong.MaxValue) return null;
                    var ms = new MemoryStream(); int n; while ((n = r.ReadInt32()) > 0) ms.Write(r.ReadBytes(n));
                    return Bytes(t, ms.ToArray());
                }
                int l = r.ReadUInt16(); return l == 0xFFFF ? null : Bytes(t, r.ReadBytes(l));
            case 0x22: case 0x23: case 0x63:
                r.ReadInt32(); if (t != 0x22) r.ReadBytes(5);
                int ll = r.ReadInt32(); return ll < 0 ? null : Bytes(t, r.ReadBytes(ll));
            default: throw new SqlErr(8016, $"The incoming TDS RPC protocol stream is incorrect. Parameter type 0x{t:X2} is not supported.");
        }
        int len = r.ReadByte(); if (len == 0) return null;
        switch (t)
        {
            case 0x24: return new Guid(r.ReadBytes(16)).ToString().ToUpperInvariant();
            case 0x26: return len == 1 ? r.ReadByte() : len == 2 ? r.ReadInt16() : len == 4 ? r.ReadInt32() : r.ReadInt64();
            case 0x68: return r.ReadByte() != 0;
            case 0x6D: return len == 4 ? r.ReadSingle() : r.ReadDouble();
            case 0x6E: return Money(r, len);
            case 0x6F: return len == 4 ? new DateTime(1900, 1, 1).AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16()) : Dt8(r);
            case 0x6A: case 0x6C:
                {
                    bool pos = r.ReadByte() == 1; var m = r.ReadBytes(len - 1);
                    var big = new System.Numerics.BigInteger(m, isUnsigned: true);
                    var d = (decimal)big / (decimal)Math.Pow(10, scale);
                    return pos ? d : -d;
                }
            case 0x28: return DateTime.MinValue.AddDays(Day3(r));
            case 0x2A:
                {
                    var tb = r.ReadBytes(len - 3); long ticks = 0; for (int i = tb.Length - 1; i >= 0; i--) ticks = ticks * 256 + tb[i];
                    return DateTime.MinValue.AddDays(Day3(r)).AddTicks(ticks * (long)Math.Pow(10, 7 - scale));
                }
        }
        return null;
        object Bytes(byte ty, byte[] b) => ty == 0xA5 || ty == 0xAD || ty == 0x22 ? b : uni ? Encoding.Unicode.GetString(b) : Cp.GetString(b);
    }
    static int Day3(BinaryReader r) { var b = r.ReadBytes(3); return b[0] | b[1] << 8 | b[2] << 16; }
    static DateTime Dt8(BinaryReader r) { int d = r.ReadInt32(); uint t = r.ReadUInt32(); return new DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(t * 10 / 3.0)); }
    static decimal Money(BinaryReader r, int len) => (len == 4 ? r.ReadInt32() : ((long)r.ReadInt32() << 32 | r.ReadUInt32())) / 10000m;

    // ---- tokens ----
    void BVar(string s) { w.Write((byte)s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }
    void Env(byte type, string nv, string ov) { w.Write((byte)0xE3); w.Write((ushort)(3 + (nv.Length + ov.Length) * 2)); w.Write(type); BVar(nv); BVar(ov); }
    void Error(int num, string msg)
    {
        var srv = "localhost"; msg = msg.Length > 2000 ? msg[..2000] : msg;
        w.Write((byte)0xAA); w.Write((ushort)(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + srv.Length * 2 + 1 + 4));
        w.Write(num); w.Write((byte)1); w.Write((byte)(num == 4060 ? 11 : 16));
        w.Write((ushort)msg.Length); w.Write(Encoding.Unicode.GetBytes(msg)); BVar(srv); BVar(""); w.Write(1);
    }
    void Done(byte tok, int status, int cmd, long count)
    {
        lastDone = (int)o.Length; w.Write(tok); w.Write((ushort)status); w.Write((ushort)cmd); w.Write(count);
    }
    // Marks the last DONE of a batch as final.
    void EndBatch(bool err)
    {
        if (rpc) { w.Write((byte)0x79); w.Write(0); Done(0xFE, err ? 2 : 0, 0xE0, 0); return; }
        if (lastDone < 0) Done(0xFD, 0, 0, 0);
        else { w.Flush(); var b = o.GetBuffer(); b[lastDone + 1] &= 0xFE; }
    }
    void Stmt(int cmd, long count, bool counted) => Done(rpc ? (byte)0xFF : (byte)0xFD, 1 | (counted && !nocount ? 0x10 : 0), cmd, count);

    void Result(List<Col> cols, List<object[]> rows)
    {
        w.Write((byte)0x81); w.Write((ushort)cols.Count);
        foreach (var c in cols)
        {
            w.Write(0); w.Write((ushort)0x09);
            switch (c.K)
            {
                case K.Int: w.Write((byte)0x26); w.Write((byte)c.Len); break;
                case K.Bit: w.Write((byte)0x68); w.Write((byte)1); break;
                case K.Flt: w.Write((byte)0x6D); w.Write((byte)8); break;
                case K.Dec: w.Write((byte)0x6A); w.Write((byte)17); w.Write(c.P); w.Write(c.S); break;
                case K.Dt: w.Write((byte)0x6F); w.Write((byte)8); break;
                case K.Str: w.Write((byte)(c.Pad ? 0xAF : 0xA7)); w.Write((ushort)(c.Len < 0 ? 0xFFFF : c.Len)); w.Write(Coll); break;
                case K.NStr: w.Write((byte)(c.Pad ? 0xEF : 0xE7)); w.Write((ushort)(c.Len < 0 ? 0xFFFF : c.Len * 2)); w.Write(Coll); break;
                case K.Bin: w.Write((byte)0xA5); w.Write((ushort)(c.Len < 0 ? 0xFFFF : c.Len)); break;
            }
            BVar(c.Name);
        }
        foreach (var row in rows)
        {
            w.Write((byte)0xD1);
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i]; var v = row[i];
                bool max = c.Len < 0 && c.K >= K.Str;
                if (v == null) { if (max) w.Write(ulong.MaxValue); else if (c.K >= K.Str) w.Write((ushort)0xFFFF); else w.Write((byte)0); continue; }
                switch (c.K)
                {
                    case K.Int: w.Write((byte)c.Len); var l = (long)v; if (c.Len == 1) w.Write((byte)l); else if (c.Len == 2) w.Write((short)l); else if (c.Len == 4) w.Write((int)l); else w.Write(l); break;
                    case K.Bit: w.Write((byte)1); w.Write((byte)((bool)v ? 1 : 0)); break;
                    case K.Flt: w.Write((byte)8); w.Write((double)v); break;
                    case K.Dec:
                        {
                            var d = Math.Round((decimal)v, c.S); w.Write((byte)17); w.Write((byte)(d < 0 ? 0 : 1));
                            var bits = decimal.GetBits(decimal.Truncate(Math.Abs(d) * Tsql.Pow10(c.S)));
                            w.Write(bits[0]); w.Write(bits[1]); w.Write(bits[2]); w.Write(0); break;
                        }
                    case K.Dt:
                        {
                            var dt = (DateTime)v; var day = new DateTime(1900, 1, 1);
                            long t = (long)Math.Round((dt - dt.Date).TotalMilliseconds * 0.3); var date = dt.Date;
                            if (t >= 25920000) { t = 0; date = date.AddDays(1); }
                            w.Write((byte)8); w.Write((int)(date - day).TotalDays); w.Write((uint)t); break;
                        }
                    default:
                        {
                            byte[] b = v as byte[] ?? (c.K == K.NStr ? Encoding.Unicode.GetBytes((string)v) : Cp.GetBytes((string)v));
                            if (!max) { w.Write((ushort)b.Length); w.Write(b); }
                            else { w.Write((ulong)b.Length); if (b.Length > 0) { w.Write(b.Length); w.Write(b); } w.Write(0); }
                            break;
                        }
                }
            }
        }
    }
}

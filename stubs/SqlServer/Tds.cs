// Stand-in for SQL Server: the TDS 7.4 protocol side of one client session (prelogin without
// encryption, login7, SQL batches, RPC calls, transaction manager requests, result tokens).
using System.Net.Sockets;
using System.Text;

namespace SqlServer;

class SqlError : Exception
{
    public int Number;
    public SqlError(int number, string message) : base(message) { Number = number; }
}

partial class Session
{
    readonly TcpClient client;
    readonly Stream net;
    readonly MemoryStream outBuf = new();
    readonly BinaryWriter w;
    int packetSize = 4096;
    static readonly byte[] Collation = { 0x11, 0x04, 0xD0, 0x00, 0x00 }; // Japanese_CI_AS (code page 932)
    static int lastSpid = 50;
    readonly int spid = Interlocked.Increment(ref lastSpid);

    public Session(TcpClient c)
    {
        client = c; net = c.GetStream(); w = new BinaryWriter(outBuf, Encoding.Unicode);
    }

    public void Run()
    {
        try
        {
            while (true)
            {
                var (type, status, data) = ReadMessage();
                if (data == null) break;
                if ((status & 0x18) != 0) ResetConnection((status & 0x10) != 0);
                switch (type)
                {
                    case 0x12: Prelogin(); break;
                    case 0x10: if (!Login(data)) { Flush(); return; } break;
                    case 0x01: int h = AllHeaders(data); RunBatch(Encoding.Unicode.GetString(data, h, data.Length - h)); break;
                    case 0x03: Rpc(data); break;
                    case 0x0E: TransactionManager(data); break;
                    case 0x06: Done(0xFD, 0x20, 0, 0); break;
                }
                Flush();
            }
        }
        catch (IOException) { }
        catch (Exception e) { Console.Error.WriteLine(e); }
        finally { CloseDb(); client.Close(); }
    }

    (byte, byte, byte[]) ReadMessage()
    {
        var msg = new MemoryStream();
        var hdr = new byte[8];
        byte type = 0, status, flags = 0;
        do
        {
            if (!ReadFull(hdr, 8)) return (0, 0, null);
            type = hdr[0]; status = hdr[1]; flags |= status;
            int len = (hdr[2] << 8 | hdr[3]) - 8;
            var body = new byte[len];
            if (!ReadFull(body, len)) return (0, 0, null);
            msg.Write(body);
            if (type == 0x06) break;
        } while ((status & 1) == 0);
        return (type, flags, msg.ToArray());
    }

    bool ReadFull(byte[] b, int n)
    {
        for (int got = 0; got < n;)
        {
            int r = net.Read(b, got, n - got);
            if (r <= 0) return false;
            got += r;
        }
        return true;
    }

    void Flush(byte type = 4)
    {
        var data = outBuf.ToArray();
        outBuf.SetLength(0);
        int max = packetSize - 8, id = 1, pos = 0;
        do
        {
            int n = Math.Min(max, data.Length - pos);
            bool last = pos + n >= data.Length;
            var pkt = new byte[n + 8];
            pkt[0] = type; pkt[1] = (byte)(last ? 1 : 0);
            pkt[2] = (byte)((n + 8) >> 8); pkt[3] = (byte)(n + 8);
            pkt[4] = (byte)(spid >> 8); pkt[5] = (byte)spid; pkt[6] = (byte)id++;
            Array.Copy(data, pos, pkt, 8, n);
            net.Write(pkt);
            pos += n;
        } while (pos < data.Length);
    }

    static int AllHeaders(byte[] d) => d.Length >= 4 ? BitConverter.ToInt32(d, 0) : 0;

    void Prelogin()
    {
        // VERSION, ENCRYPTION (2 = not supported, so no TLS), INSTOPT, THREADID, MARS, terminator.
        byte[] opts = { 0, 1, 2, 3, 4 };
        byte[][] vals = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[0], new byte[] { 0 } };
        int off = opts.Length * 5 + 1;
        for (int i = 0; i < opts.Length; i++)
        {
            w.Write(opts[i]); w.Write((byte)(off >> 8)); w.Write((byte)off); w.Write((byte)0); w.Write((byte)vals[i].Length);
            off += vals[i].Length;
        }
        w.Write((byte)0xFF);
        foreach (var v in vals) w.Write(v);
    }

    bool Login(byte[] d)
    {
        int ps = BitConverter.ToInt32(d, 8);
        if (ps >= 512 && ps <= 32767) packetSize = ps;
        string Str(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
        string database = Str(68);
        loginDb = database == "" ? "master" : database;
        // The user name and password in the login record are never checked in this stub, unlike
        // SQL Server, which authenticates them; a login fails here only when its database cannot
        // be opened.
        try { UseDatabase(loginDb, false); }
        catch (SqlError)
        {
            Error(4060, $"Cannot open database \"{loginDb}\" requested by the login. The login failed.", 11);
            Error(18456, $"Login failed for user '{Str(40)}'.", 14);
            Done(0xFD, 2, 0, 0);
            return false;
        }
        loginDb = dbName;
        EnvChange(1, dbName, "master");
        EnvChange(7, Collation, new byte[0]);
        // LOGINACK: interface T-SQL, TDS 7.4, program name, version.
        var prog = "Microsoft SQL Server";
        w.Write((byte)0xAD); w.Write((ushort)(1 + 4 + 1 + prog.Length * 2 + 4));
        w.Write((byte)1); w.Write(new byte[] { 0x74, 0, 0, 4 });
        w.Write((byte)prog.Length); w.Write(Encoding.Unicode.GetBytes(prog));
        w.Write(new byte[] { 15, 0, 0x07, 0xD0 });
        EnvChange(4, packetSize.ToString(), "4096");
        Done(0xFD, 0, 0, 0);
        return true;
    }

    /// <summary>
    /// Only the open transaction, the identity-insert settings and the current database are reset
    /// in this stub, whereas SQL Server's connection reset also drops the session's temporary
    /// tables and restores its SET options.
    /// </summary>
    void ResetConnection(bool keepTran)
    {
        if (!keepTran && tranCount > 0) EndTran(false);
        identityInsert.Clear();
        if (!string.Equals(dbName, loginDb, StringComparison.OrdinalIgnoreCase)) UseDatabase(loginDb, false);
        w.Write((byte)0xE3); w.Write((ushort)3); w.Write((byte)18); w.Write((byte)0); w.Write((byte)0);
    }

    // ---- RPC: sp_executesql and procedures by name ----
    void Rpc(byte[] d)
    {
        int p = AllHeaders(d);
        while (p < d.Length)
        {
            string proc;
            int nameLen = BitConverter.ToUInt16(d, p); p += 2;
            if (nameLen == 0xFFFF) { int id = BitConverter.ToUInt16(d, p); p += 2; proc = id == 10 ? "sp_executesql" : "proc#" + id; }
            else { proc = Encoding.Unicode.GetString(d, p, nameLen * 2); p += nameLen * 2; }
            p += 2; // option flags
            var args = new List<(string name, Param val)>();
            while (p < d.Length && d[p] != 0x80 && d[p] != 0xFF && d[p] != 0xFE)
            {
                int n = d[p++];
                string name = Encoding.Unicode.GetString(d, p, n * 2); p += n * 2;
                p++; // status flags
                args.Add((name, ReadValue(d, ref p)));
            }
            bool last = p >= d.Length;
            if (!last) p++;
            bool ok = RunProc(proc, args);
            w.Write((byte)0x79); w.Write(ok ? 0 : 1);
            Done(0xFE, (ushort)((ok ? 0 : 2) | (last ? 0 : 1)), 0, 0);
        }
    }

    static Param ReadValue(byte[] d, ref int p)
    {
        byte t = d[p++];
        int len;
        switch (t)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                {
                    int max = d[p++]; len = d[p++];
                    int at = p; p += len;
                    if (len == 0) return new Param(null, TypeNameOf(t, max));
                    object v = t switch
                    {
                        0x26 => len switch { 1 => (long)d[at], 2 => (long)BitConverter.ToInt16(d, at), 4 => (long)BitConverter.ToInt32(d, at), _ => BitConverter.ToInt64(d, at) },
                        0x68 => d[at] != 0,
                        0x6D => len == 4 ? BitConverter.ToSingle(d, at) : BitConverter.ToDouble(d, at),
                        0x6E => len == 4 ? BitConverter.ToInt32(d, at) / 10000m : ((long)BitConverter.ToInt32(d, at) << 32 | BitConverter.ToUInt32(d, at + 4)) / 10000m,
                        0x6F => len == 4 ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, at)).AddMinutes(BitConverter.ToUInt16(d, at + 2))
                                         : new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, at + 4) / 0.3)),
                        _ => new Guid(d.AsSpan(at, 16)),
                    };
                    return new Param(v, TypeNameOf(t, max));
                }
            case 0x6A: case 0x6C:
                {
                    p++; int prec = d[p++], scale = d[p++]; len = d[p++];
                    int at = p; p += len;
                    if (len == 0) return new Param(null, $"decimal({prec},{scale})");
                    var mag = new byte[16]; Array.Copy(d, at + 1, mag, 0, Math.Min(len - 1, 12));
                    var v = new decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), d[at] == 0, (byte)scale);
                    return new Param(v, $"decimal({prec},{scale})");
                }
            case 0x28:
                len = d[p++]; p += len;
                return new Param(len == 0 ? null : DateFromDays(d, p - 3), "date");
            case 0x29: case 0x2A: case 0x2B:
                {
                    int scale = d[p++]; len = d[p++];
                    int at = p; p += len;
                    if (len == 0) return new Param(null, t == 0x29 ? "time" : "datetime2");
                    int tl = scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
                    long units = 0;
                    for (int i = tl - 1; i >= 0; i--) units = units << 8 | d[at + i];
                    var time = TimeSpan.FromTicks(units * (long)Math.Pow(10, 7 - scale));
                    if (t == 0x29) return new Param(time.ToString(@"hh\:mm\:ss\.fff"), "time");
                    // A datetimeoffset parameter (0x2B) is read without its offset bytes in this
                    // stub and passed on as datetime2, whereas SQL Server keeps the offset with
                    // the value.
                    return new Param(DateFromDays(d, at + tl) + time, "datetime2");
                }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                {
                    int max = BitConverter.ToUInt16(d, p); p += 2;
                    Encoding enc = Encoding.Unicode;
                    if (t != 0xA5 && t != 0xAD)
                    {
                        if (t == 0xA7 || t == 0xAF) enc = Encoding.GetEncoding((BitConverter.ToInt32(d, p) & 0xFFFFF) == 0x411 ? 932 : 1252);
                        p += 5;
                    }
                    byte[] raw;
                    if (max == 0xFFFF) raw = ReadPlp(d, ref p);
                    else
                    {
                        len = BitConverter.ToUInt16(d, p); p += 2;
                        raw = len == 0xFFFF ? null : d[p..(p + len)];
                        if (raw != null) p += len;
                    }
                    string type = t == 0xA5 || t == 0xAD ? "varbinary" : "nvarchar";
                    if (raw == null) return new Param(null, type);
                    return new Param(type == "varbinary" ? raw : enc.GetString(raw), type);
                }
            case 0x63: case 0x23: case 0x22:
                {
                    p += 4;
                    Encoding enc = t == 0x63 ? Encoding.Unicode : Encoding.GetEncoding(932);
                    if (t != 0x22) p += 5;
                    len = BitConverter.ToInt32(d, p); p += 4;
                    if (len < 0) return new Param(null, t == 0x22 ? "varbinary" : "nvarchar");
                    var raw = d[p..(p + len)]; p += len;
                    return t == 0x22 ? new Param(raw, "varbinary") : new Param(enc.GetString(raw), "nvarchar");
                }
        }
        throw new SqlError(8016, $"The incoming parameter type 0x{t:X2} is not supported by the stand-in.");
    }

    static DateTime DateFromDays(byte[] d, int at) => new DateTime(1, 1, 1).AddDays(d[at] | d[at + 1] << 8 | d[at + 2] << 16);

    static string TypeNameOf(byte t, int len) => t switch
    {
        0x26 => len switch { 1 => "tinyint", 2 => "smallint", 8 => "bigint", _ => "int" },
        0x68 => "bit",
        0x6D => len == 4 ? "real" : "float",
        0x6E => "money",
        0x6F => "datetime",
        _ => "uniqueidentifier",
    };

    static byte[] ReadPlp(byte[] d, ref int p)
    {
        ulong total = BitConverter.ToUInt64(d, p); p += 8;
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        while (true)
        {
            int n = BitConverter.ToInt32(d, p); p += 4;
            if (n == 0) break;
            ms.Write(d, p, n); p += n;
        }
        return ms.ToArray();
    }

    // ---- transactions requested by SqlTransaction ----
    void TransactionManager(byte[] d)
    {
        int p = AllHeaders(d);
        int req = BitConverter.ToUInt16(d, p);
        try
        {
            // Only begin, commit and rollback requests act in this stub; any other request, such
            // as a savepoint, still gets a plain successful DONE, while SQL Server carries it out.
            if (req == 5) BeginTran();
            else if (req == 7) CommitTran();
            else if (req == 8) RollbackTran();
            Done(0xFD, 0, 0, 0);
        }
        catch (SqlError e) { Error(e.Number, e.Message); Done(0xFD, 2, 0, 0); }
    }

    // ---- tokens ----
    void Done(byte token, ushort status, ushort curCmd, long count)
    {
        w.Write(token); w.Write(status); w.Write(curCmd); w.Write(count);
    }

    void Error(int number, string msg, byte cls = 16)
    {
        var server = Environment.MachineName + "\\" + Program.Instance;
        w.Write((byte)0xAA);
        w.Write((ushort)(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4));
        w.Write(number); w.Write((byte)1); w.Write(cls);
        w.Write((ushort)msg.Length); w.Write(Encoding.Unicode.GetBytes(msg));
        w.Write((byte)server.Length); w.Write(Encoding.Unicode.GetBytes(server));
        w.Write((byte)0); w.Write(1);
    }

    void EnvChange(byte type, string newValue, string oldValue) =>
        EnvChange(type, Encoding.Unicode.GetBytes(newValue), Encoding.Unicode.GetBytes(oldValue), 2);

    void EnvChange(byte type, byte[] newValue, byte[] oldValue, int unit = 1)
    {
        w.Write((byte)0xE3); w.Write((ushort)(3 + newValue.Length + oldValue.Length));
        w.Write(type);
        w.Write((byte)(newValue.Length / unit)); w.Write(newValue);
        w.Write((byte)(oldValue.Length / unit)); w.Write(oldValue);
    }

    // One result set: COLMETADATA, then a ROW per row. Types are the T-SQL names (Types.Base).
    void SendResult(List<Column> cols, List<object[]> rows)
    {
        w.Write((byte)0x81); w.Write((ushort)cols.Count);
        foreach (var c in cols)
        {
            // Every column is flagged nullable in this stub, unlike SQL Server, which marks NOT
            // NULL columns as not nullable in COLMETADATA.
            w.Write(0); w.Write((ushort)(c.Identity ? 0x11 : 0x01));
            switch (c.Kind)
            {
                case 'i': w.Write((byte)0x26); w.Write((byte)c.Size); break;
                case 'b': w.Write((byte)0x68); w.Write((byte)1); break;
                case 'f': w.Write((byte)0x6D); w.Write((byte)c.Size); break;
                case 'd': w.Write((byte)0x6A); w.Write((byte)17); w.Write((byte)c.Precision); w.Write((byte)c.Scale); break;
                case 'm': w.Write((byte)0x6E); w.Write((byte)c.Size); break;
                case 't': w.Write((byte)0x6F); w.Write((byte)8); break;
                case 'g': w.Write((byte)0x24); w.Write((byte)16); break;
                case 'x': w.Write((byte)0xA5); w.Write((ushort)c.Size); break;
                default: w.Write(c.Tds); w.Write((ushort)c.Size); w.Write(Collation); break;
            }
            w.Write((byte)c.Name.Length); w.Write(Encoding.Unicode.GetBytes(c.Name));
        }
        foreach (var row in rows)
        {
            w.Write((byte)0xD1);
            for (int i = 0; i < cols.Count; i++) WriteValue(cols[i], row[i]);
        }
    }

    void WriteValue(Column c, object v)
    {
        if (v == null)
        {
            if (c.Kind == 's' || c.Kind == 'x') { if (c.Size == 0xFFFF) w.Write(ulong.MaxValue); else w.Write((ushort)0xFFFF); }
            else w.Write((byte)0);
            return;
        }
        switch (c.Kind)
        {
            case 'i':
                w.Write((byte)c.Size);
                long l = (long)v;
                if (c.Size == 1) w.Write((byte)l); else if (c.Size == 2) w.Write((short)l); else if (c.Size == 4) w.Write((int)l); else w.Write(l);
                break;
            case 'b': w.Write((byte)1); w.Write((bool)v ? (byte)1 : (byte)0); break;
            case 'f': w.Write((byte)c.Size); if (c.Size == 4) w.Write((float)(double)v); else w.Write((double)v); break;
            case 'd':
                {
                    var m = decimal.Truncate(Math.Round((decimal)v, c.Scale, MidpointRounding.AwayFromZero) * Types.Pow10(c.Scale));
                    var bits = decimal.GetBits(m);
                    w.Write((byte)17); w.Write(m >= 0 ? (byte)1 : (byte)0);
                    w.Write(bits[0]); w.Write(bits[1]); w.Write(bits[2]); w.Write(0);
                    break;
                }
            case 'm':
                {
                    var units = (long)((decimal)v * 10000);
                    w.Write((byte)c.Size);
                    if (c.Size == 4) w.Write((int)units); else { w.Write((int)(units >> 32)); w.Write((uint)units); }
                    break;
                }
            case 't':
                {
                    var t = (DateTime)v;
                    w.Write((byte)8); w.Write((t.Date - new DateTime(1900, 1, 1)).Days);
                    w.Write((uint)Math.Round(t.TimeOfDay.Ticks / 10000.0 * 0.3));
                    break;
                }
            case 'g': w.Write((byte)16); w.Write(((Guid)v).ToByteArray()); break;
            default:
                {
                    var b = v as byte[] ?? c.Enc.GetBytes((string)v);
                    if (c.Size == 0xFFFF) { w.Write((ulong)b.Length); if (b.Length > 0) { w.Write(b.Length); w.Write(b); } w.Write(0); }
                    else { w.Write((ushort)b.Length); w.Write(b); }
                    break;
                }
        }
    }
}

// Stand-in for SQL Server: T-SQL types and values, the T-SQL functions the translated SQL calls
// inside SQLite, and the catalog of databases (one SQLite file each) with sysobjects/syscolumns.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServer;

record Param(object Value, string Type, string Name = null);

class Column
{
    public string Name, Type;
    public char Kind; // i int, b bit, f float, d decimal, m money, t datetime, g guid, x binary, s string
    public int Size, Precision, Scale;
    public bool Identity;
    public byte Tds;
    public Encoding Enc;

    // After the values are known: a string or binary longer than the size goes out as (max).
    public void Fit(List<object[]> rows, int i)
    {
        if (Kind is not ('s' or 'x') || Size == 0xFFFF) return;
        int longest = rows.Select(r => r[i] is byte[] b ? b.Length : r[i] is string s ? Enc.GetByteCount(s) : 0).DefaultIfEmpty(0).Max();
        if (longest <= Size) return;
        if (Tds == 0xAF) Tds = 0xA7;
        if (Tds == 0xEF) Tds = 0xE7;
        Size = 0xFFFF;
    }
}

static class Types
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    public static string Base(string t) => string.IsNullOrEmpty(t) ? null : t.Split('(', ' ')[0].ToLowerInvariant();
    public static bool IsStr(string t) => Base(t) is "char" or "varchar" or "nchar" or "nvarchar" or "text" or "ntext" or "xml" or "sysname";
    public static bool IsDate(string t) => Base(t) is "datetime" or "smalldatetime" or "date" or "datetime2" or "datetimeoffset";
    public static bool IsInt(string t) => Base(t) is "int" or "bigint" or "smallint" or "tinyint" or "bit";
    public static bool IsNum(string t) => IsInt(t) || Base(t) is "decimal" or "numeric" or "money" or "smallmoney" or "float" or "real";
    public static bool IsIdentity(string t) => t != null && t.Contains(" identity");
    public static decimal Pow10(int n) { decimal r = 1; while (n-- > 0) r *= 10; return r; }

    // Numbers inside "(...)": nvarchar(50) -> [50], decimal(10,2) -> [10, 2], max -> [-1].
    public static int[] Args(string t)
    {
        var m = Regex.Match(t ?? "", @"\(([^)]*)\)");
        return m.Success ? m.Groups[1].Value.Split(',').Select(s => int.TryParse(s.Trim(), out var n) ? n : -1).ToArray() : new int[0];
    }

    // A value's type where neither the table nor the expression tells it.
    public static string Infer(List<object[]> rows, int i)
    {
        var v = rows.Select(r => r[i]).FirstOrDefault(x => x != null);
        return v switch { long => "int", double => "float", byte[] => "varbinary(max)", string => "nvarchar", _ => "int" };
    }

    public static Column Column(string name, string type, List<object[]> rows, int i)
    {
        var c = new Column { Name = name, Type = type, Identity = IsIdentity(type) };
        var a = Args(type);
        switch (Base(type))
        {
            case "tinyint": c.Kind = 'i'; c.Size = 1; break;
            case "smallint": c.Kind = 'i'; c.Size = 2; break;
            case "int": c.Kind = 'i'; c.Size = rows.Any(r => r[i] is long l && (l > int.MaxValue || l < int.MinValue)) ? 8 : 4; break;
            case "bigint": c.Kind = 'i'; c.Size = 8; break;
            case "bit": c.Kind = 'b'; break;
            case "float": c.Kind = 'f'; c.Size = 8; break;
            case "real": c.Kind = 'f'; c.Size = 4; break;
            case "decimal": case "numeric":
                c.Kind = 'd'; c.Precision = a.Length > 0 ? a[0] : 38;
                // Without a declared scale (a computed value) the values tell it.
                c.Scale = a.Length > 1 ? a[1] : a.Length > 0 ? 0 : rows.Select(r => r[i] == null ? 0 : (decimal.GetBits(Convert.ToDecimal(r[i], CultureInfo.InvariantCulture))[3] >> 16) & 0xFF).DefaultIfEmpty(0).Max();
                break;
            case "money": c.Kind = 'm'; c.Size = 8; c.Scale = 4; break;
            case "smallmoney": c.Kind = 'm'; c.Size = 4; c.Scale = 4; break;
            // date, smalldatetime, datetime2 and datetimeoffset columns all go out as 8-byte
            // datetime in this stub, so values are rounded to 1/300 second and carry no offset,
            // whereas SQL Server sends each with its own TDS type.
            case "datetime": case "smalldatetime": case "date": case "datetime2": case "datetimeoffset": c.Kind = 't'; break;
            case "uniqueidentifier": c.Kind = 'g'; break;
            case "binary": case "varbinary": case "image": case "timestamp": case "rowversion":
                c.Kind = 'x';
                c.Size = a.Length > 0 && a[0] > 0 && a[0] <= 8000 ? a[0] : 0xFFFF;
                break;
            default:
                // Strings go out as their declared kind: varchar/char/text in code page 932 (the
                // server collation), nvarchar/nchar/ntext in UTF-16; too long for the size, as (max).
                var b = Base(type);
                c.Kind = 's';
                c.Tds = b is "varchar" or "text" ? (byte)0xA7 : b == "char" ? (byte)0xAF : b == "nchar" ? (byte)0xEF : (byte)0xE7;
                c.Enc = c.Tds is 0xA7 or 0xAF ? Encoding.GetEncoding(932) : Encoding.Unicode;
                int unit = c.Enc == Encoding.Unicode ? 2 : 1;
                c.Size = b is "text" or "ntext" or "xml" ? 0xFFFF : a.Length == 0 ? 8000 : a[0] > 0 && a[0] * unit <= 8000 ? a[0] * unit : 0xFFFF;
                break;
        }
        return c;
    }

    // A SQLite value as the CLR value that the column's TDS type carries.
    public static object ToClr(object v, Column c)
    {
        if (v == null) return null;
        try
        {
            switch (c.Kind)
            {
                case 'i': return v is string s ? (s.Trim() == "" ? 0L : long.Parse(s.Trim(), Inv)) : Convert.ToInt64(v is double d ? Math.Truncate(d) : v);
                case 'b': return v is string sb ? sb.Trim() == "1" || sb.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) : Convert.ToDouble(v) != 0;
                case 'f': return Convert.ToDouble(v, Inv);
                case 'd': case 'm': return Math.Round(Convert.ToDecimal(v, Inv), c.Scale, MidpointRounding.AwayFromZero);
                case 't': return Fn.ParseDate(v);
                case 'g': return v is byte[] g ? new Guid(g) : Guid.Parse((string)v);
                case 'x': return v as byte[] ?? Encoding.UTF8.GetBytes(Fn.ToStr(v));
                default:
                    var str = Fn.ToStr(v);
                    // char(n)/nchar(n) come back padded to n bytes/characters.
                    if (c.Tds is 0xAF or 0xEF && Args(c.Type) is { Length: > 0 } n && n[0] * (c.Tds == 0xEF ? 2 : 1) > c.Enc.GetByteCount(str))
                        str += new string(' ', (n[0] * (c.Tds == 0xEF ? 2 : 1) - c.Enc.GetByteCount(str)) / (c.Tds == 0xEF ? 2 : 1));
                    return str;
            }
        }
        catch (Exception e) when (e is FormatException or InvalidCastException or OverflowException)
        {
            throw new SqlError(245, $"Conversion failed when converting the value '{Fn.ToStr(v)}' to data type {Base(c.Type)}.");
        }
    }

    // A parameter value as SQLite keeps it: dates as 'yyyy-MM-dd HH:mm:ss.fff', GUIDs in upper case.
    public static object ToSqlite(object v) => v switch
    {
        null => DBNull.Value,
        bool b => b ? 1L : 0L,
        DateTime d => Fn.FmtDate(d),
        Guid g => g.ToString("D").ToUpperInvariant(),
        decimal m => (double)m,
        float f => (double)f,
        _ => v,
    };
}

// The T-SQL functions, registered in each SQLite connection (see Catalog.Open).
static class Fn
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static readonly Dictionary<string, Regex> likeCache = new();

    public static string FmtDate(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);

    public static string ToStr(object v) => v switch
    {
        string s => s,
        double d => d.ToString("0.###############", Inv),
        byte[] b => Encoding.UTF8.GetString(b),
        _ => Convert.ToString(v, Inv),
    };

    // An error raised inside SQLite reaches the session as a SqliteException; this keeps its number.
    [ThreadStatic] public static SqlError LastError;
    static SqlError Fail(int n, string msg) => LastError = new SqlError(n, msg);

    public static DateTime ParseDate(object v)
    {
        if (v is long or double) return new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v));
        var s = ToStr(v).Trim();
        var m = Regex.Match(s, @"^(\d{4})[-/.]?(\d{1,2})[-/.]?(\d{1,2})(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?(?:[.:](\d{1,7}))?)?$");
        try
        {
            if (m.Success)
            {
                int G(int i) => m.Groups[i].Success ? int.Parse(m.Groups[i].Value) : 0;
                var d = new DateTime(G(1), G(2), G(3), G(4), G(5), G(6));
                return m.Groups[7].Success ? d.AddMilliseconds(double.Parse("0." + m.Groups[7].Value, Inv) * 1000) : d;
            }
            var t = Regex.Match(s, @"^(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?$");
            if (t.Success) return new DateTime(1900, 1, 1, int.Parse(t.Groups[1].Value), int.Parse(t.Groups[2].Value), t.Groups[3].Success ? int.Parse(t.Groups[3].Value) : 0);
        }
        catch (ArgumentOutOfRangeException) { }
        if (DateTime.TryParse(s, Inv, DateTimeStyles.None, out var r)) return r;
        throw Fail(241, "Conversion failed when converting date and/or time from character string.");
    }

    // CONVERT(varchar, date, style) for the styles the code uses.
    static string DateStyle(DateTime d, int style) => style switch
    {
        8 or 108 => d.ToString("HH:mm:ss", Inv), 111 => d.ToString("yyyy/MM/dd", Inv), 112 => d.ToString("yyyyMMdd", Inv),
        20 or 120 => d.ToString("yyyy-MM-dd HH:mm:ss", Inv), 21 or 121 => d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv),
        23 => d.ToString("yyyy-MM-dd", Inv), 126 => d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv),
        _ => d.ToString("MMM", Inv) + " " + d.Day.ToString().PadLeft(2) + " " + d.Year + " " + d.ToString("%h", Inv).PadLeft(2) + d.ToString(":mmtt", Inv),
    };

    public static object Convert_(string type, object v, object style, bool srcIsDate)
    {
        if (v == null) return null;
        var a = Types.Args(type);
        switch (Types.Base(type))
        {
            case "char": case "varchar": case "nchar": case "nvarchar": case "text": case "ntext": case "sysname":
                // A style not listed in DateStyle, such as 101 or 103, gives the style-0 form in
                // this stub, whereas SQL Server formats those as mm/dd/yyyy and dd/mm/yyyy.
                var s = srcIsDate ? DateStyle(ParseDate(v), style == null ? 0 : Convert.ToInt32(style)) : ToStr(v);
                // With no length in the target type the string is not cut in this stub, unlike SQL
                // Server, where CONVERT to char or varchar without a length gives at most 30
                // characters.
                return a.Length > 0 && a[0] > 0 && s.Length > a[0] ? s[..a[0]] : s;
            case "int": case "bigint": case "smallint": case "tinyint":
                if (v is double dd) return (long)Math.Truncate(dd);
                if (v is string si)
                {
                    if (si.Trim() == "") return 0L;
                    if (!long.TryParse(si.Trim(), NumberStyles.AllowLeadingSign, Inv, out var n))
                        throw Fail(245, $"Conversion failed when converting the varchar value '{si}' to data type {Types.Base(type)}.");
                    return n;
                }
                return v;
            case "bit":
                if (v is string sb) return sb.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) || sb.Trim() != "" && sb.Trim() != "0" && !sb.Trim().Equals("false", StringComparison.OrdinalIgnoreCase) ? 1L : 0L;
                return Convert.ToDouble(v) != 0 ? 1L : 0L;
            case "decimal": case "numeric": case "money": case "smallmoney": case "float": case "real":
                if (!double.TryParse(ToStr(v).Trim(), NumberStyles.Float, Inv, out var f))
                    throw Fail(8114, $"Error converting data type varchar to {Types.Base(type)}.");
                int scale = Types.Base(type) is "money" or "smallmoney" ? 4 : a.Length > 1 ? a[1] : Types.Base(type) is "float" or "real" ? -1 : 0;
                return scale < 0 ? f : (double)Math.Round((decimal)f, scale, MidpointRounding.AwayFromZero);
            case "datetime": case "smalldatetime": case "datetime2": case "datetimeoffset":
                return FmtDate(ParseDate(v));
            case "date":
                return FmtDate(ParseDate(v).Date);
            case "uniqueidentifier":
                if (v is byte[] g) return new Guid(g).ToString("D").ToUpperInvariant();
                if (!Guid.TryParse(ToStr(v), out var guid)) throw Fail(8169, "Conversion failed when converting from a character string to uniqueidentifier.");
                return guid.ToString("D").ToUpperInvariant();
            default:
                return v;
        }
    }

    static string Part(object p) => ToStr(p).ToLowerInvariant() switch
    {
        "yy" or "yyyy" => "year", "qq" or "q" => "quarter", "mm" or "m" => "month", "dy" or "y" => "dayofyear",
        "dd" or "d" => "day", "wk" or "ww" => "week", "dw" or "w" => "weekday", "hh" => "hour",
        "mi" or "n" => "minute", "ss" or "s" => "second", "ms" => "millisecond", var x => x,
    };

    static object DateAdd(object part, object n, object d)
    {
        if (n == null || d == null) return null;
        var t = ParseDate(d);
        var k = (int)Math.Truncate(Convert.ToDouble(n, Inv));
        return FmtDate(Part(part) switch
        {
            "year" => t.AddYears(k), "quarter" => t.AddMonths(3 * k), "month" => t.AddMonths(k),
            "week" => t.AddDays(7 * k), "hour" => t.AddHours(k), "minute" => t.AddMinutes(k),
            "second" => t.AddSeconds(k), "millisecond" => t.AddMilliseconds(k), _ => t.AddDays(k),
        });
    }

    // DATEDIFF counts the boundaries crossed between the two dates.
    static object DateDiff(object part, object a, object b)
    {
        if (a == null || b == null) return null;
        DateTime x = ParseDate(a), y = ParseDate(b);
        long Ticks(long unit) => y.Ticks / unit - x.Ticks / unit;
        return Part(part) switch
        {
            "year" => y.Year - x.Year,
            "quarter" => (y.Year * 4 + (y.Month - 1) / 3) - (x.Year * 4 + (x.Month - 1) / 3),
            "month" => (y.Year * 12 + y.Month) - (x.Year * 12 + x.Month),
            "week" => (y.Date.AddDays(-(int)y.DayOfWeek) - x.Date.AddDays(-(int)x.DayOfWeek)).Days / 7,
            "hour" => Ticks(TimeSpan.TicksPerHour), "minute" => Ticks(TimeSpan.TicksPerMinute),
            "second" => Ticks(TimeSpan.TicksPerSecond), "millisecond" => Ticks(TimeSpan.TicksPerMillisecond),
            _ => (y.Date - x.Date).Days,
        };
    }

    static object DatePart(object part, object d)
    {
        if (d == null) return null;
        var t = ParseDate(d);
        return (long)(Part(part) switch
        {
            "year" => t.Year, "quarter" => (t.Month - 1) / 3 + 1, "month" => t.Month, "dayofyear" => t.DayOfYear,
            "weekday" => (int)t.DayOfWeek + 1, "week" => (t.DayOfYear + (int)new DateTime(t.Year, 1, 1).DayOfWeek - 1) / 7 + 1,
            "hour" => t.Hour, "minute" => t.Minute, "second" => t.Second, "millisecond" => t.Millisecond, _ => t.Day,
        });
    }

    static object Substring(object s, object start, object len)
    {
        if (s == null || start == null || len == null) return null;
        var str = ToStr(s);
        long st = Convert.ToInt64(start), n = Convert.ToInt64(len);
        if (n < 0) throw Fail(537, "Invalid length parameter passed to the LEFT or SUBSTRING function.");
        if (st < 1) { n += st - 1; st = 1; }
        if (n <= 0 || st > str.Length) return "";
        return str.Substring((int)st - 1, (int)Math.Min(n, str.Length - st + 1));
    }

    // LIKE with %, _, [set] and [^set], case-insensitive.
    static object Like(object s, object p, object esc)
    {
        if (s == null || p == null) return null;
        var pat = ToStr(p);
        var key = pat + "\0" + esc;
        Regex re;
        lock (likeCache)
        {
            if (!likeCache.TryGetValue(key, out re))
            {
                var sb = new StringBuilder("^");
                var e = esc == null ? '\uFFFF' : ToStr(esc)[0];
                for (int i = 0; i < pat.Length; i++)
                {
                    char c = pat[i];
                    if (c == e && i + 1 < pat.Length) sb.Append(Regex.Escape(pat[++i].ToString()));
                    else if (c == '%') sb.Append(".*");
                    else if (c == '_') sb.Append('.');
                    else if (c == '[' && pat.IndexOf(']', i + 1) is var j && j > i)
                    {
                        var set = pat.Substring(i + 1, j - i - 1);
                        sb.Append(set.StartsWith('^') ? "[^" + Regex.Escape(set[1..]) + "]" : "[" + Regex.Escape(set).Replace("\\-", "-") + "]");
                        i = j;
                    }
                    else sb.Append(Regex.Escape(c.ToString()));
                }
                likeCache[key] = re = new Regex(sb.Append('$').ToString(), RegexOptions.IgnoreCase | RegexOptions.Singleline);
            }
        }
        return re.IsMatch(ToStr(s).TrimEnd(' ')) || re.IsMatch(ToStr(s)) ? 1L : 0L;
    }

    public static int CompareCI(string a, string b) => string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), StringComparison.OrdinalIgnoreCase);

    public static void Register(SqliteConnection c)
    {
        void F(string name, Func<object[], object> f) =>
            c.CreateFunction(name, (object[] a) => f(a.Select(x => x is DBNull ? null : x).ToArray()), false);
        object S(object[] a, Func<string, object> f) => a[0] == null ? null : f(ToStr(a[0]));
        object A(object[] a, int i) => a.Length > i ? a[i] : null;
        c.CreateCollation("CI", CompareCI);
        F("__convert", a => Convert_((string)a[0], a[1], a[2], a[3] is long l && l == 1));
        F("__dt", a => a[0] == null ? null : FmtDate(ParseDate(a[0])));
        F("__now", a => FmtDate(DateTime.Now));
        F("__dateadd", a => DateAdd(a[0], a[1], a[2]));
        F("__datediff", a => DateDiff(a[0], a[1], a[2]));
        F("__datepart", a => DatePart(a[0], a[1]));
        F("__len", a => S(a, s => (long)s.TrimEnd(' ').Length));
        F("__left", a => a[1] == null ? null : S(a, s => s[..(int)Math.Clamp(Convert.ToInt64(a[1]), 0, s.Length)]));
        F("__right", a => a[1] == null ? null : S(a, s => s[(s.Length - (int)Math.Clamp(Convert.ToInt64(a[1]), 0, s.Length))..]));
        F("__substring", a => Substring(a[0], a[1], a[2]));
        F("__upper", a => S(a, s => s.ToUpperInvariant()));
        F("__ltrim", a => S(a, s => s.TrimStart(' ')));
        F("__rtrim", a => S(a, s => s.TrimEnd(' ')));
        F("__replace", a => a[1] == null || a[2] == null ? null : S(a, s => ToStr(a[1]) == "" ? s : s.Replace(ToStr(a[1]), ToStr(a[2]), StringComparison.OrdinalIgnoreCase)));
        F("__like", a => Like(a[0], a[1], A(a, 2)));
        F("__newid", a => Guid.NewGuid().ToString("D").ToUpperInvariant());
    }
}

// The databases: master and the system names are fixed files; the others are listed in
// databases.txt (name TAB file) in the data folder. Each file is a SQLite database.
static class Catalog
{
    public static string Dir;
    static string listFile;
    static readonly Dictionary<string, string> dbs = new(StringComparer.OrdinalIgnoreCase);
    static readonly string[] SystemDbs = { "master", "tempdb", "model", "msdb" };

    public static void Init(string dir)
    {
        Dir = dir;
        Directory.CreateDirectory(dir);
        listFile = Path.Combine(dir, "databases.txt");
        if (File.Exists(listFile))
            foreach (var line in File.ReadAllLines(listFile).Where(l => l.Contains('\t')))
                dbs[line.Split('\t')[0]] = line.Split('\t')[1];
    }

    static void Save() => File.WriteAllLines(listFile, dbs.Select(kv => kv.Key + "\t" + kv.Value));

    static bool IsSystem(string name) => SystemDbs.Contains(name, StringComparer.OrdinalIgnoreCase);

    // (registered name, file) of a database, or null.
    public static (string Name, string Path)? Find(string name)
    {
        if (IsSystem(name)) return (name.ToLowerInvariant(), System.IO.Path.Combine(Dir, name.ToLowerInvariant() + ".mdf"));
        lock (dbs) return dbs.TryGetValue(name, out var p) ? (dbs.Keys.First(k => k.Equals(name, StringComparison.OrdinalIgnoreCase)), p) : null;
    }

    public static void Create(string name)
    {
        lock (dbs)
        {
            if (IsSystem(name) || dbs.ContainsKey(name)) throw new SqlError(1801, $"Database '{name}' already exists. Choose a different database name.");
            var path = Path.Combine(Dir, name.ToUpperInvariant() + ".mdf");
            foreach (var f in new[] { path, path + "-wal", path + "-shm" }) File.Delete(f);
            using (var c = new SqliteConnection(ConnString(path))) { c.Open(); }
            dbs[name] = path;
            Save();
        }
    }

    public static void Drop(string name)
    {
        lock (dbs)
        {
            if (IsSystem(name)) throw new SqlError(3708, $"Cannot drop the database '{name}' because it is a system database.");
            if (!dbs.TryGetValue(name, out var path)) throw new SqlError(3701, $"Cannot drop the database '{name}', because it does not exist or you do not have permission.");
            foreach (var f in new[] { path, path + "-wal", path + "-shm" }) File.Delete(f);
            dbs.Remove(name);
            Save();
        }
    }

    public static void Attach(string name, string file)
    {
        lock (dbs)
        {
            if (IsSystem(name) || dbs.ContainsKey(name)) throw new SqlError(1801, $"Database '{name}' already exists. Choose a different database name.");
            if (!File.Exists(file)) throw new SqlError(5120, $"Unable to open the physical file \"{file}\". Operating system error 2: \"2(The system cannot find the file specified.)\".");
            dbs[name] = Path.GetFullPath(file);
            Save();
        }
    }

    public static void Detach(string name)
    {
        lock (dbs)
        {
            if (IsSystem(name) || !dbs.Remove(name)) throw new SqlError(15010, $"The database '{name}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
            Save();
        }
    }

    static string Lit(string s) => "'" + s.Replace("'", "''") + "'";

    // master.dbo.sysdatabases as a row source.
    public static string SysDatabasesSql()
    {
        var rows = SystemDbs.Select((n, i) => (n, i + 1, Path.Combine(Dir, n + ".mdf"))).ToList();
        lock (dbs) rows.AddRange(dbs.Select((kv, i) => (kv.Key, i + 5, kv.Value)));
        return "SELECT column1 COLLATE CI AS name, column2 AS dbid, column3 AS filename FROM (VALUES " +
            string.Join(", ", rows.Select(r => $"({Lit(r.Item1)}, {r.Item2}, {Lit(r.Item3)})")) + ")";
    }

    static string ConnString(string path) => new SqliteConnectionStringBuilder { DataSource = path, Pooling = false }.ToString();

    public static SqliteConnection Open(string path)
    {
        var c = new SqliteConnection(ConnString(path));
        c.Open();
        Fn.Register(c);
        using var cmd = c.CreateCommand();
        // The sysobjects view lists only tables and views, as U or V, and syscolumns has only
        // name, id, colid and isnullable, unlike SQL Server, whose sysobjects also lists
        // procedures, constraints and system tables and whose syscolumns also carries type and
        // length columns.
        cmd.CommandText =
            "PRAGMA journal_mode=WAL;" +
            "CREATE TEMP VIEW sysobjects AS SELECT name COLLATE CI AS name, rowid AS id, CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS xtype," +
            " CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS type FROM main.sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite!_%' ESCAPE '!';" +
            "CREATE TEMP VIEW syscolumns AS SELECT p.name COLLATE CI AS name, o.rowid AS id, p.cid + 1 AS colid, 1 - p.\"notnull\" AS isnullable" +
            " FROM main.sqlite_master o, pragma_table_info(o.name) p WHERE o.type IN ('table', 'view') AND o.name NOT LIKE 'sqlite!_%' ESCAPE '!';";
        cmd.ExecuteNonQuery();
        return c;
    }
}

// SQL Server stand-in: TDS wire format (packets, tokens, types) as SqlClient speaks it (TDS 7.4, no encryption).
using System.Globalization;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn;

sealed class TdsMessage
{
    public byte Type;
    public byte Status;
    public byte[] Data;
}

static class TdsIO
{
    public static TdsMessage Read(Stream s)
    {
        var head = new byte[8];
        var body = new MemoryStream();
        byte type = 0, first = 0;
        bool started = false;
        while (true)
        {
            if (!Fill(s, head, 8)) return null;
            int len = (head[2] << 8) | head[3];
            var buf = new byte[len - 8];
            if (!Fill(s, buf, buf.Length)) return null;
            if (!started) { type = head[0]; first = head[1]; started = true; }
            body.Write(buf, 0, buf.Length);
            if ((head[1] & 1) != 0) break;
        }
        return new TdsMessage { Type = type, Status = first, Data = body.ToArray() };
    }

    static bool Fill(Stream s, byte[] b, int n)
    {
        int o = 0;
        while (o < n)
        {
            int r;
            try { r = s.Read(b, o, n - o); } catch (IOException) { return false; }
            if (r <= 0) return false;
            o += r;
        }
        return true;
    }

    /// <summary>
    /// The SPID field of every packet header is sent as zero, whereas SQL Server fills in the
    /// session id.
    /// </summary>
    public static void Send(Stream s, byte type, byte[] data, int packetSize)
    {
        int max = packetSize - 8, off = 0;
        byte id = 1;
        var ms = new MemoryStream();
        do
        {
            int n = Math.Min(max, data.Length - off);
            bool last = off + n >= data.Length;
            ms.WriteByte(type); ms.WriteByte((byte)(last ? 1 : 0));
            ms.WriteByte((byte)((n + 8) >> 8)); ms.WriteByte((byte)((n + 8) & 0xFF));
            ms.WriteByte(0); ms.WriteByte(0); ms.WriteByte(id++); ms.WriteByte(0);
            ms.Write(data, off, n);
            off += n;
        } while (off < data.Length);
        var all = ms.ToArray();
        s.Write(all, 0, all.Length);
        s.Flush();
    }
}

sealed class TdsReader
{
    readonly byte[] b; public int Pos;
    public TdsReader(byte[] data, int pos = 0) { b = data; Pos = pos; }
    public bool Eof => Pos >= b.Length;
    public byte Byte() => b[Pos++];
    public ushort UShort() { var v = BitConverter.ToUInt16(b, Pos); Pos += 2; return v; }
    public int Int() { var v = BitConverter.ToInt32(b, Pos); Pos += 4; return v; }
    public uint UInt() { var v = BitConverter.ToUInt32(b, Pos); Pos += 4; return v; }
    public long Long() { var v = BitConverter.ToInt64(b, Pos); Pos += 8; return v; }
    public byte[] Bytes(int n) { var r = new byte[n]; Array.Copy(b, Pos, r, 0, n); Pos += n; return r; }
    public string Chars(int n) { var s = Encoding.Unicode.GetString(b, Pos, n * 2); Pos += n * 2; return s; }
    public string BVarChar() => Chars(Byte());
    public void SkipAllHeaders()
    {
        if (b.Length - Pos < 4) return;
        int total = BitConverter.ToInt32(b, Pos);
        if (total >= 4 && total <= b.Length - Pos) Pos += total;
    }
    public byte Peek() => b[Pos];
}

sealed class TdsWriter
{
    public readonly MemoryStream Ms = new MemoryStream();
    public void Byte(int v) => Ms.WriteByte((byte)v);
    public void UShort(int v) { Ms.WriteByte((byte)v); Ms.WriteByte((byte)(v >> 8)); }
    public void Int(int v) => Ms.Write(BitConverter.GetBytes(v));
    public void UInt(uint v) => Ms.Write(BitConverter.GetBytes(v));
    public void Long(long v) => Ms.Write(BitConverter.GetBytes(v));
    public void Bytes(byte[] v) => Ms.Write(v, 0, v.Length);
    public void BVarChar(string s) { s ??= ""; Byte(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public void UsVarChar(string s) { s ??= ""; UShort(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public long Position => Ms.Position;
    public byte[] ToArray() => Ms.ToArray();

    // a token with a 2-byte length prefix
    public void Sized(byte token, Action<TdsWriter> body)
    {
        var t = new TdsWriter(); body(t);
        var d = t.ToArray();
        Byte(token); UShort(d.Length); Bytes(d);
    }

    public void EnvChange(int type, string nv, string ov) => Sized(0xE3, t => { t.Byte(type); t.BVarChar(nv); t.BVarChar(ov); });
    public void EnvChangeBin(int type, byte[] nv, byte[] ov) => Sized(0xE3, t =>
    {
        t.Byte(type); t.Byte(nv?.Length ?? 0); if (nv != null) t.Bytes(nv); t.Byte(ov?.Length ?? 0); if (ov != null) t.Bytes(ov);
    });

    /// <summary>
    /// The message state is always 1 and the server name is a fixed string, not the real values SQL
    /// Server sends.
    /// </summary>
    public void Message(bool error, int number, int cls, string text, string proc = "", int line = 1)
        => Sized((byte)(error ? 0xAA : 0xAB), t =>
        {
            t.Int(number); t.Byte(1); t.Byte(cls); t.UsVarChar(text); t.BVarChar("STANDIN"); t.BVarChar(proc); t.Int(line);
        });

    public const int DoneMore = 1, DoneError = 2, DoneCount = 0x10, DoneAttn = 0x20;
    public const int CmdSelect = 0xC1, CmdInsert = 0xC3, CmdDelete = 0xC4, CmdUpdate = 0xC5;
    public void Done(byte token, int status, int curCmd, long count)
    {
        Byte(token); UShort(status); UShort(curCmd); Long(count);
    }
}

enum Kind { Int, Bit, Float, Decimal, DateTime, SmallDateTime, Date, Time, DateTime2, DateTimeOffset, Guid, NVarChar, VarChar, VarBinary, Text, NText, Image, Xml, Money, Variant }

// A SQL type as it travels in TYPE_INFO.
sealed class TdsType
{
    public Kind Kind;
    public int Size;          // bytes for fixed kinds; max length (bytes) for strings/binary, -1 = max
    public byte Precision = 18, Scale;
    public byte[] Collation = DefaultCollation;
    public bool Fixed;        // NOT NULL column of a fixed-size type: sent as INT4/BIT/FLT8/DATETIME, values without length
    public bool CanBeFixed => Kind is Kind.Int or Kind.Bit or Kind.Float or Kind.DateTime;
    public TdsType AsFixed() { var t = (TdsType)MemberwiseClone(); t.Fixed = true; if (Kind == Kind.DateTime) t.Size = 8; return t; }
    public static readonly byte[] DefaultCollation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

    public override string ToString() => Name;
    public string Name => Kind switch
    {
        Kind.Int => Size == 8 ? "bigint" : Size == 2 ? "smallint" : Size == 1 ? "tinyint" : "int",
        Kind.Bit => "bit",
        Kind.Float => Size == 4 ? "real" : "float",
        Kind.Decimal => "decimal",
        Kind.Money => "money",
        Kind.DateTime => "datetime",
        Kind.SmallDateTime => "smalldatetime",
        Kind.Date => "date",
        Kind.Time => "time",
        Kind.DateTime2 => "datetime2",
        Kind.DateTimeOffset => "datetimeoffset",
        Kind.Guid => "uniqueidentifier",
        Kind.VarBinary or Kind.Image => "varbinary",
        Kind.VarChar or Kind.Text => "varchar",
        _ => "nvarchar",
    };

    public static TdsType Int(int size = 4) => new TdsType { Kind = Kind.Int, Size = size };
    public static TdsType NVarChar(int chars) => new TdsType { Kind = Kind.NVarChar, Size = chars < 0 || chars > 4000 ? -1 : chars * 2 };

    // from a declared T-SQL type name, e.g. "nvarchar(50)", "decimal(18, 2)", "int", "INTEGER"
    public static TdsType FromDecl(string decl)
    {
        if (string.IsNullOrWhiteSpace(decl)) return null;
        var d = decl.Trim().ToLowerInvariant().Replace("[", "").Replace("]", "");
        string name = d, args = null;
        int p = d.IndexOf('(');
        if (p >= 0) { name = d.Substring(0, p).Trim(); args = d.Substring(p + 1).TrimEnd(')', ' '); }
        name = name.Replace("dbo.", "").Replace("sys.", "");
        var a = args?.Split(',').Select(x => x.Trim()).ToArray() ?? Array.Empty<string>();
        int A(int i, int def) => i < a.Length ? (a[i] == "max" ? -1 : int.TryParse(a[i], out var v) ? v : def) : def;
        if (args == null && (name.EndsWith("char") || name == "binary" || name == "varbinary")) args = name.StartsWith("var") || name.StartsWith("nvar") ? "4000" : "1";
        switch (name)
        {
            case "int": case "integer": return Int(4);
            case "bigint": return Int(8);
            case "smallint": return Int(2);
            case "tinyint": return Int(1);
            case "bit": case "boolean": return new TdsType { Kind = Kind.Bit, Size = 1 };
            case "float": case "double": return new TdsType { Kind = Kind.Float, Size = A(0, 53) <= 24 ? 4 : 8 };
            case "real": return new TdsType { Kind = Kind.Float, Size = 4 };
            case "decimal": case "numeric": case "dec":
                return new TdsType { Kind = Kind.Decimal, Size = 17, Precision = (byte)Math.Min(38, A(0, 18)), Scale = (byte)A(1, 0) };
            case "money": return new TdsType { Kind = Kind.Decimal, Size = 17, Precision = 19, Scale = 4 };
            case "smallmoney": return new TdsType { Kind = Kind.Decimal, Size = 17, Precision = 10, Scale = 4 };
            case "datetime": case "smalldatetime": return new TdsType { Kind = Kind.DateTime, Size = 8 };
            case "datetime2": return new TdsType { Kind = Kind.DateTime2, Size = 8, Scale = 7 };
            case "datetimeoffset": return new TdsType { Kind = Kind.DateTime2, Size = 8, Scale = 7 };
            case "date": return new TdsType { Kind = Kind.Date, Size = 3 };
            case "time": return new TdsType { Kind = Kind.Time, Size = 5, Scale = 7 };
            case "uniqueidentifier": return new TdsType { Kind = Kind.Guid, Size = 16 };
            case "char": case "varchar": case "nchar": case "nvarchar": case "sysname": case "character": case "nativecharacter":
                return NVarChar(name == "sysname" ? 128 : A(0, name.EndsWith("char") && args == null ? 1 : 4000));
            case "text": case "ntext": case "xml": case "clob":
                return NVarChar(-1);
            case "binary": case "varbinary": return new TdsType { Kind = Kind.VarBinary, Size = A(0, 8000) is int n && (n < 0 || n > 8000) ? -1 : A(0, 8000) };
            case "image": case "blob": return new TdsType { Kind = Kind.VarBinary, Size = -1 };
            case "timestamp": case "rowversion": return new TdsType { Kind = Kind.VarBinary, Size = 8 };
            case "sql_variant": return NVarChar(4000);
        }
        if (name.Contains("int")) return Int(name.Contains("big") ? 8 : 4);
        if (name.Contains("char") || name.Contains("text")) return NVarChar(4000);
        return null;
    }

    // ---- TYPE_INFO ----
    public void WriteInfo(TdsWriter w)
    {
        if (Fixed)
        {
            w.Byte(Kind switch
            {
                Kind.Int => Size == 1 ? 0x30 : Size == 2 ? 0x34 : Size == 4 ? 0x38 : 0x7F,
                Kind.Bit => 0x32,
                Kind.Float => Size == 4 ? 0x3B : 0x3E,
                _ => 0x3D
            });
            return;
        }
        switch (Kind)
        {
            case Kind.Int: w.Byte(0x26); w.Byte(Size); break;
            case Kind.Bit: w.Byte(0x68); w.Byte(1); break;
            case Kind.Float: w.Byte(0x6D); w.Byte(Size); break;
            // Decimal and money always go out as decimal with length 17, whereas SQL Server sends
            // money as its own type and sizes decimal by its precision.
            case Kind.Decimal: case Kind.Money: w.Byte(0x6A); w.Byte(17); w.Byte(Precision); w.Byte(Scale); break;
            case Kind.DateTime: case Kind.SmallDateTime: w.Byte(0x6F); w.Byte(8); break;
            case Kind.Date: w.Byte(0x28); break;
            // time always goes out with scale 7, whatever Scale this type holds.
            case Kind.Time: w.Byte(0x29); w.Byte(7); break;
            // datetime2 also goes out with scale 7, and datetimeoffset is sent as datetime2, so
            // the offset never reaches the client, unlike SQL Server.
            case Kind.DateTime2: case Kind.DateTimeOffset: w.Byte(0x2A); w.Byte(7); break;
            case Kind.Guid: w.Byte(0x24); w.Byte(16); break;
            case Kind.VarBinary: case Kind.Image: w.Byte(0xA5); w.UShort(Size < 0 ? 0xFFFF : Size); break;
            default: w.Byte(0xE7); w.UShort(Size < 0 ? 0xFFFF : Size); w.Bytes(DefaultCollation); break;
        }
    }

    /// <summary>
    /// A value that cannot be converted to the column type goes out as NULL rather than raising a
    /// conversion error as SQL Server would.
    /// </summary>
    public void WriteValue(TdsWriter w, object v)
    {
        if (v is DBNull) v = null;
        try { WriteValueCore(w, v); }
        catch (Exception e) when (e is FormatException or InvalidCastException or OverflowException)
        {
            WriteValueCore(w, null);
        }
    }

    void WriteValueCore(TdsWriter w, object v)
    {
        bool plp = Size < 0 && (Kind is Kind.NVarChar or Kind.VarChar or Kind.Text or Kind.NText or Kind.Xml or Kind.VarBinary or Kind.Image);
        if (v == null)
        {
            if (plp) w.Long(-1);
            else if (Kind is Kind.NVarChar or Kind.VarChar or Kind.Text or Kind.NText or Kind.Xml or Kind.VarBinary or Kind.Image) w.UShort(0xFFFF);
            else if (Fixed) w.Bytes(new byte[Size]);
            else w.Byte(0);
            return;
        }
        var lenW = w;
        if (Fixed) w = new TdsWriter();
        switch (Kind)
        {
            case Kind.Int:
                {
                    long l = Conv.ToLong(v);
                    w.Byte(Size);
                    if (Size == 1) w.Byte((byte)l); else if (Size == 2) w.UShort((ushort)(short)l); else if (Size == 4) w.Int(checked((int)l)); else w.Long(l);
                    break;
                }
            case Kind.Bit: w.Byte(1); w.Byte(Conv.ToBool(v) ? 1 : 0); break;
            case Kind.Float:
                {
                    double d = Conv.ToDouble(v);
                    w.Byte(Size); if (Size == 4) w.Bytes(BitConverter.GetBytes((float)d)); else w.Bytes(BitConverter.GetBytes(d));
                    break;
                }
            case Kind.Decimal: case Kind.Money:
                {
                    decimal m = Math.Round(Conv.ToDecimal(v), Math.Min((int)Scale, 28), MidpointRounding.AwayFromZero);
                    decimal scaled = decimal.Truncate(m * Pow10(Scale));
                    int[] bits = decimal.GetBits(scaled);
                    w.Byte(17); w.Byte(scaled < 0 ? 0 : 1);
                    w.Int(bits[0]); w.Int(bits[1]); w.Int(bits[2]); w.Int(0);
                    break;
                }
            case Kind.DateTime: case Kind.SmallDateTime:
                {
                    var dt = Conv.ToDateTime(v);
                    var days = (int)(dt.Date - new DateTime(1900, 1, 1)).TotalDays;
                    var ticks = (uint)Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3);
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    w.Byte(8); w.Int(days); w.UInt(ticks);
                    break;
                }
            case Kind.Date:
                {
                    var dt = Conv.ToDateTime(v);
                    w.Byte(3); Write3(w, (int)(dt.Date - DateTime.MinValue).TotalDays);
                    break;
                }
            case Kind.Time:
                {
                    var ts = v is TimeSpan t ? t : Conv.ToDateTime(v).TimeOfDay;
                    w.Byte(5); Write5(w, ts.Ticks);
                    break;
                }
            case Kind.DateTime2: case Kind.DateTimeOffset:
                {
                    var dt = Conv.ToDateTime(v);
                    w.Byte(8); Write5(w, dt.TimeOfDay.Ticks); Write3(w, (int)(dt.Date - DateTime.MinValue).TotalDays);
                    break;
                }
            case Kind.Guid: w.Byte(16); w.Bytes(Conv.ToGuid(v).ToByteArray()); break;
            case Kind.VarBinary: case Kind.Image:
                {
                    var bytes = v as byte[] ?? Encoding.UTF8.GetBytes(Conv.ToStr(v));
                    if (plp) Plp(w, bytes); else { if (bytes.Length > Size) Array.Resize(ref bytes, Size); w.UShort(bytes.Length); w.Bytes(bytes); }
                    break;
                }
            default:
                {
                    var bytes = Encoding.Unicode.GetBytes(Conv.ToStr(v));
                    if (plp) Plp(w, bytes); else { if (bytes.Length > Size) Array.Resize(ref bytes, Size); w.UShort(bytes.Length); w.Bytes(bytes); }
                    break;
                }
        }
        if (Fixed) { var b = w.ToArray(); lenW.Bytes(b.AsSpan(1).ToArray()); }
    }

    static decimal Pow10(int n) { decimal r = 1; for (int i = 0; i < n; i++) r *= 10; return r; }
    static void Write3(TdsWriter w, int v) { w.Byte(v); w.Byte(v >> 8); w.Byte(v >> 16); }
    static void Write5(TdsWriter w, long v) { for (int i = 0; i < 5; i++) w.Byte((int)(v >> (8 * i))); }
    static void Plp(TdsWriter w, byte[] b)
    {
        w.Long(b.Length);
        if (b.Length > 0) { w.Int(b.Length); w.Bytes(b); }
        w.Int(0);
    }

    // ---- reading RPC parameters ----
    public static TdsType ReadInfo(TdsReader r)
    {
        byte t = r.Byte();
        var ti = new TdsType();
        switch (t)
        {
            case 0x30: ti.Kind = Kind.Int; ti.Size = 1; break;
            case 0x34: ti.Kind = Kind.Int; ti.Size = 2; break;
            case 0x38: ti.Kind = Kind.Int; ti.Size = 4; break;
            case 0x7F: ti.Kind = Kind.Int; ti.Size = 8; break;
            case 0x32: ti.Kind = Kind.Bit; ti.Size = 1; break;
            case 0x3B: ti.Kind = Kind.Float; ti.Size = 4; break;
            case 0x3E: ti.Kind = Kind.Float; ti.Size = 8; break;
            case 0x3D: ti.Kind = Kind.DateTime; ti.Size = 8; break;
            case 0x3A: ti.Kind = Kind.SmallDateTime; ti.Size = 4; break;
            case 0x3C: ti.Kind = Kind.Money; ti.Size = 8; break;
            case 0x7A: ti.Kind = Kind.Money; ti.Size = 4; break;
            case 0x26: ti.Kind = Kind.Int; ti.Size = r.Byte(); return ti.Var();
            case 0x68: ti.Kind = Kind.Bit; ti.Size = r.Byte(); return ti.Var();
            case 0x6D: ti.Kind = Kind.Float; ti.Size = r.Byte(); return ti.Var();
            case 0x6E: ti.Kind = Kind.Money; ti.Size = r.Byte(); return ti.Var();
            case 0x6F: ti.Kind = Kind.DateTime; ti.Size = r.Byte(); return ti.Var();
            case 0x24: ti.Kind = Kind.Guid; ti.Size = r.Byte(); return ti.Var();
            case 0x6A: case 0x6C: ti.Kind = Kind.Decimal; ti.Size = r.Byte(); ti.Precision = r.Byte(); ti.Scale = r.Byte(); return ti.Var();
            case 0x28: ti.Kind = Kind.Date; return ti.Var();
            case 0x29: ti.Kind = Kind.Time; ti.Scale = r.Byte(); return ti.Var();
            case 0x2A: ti.Kind = Kind.DateTime2; ti.Scale = r.Byte(); return ti.Var();
            case 0x2B: ti.Kind = Kind.DateTimeOffset; ti.Scale = r.Byte(); return ti.Var();
            case 0xA7: case 0xAF: ti.Kind = Kind.VarChar; ti.Size = r.UShort(); ti.Collation = r.Bytes(5); break;
            case 0xE7: case 0xEF: ti.Kind = Kind.NVarChar; ti.Size = r.UShort(); ti.Collation = r.Bytes(5); break;
            case 0xA5: case 0xAD: ti.Kind = Kind.VarBinary; ti.Size = r.UShort(); break;
            case 0x23: ti.Kind = Kind.Text; ti.Size = r.Int(); ti.Collation = r.Bytes(5); ti.varLen = 4; return ti;
            case 0x63: ti.Kind = Kind.NText; ti.Size = r.Int(); ti.Collation = r.Bytes(5); ti.varLen = 4; return ti;
            case 0x22: ti.Kind = Kind.Image; ti.Size = r.Int(); ti.varLen = 4; return ti;
            case 0xF1: ti.Kind = Kind.Xml; ti.Size = -1; if (r.Byte() != 0) { r.BVarChar(); r.BVarChar(); r.Chars(r.UShort()); } return ti;
            // Any type code not listed, such as a table-valued parameter, fails the whole RPC
            // here, whereas SQL Server accepts it.
            default: throw new NotSupportedException($"parameter type 0x{t:X2} is not supported by the stand-in");
        }
        if (ti.Kind is Kind.VarChar or Kind.NVarChar or Kind.VarBinary) { if (ti.Size == 0xFFFF) ti.Size = -1; else ti.varLen = 2; }
        else ti.fixedLen = true;
        return ti;
    }
    TdsType Var() { varLen = 1; return this; }
    int varLen; bool fixedLen;

    public object ReadValue(TdsReader r)
    {
        int len;
        if (fixedLen) len = Size;
        else if (varLen == 1) len = r.Byte();
        else if (varLen == 2) { len = r.UShort(); if (len == 0xFFFF) return null; }
        else if (varLen == 4) { len = r.Int(); if (len < 0) return null; }
        else
        {
            long total = r.Long();
            if (total == -1) return null;
            var ms = new MemoryStream();
            while (true) { int n = r.Int(); if (n == 0) break; ms.Write(r.Bytes(n)); }
            return Decode(ms.ToArray());
        }
        if (len == 0 && varLen == 1) return null;
        var b = r.Bytes(len);
        return Decode(b);
    }

    object Decode(byte[] b)
    {
        switch (Kind)
        {
            case Kind.Int: return b.Length == 1 ? (long)b[0] : b.Length == 2 ? BitConverter.ToInt16(b) : b.Length == 4 ? BitConverter.ToInt32(b) : (object)BitConverter.ToInt64(b);
            case Kind.Bit: return b[0] != 0;
            case Kind.Float: return b.Length == 4 ? BitConverter.ToSingle(b) : BitConverter.ToDouble(b);
            case Kind.Money:
                {
                    long v = b.Length == 4 ? BitConverter.ToInt32(b) : ((long)BitConverter.ToInt32(b, 0) << 32) | BitConverter.ToUInt32(b, 4);
                    return v / 10000m;
                }
            case Kind.Decimal:
                {
                    int lo = BitConverter.ToInt32(b, 1), mid = b.Length > 5 ? BitConverter.ToInt32(b, 5) : 0, hi = b.Length > 9 ? BitConverter.ToInt32(b, 9) : 0;
                    return new decimal(lo, mid, hi, b[0] == 0, Scale);
                }
            case Kind.DateTime: case Kind.SmallDateTime:
                if (b.Length == 4) return new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2));
                return new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3));
            case Kind.Date: return DateTime.MinValue.AddDays(b[0] | b[1] << 8 | b[2] << 16);
            case Kind.Time: return new TimeSpan(Read5(b, 0, b.Length) * TimeScale(Scale));
            case Kind.DateTime2: case Kind.DateTimeOffset:
                {
                    int tl = Kind == Kind.DateTimeOffset ? b.Length - 5 : b.Length - 3;
                    var t = Read5(b, 0, tl) * TimeScale(Scale);
                    var d = b[tl] | b[tl + 1] << 8 | b[tl + 2] << 16;
                    var dt = DateTime.MinValue.AddDays(d).AddTicks(t);
                    // The offset is added to the UTC time and then dropped, so a datetimeoffset
                    // parameter arrives as its local wall-clock time with no offset.
                    if (Kind == Kind.DateTimeOffset) dt = dt.AddMinutes(BitConverter.ToInt16(b, tl + 3));
                    return dt;
                }
            case Kind.Guid: return new Guid(b);
            case Kind.VarBinary: case Kind.Image: return b;
            // The collation read with the type is never used: varchar and text bytes are always
            // decoded as Latin-1, where SQL Server uses the collation's code page.
            case Kind.VarChar: case Kind.Text: return Encoding.Latin1.GetString(b);
            default: return Encoding.Unicode.GetString(b);
        }
    }
    static long Read5(byte[] b, int o, int n) { long v = 0; for (int i = n - 1; i >= 0; i--) v = (v << 8) | b[o + i]; return v; }
    static long TimeScale(int scale) { long m = 1; for (int i = scale; i < 7; i++) m *= 10; return m; }
}

static class Conv
{
    /// <summary>
    /// Dates written through this format keep only milliseconds, so datetime2 values lose the finer
    /// digits that SQL Server keeps.
    /// </summary>
    public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    public static long ToLong(object v) => v switch
    {
        long l => l, int i => i, short s => s, byte b => b, bool b2 => b2 ? 1 : 0,
        double d => (long)d, float f => (long)f, decimal m => (long)m,
        string s => long.TryParse(s.Trim(), NumberStyles.Integer, Inv, out var r) ? r : (long)double.Parse(s.Trim(), Inv),
        _ => Convert.ToInt64(v, Inv)
    };
    public static double ToDouble(object v) => v is string s ? double.Parse(s.Trim(), Inv) : Convert.ToDouble(v, Inv);
    public static decimal ToDecimal(object v) => v switch
    {
        string s => decimal.Parse(s.Trim(), NumberStyles.Float, Inv),
        double d => (decimal)d,
        _ => Convert.ToDecimal(v, Inv)
    };
    public static bool ToBool(object v) => v switch
    {
        bool b => b,
        string s => s.Trim() == "1" || s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase),
        _ => ToDouble(v) != 0
    };
    public static DateTime ToDateTime(object v)
    {
        switch (v)
        {
            case DateTime d: return d;
            case string s:
                {
                    s = s.Trim();
                    string[] f = { "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF", "yyyy-MM-dd HH:mm", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss" };
                    if (DateTime.TryParseExact(s, f, Inv, DateTimeStyles.None, out var r)) return r;
                    return DateTime.Parse(s, Inv);
                }
            case long or int or double:
                return new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v, Inv));
        }
        return Convert.ToDateTime(v, Inv);
    }
    public static Guid ToGuid(object v) => v is Guid g ? g : v is byte[] b && b.Length == 16 ? new Guid(b) : Guid.Parse(ToStr(v));
    public static string ToStr(object v) => v switch
    {
        null => null,
        string s => s,
        double d => d.ToString("R", Inv),
        float f => f.ToString("R", Inv),
        DateTime dt => dt.ToString(DateFormat, Inv),
        bool b => b ? "1" : "0",
        byte[] bytes => Encoding.UTF8.GetString(bytes),
        IFormattable fm => fm.ToString(null, Inv),
        _ => v.ToString()
    };

    // a value bound into SQLite
    public static object ToSqlite(object v) => v switch
    {
        null => DBNull.Value,
        DBNull => DBNull.Value,
        bool b => b ? 1L : 0L,
        int i => (long)i, short s => (long)s, byte b2 => (long)b2,
        decimal m => (double)m,
        float f => (double)f,
        DateTime dt => dt.ToString(DateFormat, Inv),
        TimeSpan ts => ts.ToString("c", Inv),
        Guid g => g.ToString().ToUpperInvariant(),
        _ => v
    };
}

// Stand-in for SQL Server: the TDS 7.4 wire format (packets, tokens, data types) as SqlClient speaks it.
using System.Buffers.Binary;
using System.Globalization;
using System.Numerics;
using System.Text;

namespace SqlServer;

/// <summary>A SQL Server data type as announced in COLMETADATA (and read from RPC parameters).</summary>
sealed class SqlType
{
    public string Name = "int";   // int smallint tinyint bigint bit decimal money float real datetime varchar char nvarchar nchar varbinary uniqueidentifier
    public int Length;            // characters (strings) or bytes (binary); -1 = max
    public byte Precision = 18, Scale;
    public bool Identity;

    public static SqlType Parse(string declared)
    {
        var t = new SqlType();
        var text = (declared ?? "").Replace("[", "").Replace("]", "").Trim().ToLowerInvariant();
        string args = null;
        int open = text.IndexOf('(');
        if (open >= 0) { args = text.Substring(open + 1, Math.Max(0, text.IndexOf(')') - open - 1)).Trim(); text = text.Substring(0, open); }
        var name = text.Trim().Split(' ')[0];
        var parts = args?.Split(',').Select(a => a.Trim()).ToArray() ?? [];
        int Arg(int i, int def) => i < parts.Length && int.TryParse(parts[i], out var v) ? v : (i < parts.Length && parts[i] == "max" ? -1 : def);
        switch (name)
        {
            case "int": case "integer": t.Name = "int"; break;
            case "smallint": case "tinyint": case "bigint": case "bit": case "money": case "float": case "real": case "uniqueidentifier": t.Name = name; break;
            case "smallmoney": t.Name = "money"; break;
            case "double": t.Name = "float"; break;
            case "decimal": case "numeric": t.Name = "decimal"; t.Precision = (byte)Arg(0, 18); t.Scale = (byte)Arg(1, 0); break;
            // date, smalldatetime and datetime2 all become datetime here, so they share its 8-byte
            // wire form and its rounding to 1/300 of a second; SQL Server keeps each as its own
            // type with its own range and precision.
            case "datetime": case "smalldatetime": case "date": case "datetime2": t.Name = "datetime"; break;
            case "varchar": case "char": case "nvarchar": case "nchar": t.Name = name; t.Length = Arg(0, 1); break;
            case "sysname": t.Name = "nvarchar"; t.Length = 128; break;
            case "text": t.Name = "varchar"; t.Length = -1; break;
            case "ntext": case "xml": case "": t.Name = "nvarchar"; t.Length = -1; break;
            case "binary": case "varbinary": t.Name = "varbinary"; t.Length = Arg(0, 1); break;
            case "image": case "timestamp": case "rowversion": case "blob": t.Name = "varbinary"; t.Length = -1; break;
            // A type name not listed above becomes nvarchar(max) here, while SQL Server rejects a
            // data type it cannot find.
            default: t.Name = "nvarchar"; t.Length = -1; break;
        }
        return t;
    }

    public static SqlType Of(string name, int length = 0, byte precision = 18, byte scale = 0) => new() { Name = name, Length = length, Precision = precision, Scale = scale };

    public bool IsString => Name is "varchar" or "char" or "nvarchar" or "nchar";
    public bool IsInteger => Name is "int" or "smallint" or "tinyint" or "bigint";
    public bool IsNumeric => IsInteger || Name is "decimal" or "money" or "float" or "real" or "bit";
    bool IsUnicode => Name is "nvarchar" or "nchar";
    bool IsMax => Length < 0 || (IsUnicode ? Length > 4000 : Length > 8000);

    int IntSize => Name switch { "tinyint" => 1, "smallint" => 2, "bigint" => 8, _ => 4 };
    int DecimalSize => Precision <= 9 ? 5 : Precision <= 19 ? 9 : Precision <= 28 ? 13 : 17;

    public void WriteTypeInfo(TdsWriter w)
    {
        switch (Name)
        {
            case "int": case "smallint": case "tinyint": case "bigint": w.Byte(0x26); w.Byte((byte)IntSize); break;
            case "bit": w.Byte(0x68); w.Byte(1); break;
            case "decimal": w.Byte(0x6A); w.Byte((byte)DecimalSize); w.Byte(Precision); w.Byte(Scale); break;
            case "money": w.Byte(0x6E); w.Byte(8); break;
            case "float": w.Byte(0x6D); w.Byte(8); break;
            case "real": w.Byte(0x6D); w.Byte(4); break;
            case "datetime": w.Byte(0x6F); w.Byte(8); break;
            case "uniqueidentifier": w.Byte(0x24); w.Byte(16); break;
            case "varbinary": w.Byte(0xA5); w.UShort(IsMax ? (ushort)0xFFFF : (ushort)Length); break;
            default:
                w.Byte(Name switch { "varchar" => 0xA7, "char" => 0xAF, "nvarchar" => 0xE7, _ => 0xEF });
                w.UShort(IsMax ? (ushort)0xFFFF : (ushort)(IsUnicode ? Length * 2 : Length));
                w.Bytes(Tds.Collation);
                break;
        }
    }

    /// <summary>Turns a value SQLite returned into this type's .NET value (null stays null); throws FormatException when it can't.</summary>
    public object Convert(object v)
    {
        if (v == null || v is DBNull) return null;
        var inv = CultureInfo.InvariantCulture;
        switch (Name)
        {
            case "int": case "smallint": case "tinyint": case "bigint":
                return v is string s0 ? (s0.Equals("true", StringComparison.OrdinalIgnoreCase) ? 1L : s0.Equals("false", StringComparison.OrdinalIgnoreCase) ? 0L : (long)decimal.Parse(s0, NumberStyles.Float, inv)) : System.Convert.ToInt64(v, inv);
            case "bit":
                if (v is not string s1) return System.Convert.ToDouble(v, inv) != 0;
                if (s1 == "1" || s1.Equals("true", StringComparison.OrdinalIgnoreCase)) return true;
                if (s1 == "0" || s1.Equals("false", StringComparison.OrdinalIgnoreCase)) return false;
                throw new FormatException();
            case "decimal": case "money":
                var d = v is string s2 ? decimal.Parse(s2, NumberStyles.Float, inv) : v is double dbl ? (decimal)dbl : System.Convert.ToDecimal(v, inv);
                return Math.Round(d, Name == "money" ? 4 : Scale, MidpointRounding.AwayFromZero);
            case "float": case "real":
                return v is string s3 ? double.Parse(s3, NumberStyles.Float, inv) : System.Convert.ToDouble(v, inv);
            case "datetime":
                return v is string s4 ? Tds.ParseDate(s4) ?? throw new FormatException($"Conversion failed when converting date and/or time from character string '{s4}'.") : throw new FormatException();
            case "uniqueidentifier":
                return v is byte[] g ? new Guid(g) : Guid.Parse(v.ToString());
            case "varbinary":
                return v is byte[] b ? b : Encoding.UTF8.GetBytes(System.Convert.ToString(v, inv));
            default:
                return v is byte[] b2 ? Encoding.UTF8.GetString(b2) : v is double dd ? dd.ToString("R", inv) : System.Convert.ToString(v, inv);
        }
    }

    public void WriteValue(TdsWriter w, object v)
    {
        bool plp = (Name == "varbinary" || IsString) && IsMax;
        if (v == null)
        {
            if (plp) w.Long(-1);
            else if (Name == "varbinary" || IsString) w.UShort(0xFFFF);
            else w.Byte(0);
            return;
        }
        switch (Name)
        {
            case "int": case "smallint": case "tinyint": case "bigint":
                var l = (long)v; w.Byte((byte)IntSize);
                for (int i = 0; i < IntSize; i++) w.Byte((byte)(l >> (8 * i)));
                break;
            case "bit": w.Byte(1); w.Byte((bool)v ? (byte)1 : (byte)0); break;
            case "decimal":
                var dec = (decimal)v;
                var mag = BigInteger.Parse(Math.Abs(dec).ToString("F" + Scale, CultureInfo.InvariantCulture).Replace(".", ""));
                w.Byte((byte)DecimalSize); w.Byte(dec < 0 ? (byte)0 : (byte)1);
                var bytes = mag.ToByteArray(isUnsigned: true, isBigEndian: false);
                for (int i = 0; i < DecimalSize - 1; i++) w.Byte(i < bytes.Length ? bytes[i] : (byte)0);
                break;
            case "money":
                var cents = (long)Math.Round((decimal)v * 10000m);
                w.Byte(8); w.Int((int)(cents >> 32)); w.Int((int)(cents & 0xFFFFFFFF));
                break;
            case "float": w.Byte(8); w.Long(BitConverter.DoubleToInt64Bits((double)v)); break;
            case "real": w.Byte(4); w.Int(BitConverter.SingleToInt32Bits((float)(double)v)); break;
            case "datetime":
                var dt = (DateTime)v;
                w.Byte(8); w.Int((dt.Date - new DateTime(1900, 1, 1)).Days); w.Int((int)Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3));
                break;
            case "uniqueidentifier": w.Byte(16); w.Bytes(((Guid)v).ToByteArray()); break;
            default:
                var data = v as byte[] ?? (IsUnicode ? Encoding.Unicode.GetBytes((string)v) : Tds.Ansi.GetBytes((string)v));
                if (plp)
                {
                    w.Long(data.Length);
                    if (data.Length > 0) { w.Int(data.Length); w.Bytes(data); }
                    w.Int(0);
                }
                else { w.UShort((ushort)data.Length); w.Bytes(data); }
                break;
        }
    }
}

/// <summary>Builds a reply: tokens go into a buffer, then out in packets of the negotiated size.</summary>
sealed class TdsWriter
{
    readonly MemoryStream buf = new();
    long lastDone = -1;

    public void Byte(byte b) => buf.WriteByte(b);
    public void Bytes(byte[] b) => buf.Write(b);
    public void UShort(ushort v) { Span<byte> s = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(s, v); buf.Write(s); }
    public void Int(int v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(s, v); buf.Write(s); }
    public void Long(long v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(s, v); buf.Write(s); }
    public void BVarChar(string s) { s ??= ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public void USVarChar(string s) { UShort((ushort)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public bool Empty => buf.Length == 0;

    /// <summary>Writes a token whose body starts with a 2-byte length.</summary>
    void Sized(byte token, Action body)
    {
        Byte(token); long at = buf.Position; UShort(0); body();
        long end = buf.Position; buf.Position = at; UShort((ushort)(end - at - 2)); buf.Position = end;
    }

    public void EnvChange(byte type, string newValue, string oldValue) => Sized(0xE3, () => { Byte(type); BVarChar(newValue); BVarChar(oldValue); });
    public void EnvChangeBytes(byte type, byte[] newValue, byte[] oldValue) => Sized(0xE3, () =>
    {
        Byte(type); Byte((byte)newValue.Length); Bytes(newValue); Byte((byte)oldValue.Length); Bytes(oldValue);
    });

    public void Message(bool error, int number, byte cls, string text, string proc = "") => Sized(error ? (byte)0xAA : (byte)0xAB, () =>
    {
        // State and line number are fixed at 1 here, and the server name is this machine's name;
        // SQL Server reports the actual state and the line within the batch or procedure.
        Int(number); Byte(1); Byte(cls); USVarChar(text); BVarChar(Environment.MachineName); BVarChar(proc); Int(1);
    });

    public void LoginAck() => Sized(0xAD, () =>
    {
        // The TDS version and server version sent back are fixed bytes here, not negotiated with
        // the client or taken from a running server as in SQL Server.
        Byte(1); Bytes([0x74, 0x00, 0x00, 0x04]); BVarChar("Microsoft SQL Server"); Bytes([15, 0, 0x07, 0xD0]);
    });

    public void Done(byte token, ushort status, ushort curCmd, long count)
    {
        Byte(token); lastDone = buf.Position; UShort(status); UShort(curCmd); Long(count);
    }

    /// <summary>Ends a reply: the last DONE loses its MORE bit (or a final DONE is added).</summary>
    public void Finish()
    {
        if (lastDone < 0) { Done(0xFD, 0, 0, 0); return; }
        long end = buf.Position; buf.Position = lastDone;
        var status = (ushort)(buf.ReadByte() | buf.ReadByte() << 8);
        buf.Position = lastDone; UShort((ushort)(status & ~Session.More)); buf.Position = end;
    }

    public void ColMetadata(IList<(string name, SqlType type)> cols)
    {
        Byte(0x81); UShort((ushort)cols.Count);
        foreach (var (name, type) in cols)
        {
            Int(0);
            // always nullable: SqlClient reads non-nullable columns in the fixed-length forms
            UShort((ushort)(0x01 | 0x08 | (type.Identity ? 0x10 : 0)));
            type.WriteTypeInfo(this); BVarChar(name);
        }
    }

    public void Row(IList<(string name, SqlType type)> cols, object[] values)
    {
        Byte(0xD1);
        for (int i = 0; i < cols.Count; i++) cols[i].type.WriteValue(this, values[i]);
    }

    public void SendTo(Stream s, int packetSize, byte type = 0x04)
    {
        var data = buf.ToArray();
        int max = packetSize - 8, pos = 0; byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - pos);
            var packet = new byte[n + 8];
            packet[0] = type; packet[1] = (byte)(pos + n >= data.Length ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(packet.AsSpan(2), (ushort)(n + 8));
            packet[6] = id++;
            Array.Copy(data, pos, packet, 8, n);
            s.Write(packet); pos += n;
        } while (pos < data.Length);
        s.Flush();
        buf.SetLength(0); lastDone = -1;
    }
}

/// <summary>Reads a request's payload.</summary>
sealed class TdsReader(byte[] data, int pos = 0)
{
    public int Pos = pos;
    public bool AtEnd => Pos >= data.Length;
    public byte Byte() => data[Pos++];
    public ushort UShort() { var v = BinaryPrimitives.ReadUInt16LittleEndian(data.AsSpan(Pos)); Pos += 2; return v; }
    public int Int() { var v = BinaryPrimitives.ReadInt32LittleEndian(data.AsSpan(Pos)); Pos += 4; return v; }
    public long Long() { var v = BinaryPrimitives.ReadInt64LittleEndian(data.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var b = data.AsSpan(Pos, n).ToArray(); Pos += n; return b; }
    public string Unicode(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));
    public void SkipAllHeaders() { if (data.Length < 4) return; int n = Int(); Pos += n - 4; }

    /// <summary>Reads an RPC parameter's TYPE_INFO and value.</summary>
    public object TypedValue()
    {
        byte type = Byte();
        switch (type)
        {
            case 0x26: { Byte(); int n = Byte(); return n switch { 0 => null, 1 => (long)Byte(), 2 => (long)(short)UShort(), 4 => (long)Int(), _ => Long() }; }
            case 0x68: { Byte(); int n = Byte(); return n == 0 ? null : Byte() != 0; }
            case 0x6A: case 0x6C:
                {
                    Byte(); Byte(); int scale = Byte(); int n = Byte();
                    if (n == 0) return null;
                    bool positive = Byte() == 1;
                    var mag = new BigInteger(Bytes(n - 1), isUnsigned: true);
                    var d = (decimal)mag / (decimal)BigInteger.Pow(10, scale);
                    return positive ? d : -d;
                }
            case 0x6D: { Byte(); int n = Byte(); return n == 0 ? null : n == 4 ? (double)BitConverter.Int32BitsToSingle(Int()) : BitConverter.Int64BitsToDouble(Long()); }
            case 0x6E: { Byte(); int n = Byte(); if (n == 0) return null; if (n == 4) return Int() / 10000m; long hi = Int(); long lo = (uint)Int(); return ((hi << 32) | lo) / 10000m; }
            case 0x6F:
                {
                    Byte(); int n = Byte(); if (n == 0) return null;
                    if (n == 4) { int days = UShort(), mins = UShort(); return new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
                    int d = Int(); uint ticks = (uint)Int();
                    return new DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(ticks / 0.3));
                }
            case 0x24: { Byte(); int n = Byte(); return n == 0 ? null : new Guid(Bytes(16)); }
            case 0x28: { int n = Byte(); return n == 0 ? null : DateTime.MinValue.AddDays(Date3()); }
            case 0x29: case 0x2A: case 0x2B:
                {
                    int scale = Byte(); int n = Byte(); if (n == 0) return null;
                    int timeLen = scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
                    var tb = Bytes(timeLen); long t = 0; for (int i = timeLen - 1; i >= 0; i--) t = t << 8 | tb[i];
                    var time = TimeSpan.FromTicks(t * (long)Math.Pow(10, 7 - scale));
                    if (type == 0x29) return DateTime.MinValue + time;
                    var dt = DateTime.MinValue.AddDays(Date3()) + time;
                    // The offset is added to the time, and the result is returned as a plain
                    // DateTime that no longer carries the offset; SQL Server keeps a
                    // datetimeoffset's offset with the value.
                    if (type == 0x2B) { short offset = (short)UShort(); dt = dt.AddMinutes(offset); }
                    return dt;
                }
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                {
                    int max = UShort();
                    if (type != 0xA5 && type != 0xAD) Bytes(5);
                    byte[] raw = max == 0xFFFF ? Plp() : ReadUShortData();
                    if (raw == null) return null;
                    return type switch { 0xE7 or 0xEF => Encoding.Unicode.GetString(raw), 0xA7 or 0xAF => Tds.Ansi.GetString(raw), _ => raw };
                }
            case 0x22: case 0x23: case 0x63:
                {
                    Int(); if (type != 0x22) Bytes(5);
                    int n = Int(); if (n < 0) return null;
                    var raw = Bytes(n);
                    return type switch { 0x63 => Encoding.Unicode.GetString(raw), 0x23 => Tds.Ansi.GetString(raw), _ => raw };
                }
            // Parameter types not handled above, such as time, sql_variant or table-valued
            // parameters, throw here, while SQL Server accepts them.
            default: throw new NotSupportedException($"parameter type 0x{type:X2}");
        }
    }

    int Date3() { var b = Bytes(3); return b[0] | b[1] << 8 | b[2] << 16; }
    byte[] ReadUShortData() { int n = UShort(); return n == 0xFFFF ? null : Bytes(n); }
    byte[] Plp()
    {
        if (Long() == -1) return null;
        var ms = new MemoryStream();
        for (int n; (n = Int()) > 0;) ms.Write(Bytes(n));
        return ms.ToArray();
    }
}

static class Tds
{
    /// <summary>Croatian_CI_AS: LCID 0x041A, ignore case/kana/width; varchar uses code page 1250.</summary>
    public static readonly byte[] Collation = [0x1A, 0x04, 0xD0, 0x00, 0x00];
    public static Encoding Ansi;

    static Tds() { Encoding.RegisterProvider(CodePagesEncodingProvider.Instance); Ansi = Encoding.GetEncoding(1250); }

    static readonly string[] DateFormats = ["yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy-M-d", "yyyy-M-d H:m:s", "d.M.yyyy", "d.M.yyyy.", "d.M.yyyy H:m:s", "d.M.yyyy. H:m:s", "M/d/yyyy", "M/d/yyyy H:m:s", "yyyy-MM-dd HH:mm"];

    /// <summary>
    /// Only these exact formats convert here, regardless of SET DATEFORMAT or SET LANGUAGE; in SQL
    /// Server those settings decide how ambiguous forms such as M/d/yyyy or d.M.yyyy are read.
    /// </summary>
    public static DateTime? ParseDate(string s) =>
        DateTime.TryParseExact(s.Trim(), DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out var d) ? d : null;

    /// <summary>How dates are kept in SQLite: "yyyy-MM-dd" at midnight, else with the time, so both forms compare as text.</summary>
    public static string FormatDate(DateTime d) =>
        d.TimeOfDay == TimeSpan.Zero ? d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        : d.ToString(d.Millisecond == 0 ? "yyyy-MM-dd HH:mm:ss" : "yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);
}

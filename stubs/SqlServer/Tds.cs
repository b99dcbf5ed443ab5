// TDS 7.4 packets, tokens and data types as Mono's System.Data.SqlClient sends and reads them
// (see shared/tds-notes.md). Part of the SQL Server stand-in (Program.cs).
using System.Buffers.Binary;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

static class Tds
{
    public const byte PktBatch = 1, PktRpc = 3, PktReply = 4, PktAttention = 6, PktLogin7 = 16, PktTm = 14, PktPrelogin = 18;
    /// <summary>The code page of that collation (varchar values).</summary>
    public static readonly Encoding Ansi = CodePagesEncodingProvider.Instance.GetEncoding(1252);
    // SQL_Latin1_General_CP1_CI_AS
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

    public static (byte type, byte status, byte[] data) ReadMessage(NetworkStream s)
    {
        var ms = new MemoryStream();
        byte type = 0, status;
        var hdr = new byte[8];
        do
        {
            if (!ReadExact(s, hdr, 8)) return (0, 0, null);
            type = hdr[0]; status = hdr[1];
            int len = BinaryPrimitives.ReadUInt16BigEndian(hdr.AsSpan(2));
            var body = new byte[len - 8];
            if (!ReadExact(s, body, body.Length)) return (0, 0, null);
            ms.Write(body);
            if ((status & 0x01) != 0) return (type, status, ms.ToArray());
        } while (true);
    }

    static bool ReadExact(NetworkStream s, byte[] buf, int n)
    {
        int off = 0;
        while (off < n)
        {
            int r = s.Read(buf, off, n - off);
            if (r <= 0) return false;
            off += r;
        }
        return true;
    }

    public static void SendMessage(NetworkStream s, byte type, byte[] data, int packetSize)
    {
        int max = packetSize - 8, off = 0; byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - off);
            var pkt = new byte[n + 8];
            pkt[0] = type; pkt[1] = (byte)(off + n >= data.Length ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(pkt.AsSpan(2), (ushort)(n + 8));
            // Bytes 4 and 5 of the header, the SPID, stay 0 in this stub, where SQL Server puts
            // the session's process ID.
            pkt[6] = id++;
            Array.Copy(data, off, pkt, 8, n);
            s.Write(pkt);
            off += n;
        } while (off < data.Length);
        s.Flush();
    }
}

/// <summary>Little-endian writer of a reply's tokens.</summary>
class TokenWriter
{
    public readonly MemoryStream Ms = new();
    public void B(byte v) => Ms.WriteByte(v);
    public void U16(int v) { Span<byte> b = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(b, (ushort)v); Ms.Write(b); }
    public void I32(int v) { Span<byte> b = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(b, v); Ms.Write(b); }
    public void U32(uint v) { Span<byte> b = stackalloc byte[4]; BinaryPrimitives.WriteUInt32LittleEndian(b, v); Ms.Write(b); }
    public void I64(long v) { Span<byte> b = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(b, v); Ms.Write(b); }
    public void Bytes(byte[] v) => Ms.Write(v);
    public void BVarChar(string v) { v ??= ""; B((byte)v.Length); Bytes(Encoding.Unicode.GetBytes(v)); }
    public void UsVarChar(string v) { v ??= ""; U16(v.Length); Bytes(Encoding.Unicode.GetBytes(v)); }

    public void EnvChange(byte type, byte[] newValue, byte[] oldValue)
    {
        B(0xE3); U16(1 + 1 + newValue.Length + 1 + oldValue.Length);
        B(type); B((byte)newValue.Length); Bytes(newValue); B((byte)oldValue.Length); Bytes(oldValue);
    }

    public void EnvChangeString(byte type, string newValue, string oldValue)
    {
        var n = Encoding.Unicode.GetBytes(newValue); var o = Encoding.Unicode.GetBytes(oldValue);
        B(0xE3); U16(1 + 1 + n.Length + 1 + o.Length);
        B(type); B((byte)newValue.Length); Bytes(n); B((byte)oldValue.Length); Bytes(o);
    }

    public void Done(byte token, int status, int curCmd, long rows)
    {
        B(token); U16(status); U16(curCmd); I64(rows);
    }

    public void Error(int number, byte cls, string message, string proc = "", int line = 1)
    {
        var t = new TokenWriter();
        // The state byte is always 1 and the server name is a fixed string here, where SQL Server
        // sends the error's own state and its instance name.
        t.I32(number); t.B(1); t.B(cls); t.UsVarChar(message); t.BVarChar("CALTAVIK-SQL"); t.BVarChar(proc); t.I32(line);
        B(0xAA); U16((int)t.Ms.Length); Bytes(t.Ms.ToArray());
    }

    public byte[] ToArray() => Ms.ToArray();
}

/// <summary>A TDS TYPE_INFO: how one column or parameter value is written or read.</summary>
class TdsType
{
    public byte Type;         // 0x26 INTN, 0x68 BITN, 0x6D FLTN, 0x6A DECIMALN, 0x6F DATETIMN, 0xE7 NVARCHAR, 0xA7 VARCHAR, 0xA5 VARBINARY, 0x24 GUID ...
    public int MaxLen;        // bytes; 0xFFFF = MAX (PLP)
    public byte Precision, Scale;

    public static TdsType Int(int size) => new() { Type = 0x26, MaxLen = size };
    public static readonly TdsType Bit = new() { Type = 0x68, MaxLen = 1 };
    public static TdsType Float(int size) => new() { Type = 0x6D, MaxLen = size };
    /// <summary>
    /// Precision is always 38 in this stub, whatever the column was declared with, while SQL Server
    /// reports the declared precision of a decimal column.
    /// </summary>
    public static TdsType Decimal(byte scale) => new() { Type = 0x6A, MaxLen = 17, Precision = 38, Scale = scale };
    public static readonly TdsType DateTime = new() { Type = 0x6F, MaxLen = 8 };
    public static TdsType NVarChar(int chars) => new() { Type = 0xE7, MaxLen = chars > 4000 ? 0xFFFF : Math.Max(chars, 1) * 2 };
    public static TdsType VarBinary(int len) => new() { Type = 0xA5, MaxLen = len > 8000 ? 0xFFFF : Math.Max(len, 1) };
    public static readonly TdsType Guid = new() { Type = 0x24, MaxLen = 16 };

    /// <summary>The fixed-length type of a not-null column (INT4, BIT, DATETIME, FLT8 ...), else this type.</summary>
    public TdsType Fixed() => Type switch
    {
        0x26 => new TdsType { Type = MaxLen switch { 1 => 0x30, 2 => 0x34, 4 => 0x38, _ => 0x7F }, MaxLen = MaxLen },
        0x68 => new TdsType { Type = 0x32, MaxLen = 1 },
        0x6D => new TdsType { Type = (byte)(MaxLen == 4 ? 0x3B : 0x3E), MaxLen = MaxLen },
        0x6F => new TdsType { Type = 0x3D, MaxLen = 8 },
        _ => this
    };
    static bool IsFixed(byte t) => t is 0x30 or 0x32 or 0x34 or 0x38 or 0x7F or 0x3B or 0x3E or 0x3D;

    public bool IsPlp => MaxLen == 0xFFFF && (Type == 0xE7 || Type == 0xA7 || Type == 0xA5 || Type == 0xEF || Type == 0xAF || Type == 0xAD);
    public bool IsChar => Type is 0xE7 or 0xA7 or 0xEF or 0xAF or 0x63 or 0x23;

    public void WriteTypeInfo(TokenWriter w)
    {
        w.B(Type);
        if (IsFixed(Type)) return;
        switch (Type)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x24: case 0x6E:
                w.B((byte)MaxLen); break;
            case 0x6A: case 0x6C:
                w.B(17); w.B(Precision); w.B(Scale); break;
            case 0xE7: case 0xA7: case 0xEF: case 0xAF:
                w.U16(MaxLen); w.Bytes(Tds.Collation); break;
            case 0xA5: case 0xAD:
                w.U16(MaxLen); break;
            default: throw new NotSupportedException("type " + Type);
        }
    }

    public void WriteValue(TokenWriter w, object v)
    {
        bool isNull = v == null || v is DBNull;
        if (IsFixed(Type))
        {
            // the nullable type's value without its length byte
            var t = new TokenWriter();
            new TdsType { Type = Type switch { 0x32 => (byte)0x68, 0x3B or 0x3E => (byte)0x6D, 0x3D => (byte)0x6F, _ => (byte)0x26 }, MaxLen = MaxLen }.WriteValue(t, v);
            w.Bytes(t.ToArray().AsSpan(1).ToArray());
            return;
        }
        switch (Type)
        {
            case 0x26:
                if (isNull) { w.B(0); return; }
                w.B((byte)MaxLen);
                long l = Convert.ToInt64(v);
                if (MaxLen == 1) w.B((byte)l); else if (MaxLen == 2) w.U16((ushort)(short)l); else if (MaxLen == 4) w.I32((int)l); else w.I64(l);
                return;
            case 0x68:
                if (isNull) { w.B(0); return; }
                w.B(1); w.B((byte)(v is bool b ? (b ? 1 : 0) : (Convert.ToInt64(v) != 0 ? 1 : 0))); return;
            case 0x6D:
                if (isNull) { w.B(0); return; }
                if (MaxLen == 4) { w.B(4); w.U32(BitConverter.SingleToUInt32Bits(Convert.ToSingle(v))); }
                else { w.B(8); w.I64(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v))); }
                return;
            case 0x6E:
                if (isNull) { w.B(0); return; }
                long m = (long)decimal.Round(Convert.ToDecimal(v) * 10000m);
                if (MaxLen == 4) { w.B(4); w.I32((int)m); } else { w.B(8); w.I32((int)(m >> 32)); w.U32((uint)m); }
                return;
            case 0x6A: case 0x6C:
                {
                    if (isNull) { w.B(0); return; }
                    decimal d = Convert.ToDecimal(v);
                    var scaled = new BigInteger(decimal.Round(d * Pow10(Scale)));
                    w.B(17); w.B((byte)(scaled.Sign < 0 ? 0 : 1));
                    var mag = BigInteger.Abs(scaled).ToByteArray(isUnsigned: true, isBigEndian: false);
                    var buf = new byte[16]; Array.Copy(mag, buf, Math.Min(16, mag.Length)); w.Bytes(buf);
                    return;
                }
            case 0x6F:
                {
                    if (isNull) { w.B(0); return; }
                    var dt = v is DateTimeOffset o ? o.DateTime : Convert.ToDateTime(v);
                    // Dates before 1753-01-01 are silently raised to that day in this stub, while
                    // SQL Server's datetime cannot hold them at all.
                    if (dt < new System.DateTime(1753, 1, 1)) dt = new System.DateTime(1753, 1, 1);
                    var baseDay = new System.DateTime(1900, 1, 1);
                    int days = (int)(dt.Date - baseDay).TotalDays;
                    uint ticks = (uint)Math.Round((dt - dt.Date).TotalMilliseconds * 0.3);
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    w.B(8); w.I32(days); w.U32(ticks);
                    return;
                }
            case 0x24:
                if (isNull) { w.B(0); return; }
                w.B(16); w.Bytes((v is Guid g ? g : System.Guid.Parse(v.ToString())).ToByteArray()); return;
            case 0xE7: case 0xA7: case 0xEF: case 0xAF: case 0xA5: case 0xAD:
                {
                    byte[] data = null;
                    if (!isNull)
                    {
                        if (Type == 0xA5 || Type == 0xAD) data = v as byte[] ?? Encoding.UTF8.GetBytes(v.ToString());
                        else if (Type == 0xA7 || Type == 0xAF) data = Tds.Ansi.GetBytes(ValueText(v));
                        else data = Encoding.Unicode.GetBytes(ValueText(v));
                    }
                    if (IsPlp)
                    {
                        if (data == null) { w.I64(-1); return; }
                        w.I64(data.Length);
                        if (data.Length > 0) { w.I32(data.Length); w.Bytes(data); }
                        w.I32(0);
                        return;
                    }
                    if (data == null) { w.U16(0xFFFF); return; }
                    if (data.Length > MaxLen) data = data.AsSpan(0, MaxLen).ToArray();
                    w.U16(data.Length); w.Bytes(data);
                    return;
                }
            default: throw new NotSupportedException("type " + Type);
        }
    }

    public static string ValueText(object v) => v switch
    {
        System.DateTime dt => dt.ToString("yyyy-MM-dd HH:mm:ss.fff"),
        decimal d => d.ToString(System.Globalization.CultureInfo.InvariantCulture),
        double d => d.ToString("R", System.Globalization.CultureInfo.InvariantCulture),
        bool b => b ? "1" : "0",
        _ => Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)
    };

    static decimal Pow10(int n) { decimal r = 1; for (int i = 0; i < n; i++) r *= 10; return r; }
}

/// <summary>Reads the client's RPC parameters and request fields.</summary>
class TdsReader
{
    readonly byte[] _d; public int Pos;
    public TdsReader(byte[] d, int pos = 0) { _d = d; Pos = pos; }
    public bool End => Pos >= _d.Length;
    public byte B() => _d[Pos++];
    public int U16() { int v = BinaryPrimitives.ReadUInt16LittleEndian(_d.AsSpan(Pos)); Pos += 2; return v; }
    public int I32() { int v = BinaryPrimitives.ReadInt32LittleEndian(_d.AsSpan(Pos)); Pos += 4; return v; }
    public uint U32() { uint v = BinaryPrimitives.ReadUInt32LittleEndian(_d.AsSpan(Pos)); Pos += 4; return v; }
    public long I64() { long v = BinaryPrimitives.ReadInt64LittleEndian(_d.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var r = _d.AsSpan(Pos, n).ToArray(); Pos += n; return r; }
    public string Ucs2(int chars) { var s = Encoding.Unicode.GetString(_d, Pos, chars * 2); Pos += chars * 2; return s; }
    public string BVarChar() => Ucs2(B());
    public string UsVarChar() => Ucs2(U16());

    /// <summary>Skips ALL_HEADERS and returns the transaction descriptor it holds (0 if none).</summary>
    public long AllHeaders()
    {
        int start = Pos, total = I32(); long desc = 0;
        while (Pos < start + total)
        {
            int hs = Pos, len = I32(), type = U16();
            if (type == 2) desc = I64();
            Pos = hs + len;
        }
        Pos = start + total;
        return desc;
    }

    public TdsType TypeInfo()
    {
        var t = new TdsType { Type = B() };
        switch (t.Type)
        {
            case 0x30: t.MaxLen = 1; break;   // fixed types: INT1 BIT INT2 INT4 INT8 DATETIM4 FLT4 MONEY DATETIME FLT8 MONEY4
            case 0x32: t.MaxLen = 1; break;
            case 0x34: t.MaxLen = 2; break;
            case 0x38: t.MaxLen = 4; break;
            case 0x7F: t.MaxLen = 8; break;
            case 0x3A: t.MaxLen = 4; break;
            case 0x3B: t.MaxLen = 4; break;
            case 0x3C: t.MaxLen = 8; break;
            case 0x3D: t.MaxLen = 8; break;
            case 0x3E: t.MaxLen = 8; break;
            case 0x7A: t.MaxLen = 4; break;
            case 0x1F: t.MaxLen = 0; break;
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                t.MaxLen = B(); break;
            case 0x6A: case 0x6C: case 0x37: case 0x3F:
                t.MaxLen = B(); t.Precision = B(); t.Scale = B(); break;
            case 0x28: break;
            case 0x29: case 0x2A: case 0x2B: t.Scale = B(); break;
            case 0xE7: case 0xA7: case 0xEF: case 0xAF:
                t.MaxLen = U16(); Pos += 5; break;
            case 0xA5: case 0xAD:
                t.MaxLen = U16(); break;
            case 0x63: case 0x23:
                t.MaxLen = I32(); Pos += 5; break;
            case 0x22:
                t.MaxLen = I32(); break;
            case 0xF1:
                if (B() != 0) { BVarChar(); BVarChar(); UsVarChar(); }
                t.MaxLen = 0xFFFF; break;
            default: throw new NotSupportedException($"parameter type 0x{t.Type:X2}");
        }
        return t;
    }

    public object Value(TdsType t)
    {
        switch (t.Type)
        {
            case 0x1F: return DBNull.Value;
            case 0x30: return B();
            case 0x32: return B() != 0;
            case 0x34: return (short)U16();
            case 0x38: return I32();
            case 0x7F: return I64();
            case 0x3B: return BitConverter.Int32BitsToSingle(I32());
            case 0x3E: return BitConverter.Int64BitsToDouble(I64());
            case 0x3C: { long hi = I32(); long lo = U32(); return ((hi << 32) | lo) / 10000m; }
            case 0x7A: return I32() / 10000m;
            case 0x3D: { int days = I32(); uint ticks = U32(); return new DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)); }
            case 0x3A: { int days = U16(); int mins = U16(); return new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
        }
        if (t.Type is 0xE7 or 0xA7 or 0xEF or 0xAF or 0xA5 or 0xAD or 0xF1)
        {
            byte[] data;
            if (t.MaxLen == 0xFFFF)
            {
                long total = I64();
                if (total == -1) return DBNull.Value;
                var ms = new MemoryStream();
                for (int n = I32(); n != 0; n = I32()) ms.Write(Bytes(n));
                data = ms.ToArray();
            }
            else
            {
                int len = U16();
                if (len == 0xFFFF) return DBNull.Value;
                data = Bytes(len);
            }
            return Decode(t, data);
        }
        if (t.Type is 0x63 or 0x23 or 0x22)
        {
            int len = I32();
            if (len == -1) return DBNull.Value;
            return Decode(t, Bytes(len));
        }
        {
            int len = B();
            if (len == 0) return DBNull.Value;
            int start = Pos;
            object r;
            switch (t.Type)
            {
                case 0x26: r = len == 1 ? B() : len == 2 ? (short)U16() : len == 4 ? I32() : (object)I64(); break;
                case 0x68: r = B() != 0; break;
                case 0x6D: r = len == 4 ? BitConverter.Int32BitsToSingle(I32()) : (object)BitConverter.Int64BitsToDouble(I64()); break;
                case 0x6E: if (len == 4) r = I32() / 10000m; else { long hi = I32(); long lo = U32(); r = ((hi << 32) | lo) / 10000m; } break;
                case 0x6F:
                    if (len == 4) { int days = U16(); int mins = U16(); r = new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
                    else { int days = I32(); uint ticks = U32(); r = new DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)); }
                    break;
                case 0x24: r = new Guid(Bytes(16)); break;
                case 0x6A: case 0x6C: case 0x37: case 0x3F:
                    {
                        bool pos = B() == 1;
                        var mag = new BigInteger(Bytes(len - 1), isUnsigned: true, isBigEndian: false);
                        decimal d = (decimal)mag;
                        for (int i = 0; i < t.Scale; i++) d /= 10m;
                        r = pos ? d : -d; break;
                    }
                case 0x28: r = Date3(); break;
                case 0x2A: { var tm = Time(t.Scale, len - 3); r = Date3().Add(tm); break; }
                case 0x29: r = Time(t.Scale, len); break;
                // The two offset bytes of a DATETIMEOFFSET are skipped, so only the UTC date and
                // time come back and the offset is lost, unlike SQL Server, which keeps it.
                case 0x2B: { var tm = Time(t.Scale, len - 5); var d = Date3().Add(tm); Pos += 2; r = d; break; }
                default: throw new NotSupportedException($"parameter type 0x{t.Type:X2}");
            }
            Pos = start + len;
            return r;
        }
    }

    DateTime Date3() { int d = _d[Pos] | (_d[Pos + 1] << 8) | (_d[Pos + 2] << 16); Pos += 3; return new DateTime(1, 1, 1).AddDays(d); }
    TimeSpan Time(int scale, int len)
    {
        long v = 0; for (int i = 0; i < len; i++) v |= (long)_d[Pos + i] << (8 * i); Pos += len;
        for (int i = scale; i < 7; i++) v *= 10;
        return new TimeSpan(v);
    }

    static object Decode(TdsType t, byte[] data) => t.Type switch
    {
        0xA5 or 0xAD or 0x22 => data,
        0xA7 or 0xAF or 0x23 => Tds.Ansi.GetString(data),
        _ => Encoding.Unicode.GetString(data)
    };
}

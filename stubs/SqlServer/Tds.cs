// TDS encoding: response tokens and values (TdsWriter), request parameter values (TdsReader).
using System.Buffers.Binary;
using System.Globalization;
using System.Text;

namespace SqlServerStandIn;

static class TdsTypes
{
    public static readonly DateTime Epoch1900 = new(1900, 1, 1);
    /// <summary>Collation SQL_Latin1_General_CP1_CI_AS (LCID 0x0409, flags, sort id 52).</summary>
    public static readonly byte[] Collation = [0x09, 0x04, 0xD0, 0x00, 0x34];
    public static string Canonical(DateTime d) => d.ToString(TSql.DateFormat, CultureInfo.InvariantCulture);
}

/// <summary>Builds one response message; Send splits it into packets of the negotiated size.</summary>
sealed class TdsWriter
{
    public const ushort DoneMore = 0x1, DoneError = 0x2, DoneCount = 0x10, DoneAttn = 0x20;
    readonly MemoryStream buffer = new();
    readonly BinaryWriter w;

    public TdsWriter() => w = new BinaryWriter(buffer, Encoding.Unicode);

    public void Send(Stream net, int packetSize)
    {
        var data = buffer.ToArray();
        int offset = 0, id = 1;
        do
        {
            int len = Math.Min(packetSize - 8, data.Length - offset);
            var packet = new byte[len + 8];
            packet[0] = 4;   // tabular result
            packet[1] = (byte)(offset + len == data.Length ? 1 : 0);   // end of message
            BinaryPrimitives.WriteUInt16BigEndian(packet.AsSpan(2), (ushort)packet.Length);
            packet[6] = (byte)id++;
            Array.Copy(data, offset, packet, 8, len);
            net.Write(packet);
            offset += len;
        } while (offset < data.Length);
        net.Flush();
    }

    public void Raw(byte[] bytes) => w.Write(bytes);
    void BVarChar(string s) { w.Write((byte)s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }
    void UsVarChar(string s) { w.Write((ushort)s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }

    /// <summary>Writes a token whose USHORT length precedes its body.</summary>
    void Token(byte token, Action body)
    {
        w.Write(token);
        long at = buffer.Position;
        w.Write((ushort)0);
        body();
        long end = buffer.Position;
        buffer.Position = at;
        w.Write((ushort)(end - at - 2));
        buffer.Position = end;
    }

    public void EnvChange(byte type, string newValue, string oldValue) => Token(0xE3, () => { w.Write(type); BVarChar(newValue); BVarChar(oldValue); });

    public void EnvChange(byte type, byte[] newValue, byte[] oldValue) => Token(0xE3, () =>
    {
        w.Write(type);
        w.Write((byte)newValue.Length); w.Write(newValue);
        w.Write((byte)oldValue.Length); w.Write(oldValue);
    });

    public void LoginAck() => Token(0xAD, () =>
    {
        w.Write((byte)1);                                // SQL_TSQL
        w.Write(new byte[] { 0x73, 0x0B, 0x00, 0x03 });             // TDS 7.3B, as SQL Server 2008 speaks it
        BVarChar("Microsoft SQL Server");
        w.Write(new byte[] { 10, 50, 1600 >> 8, 1600 & 0xFF }); // 10.50.1600 (SQL Server 2008 R2)
    });

    public void Error(int number, string message, byte severity = 16) => Token(0xAA, () =>
    {
        w.Write(number); w.Write((byte)1); w.Write(severity);
        // The server name is always "SqlServerStandIn", the procedure name is empty, and the line
        // number is always 1, whereas SQL Server reports its instance name and the line of the
        // batch that failed.
        UsVarChar(message); BVarChar("SqlServerStandIn"); BVarChar(""); w.Write(1);
    });

    /// <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    public void Done(byte token, ushort status, string command = null, long count = 0)
    {
        w.Write(token); w.Write(status);
        w.Write((ushort)(command switch { "SELECT" => 0xC1, "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0 }));
        w.Write(count);
    }

    public void ReturnStatus(int value) { w.Write((byte)0x79); w.Write(value); }

    public void Result(Result r)
    {
        w.Write((byte)0x81);
        w.Write((ushort)r.Columns.Count);
        foreach (var c in r.Columns)
        {
            w.Write(0u);                 // user type
            // Each column is flagged nullable and updatable whatever its definition, whereas SQL
            // Server sends each column's real flags.
            w.Write((ushort)0x0009);     // nullable, updatable
            TypeInfo(c.Type);
            BVarChar(c.Name);
        }
        foreach (var row in r.Rows)
        {
            w.Write((byte)0xD1);
            for (int i = 0; i < row.Length; i++) Value(r.Columns[i].Type, row[i]);
        }
    }

    static int Size(SqlType t) => t.Name switch
    {
        "tinyint" => 1, "smallint" => 2, "int" or "smallmoney" or "real" or "smalldatetime" => 4,
        "decimal" => t.Precision <= 9 ? 5 : t.Precision <= 19 ? 9 : t.Precision <= 28 ? 13 : 17,
        "bit" => 1, "uniqueidentifier" => 16, _ => 8,
    };

    static byte TdsType(SqlType t) => t.Name switch
    {
        "int" or "smallint" or "tinyint" or "bigint" => 0x26, "bit" => 0x68, "money" or "smallmoney" => 0x6E,
        "decimal" => 0x6A, "float" or "real" => 0x6D, "datetime" or "smalldatetime" => 0x6F, "date" => 0x28,
        "datetime2" => 0x2A, "uniqueidentifier" => 0x24, "nvarchar" => 0xE7, "nchar" => 0xEF,
        "varchar" => 0xA7, "char" => 0xAF, "varbinary" => 0xA5, "binary" => 0xAD,
        _ => throw new SqlError(50000, "Type not supported by the stand-in: " + t.Name),
    };

    static bool Unicode(SqlType t) => t.Name is "nvarchar" or "nchar";

    void TypeInfo(SqlType t)
    {
        byte type = TdsType(t);
        w.Write(type);
        if (type == 0x2A) w.Write(t.Scale);
        else if (type >= 0xA5)   // USHORT length types
        {
            w.Write((ushort)(t.Length < 0 ? 0xFFFF : Unicode(t) ? t.Length * 2 : t.Length));
            if (t.IsText) w.Write(TdsTypes.Collation);
        }
        else if (type != 0x28)
        {
            w.Write((byte)Size(t));
            if (type == 0x6A) { w.Write(t.Precision); w.Write(t.Scale); }
        }
    }

    void Value(SqlType t, object v)
    {
        byte type = TdsType(t);
        if (type >= 0xA5)
        {
            byte[] bytes = v == null ? null : v as byte[] ?? (Unicode(t) ? Encoding.Unicode : Encoding.Latin1)
                .GetBytes(t.Name is "nchar" or "char" ? Str(v).PadRight(t.Length) : Str(v));
            if (t.Length >= 0) w.Write((ushort)(bytes?.Length ?? 0xFFFF));
            else if (bytes == null) w.Write(ulong.MaxValue);
            else { w.Write((ulong)bytes.Length); if (bytes.Length > 0) w.Write(bytes.Length); }
            if (bytes != null) w.Write(bytes);
            if (t.Length < 0 && bytes != null) w.Write(0);   // PLP terminator
            return;
        }
        if (v == null) { w.Write((byte)0); return; }
        var inv = CultureInfo.InvariantCulture;
        switch (t.Name)
        {
            case "tinyint": w.Write((byte)1); w.Write(Convert.ToByte(v, inv)); break;
            case "smallint": w.Write((byte)2); w.Write(Convert.ToInt16(v, inv)); break;
            case "int": w.Write((byte)4); w.Write(Convert.ToInt32(v, inv)); break;
            case "bigint": w.Write((byte)8); w.Write(Convert.ToInt64(v, inv)); break;
            case "bit": w.Write((byte)1); w.Write((byte)(Convert.ToInt64(v, inv) != 0 ? 1 : 0)); break;
            case "float": w.Write((byte)8); w.Write(Convert.ToDouble(v, inv)); break;
            case "real": w.Write((byte)4); w.Write(Convert.ToSingle(v, inv)); break;
            case "uniqueidentifier": w.Write((byte)16); w.Write(v is byte[] g ? g : Guid.Parse(Str(v)).ToByteArray()); break;
            case "smallmoney": w.Write((byte)4); w.Write((int)decimal.Round(Convert.ToDecimal(v, inv) * 10000)); break;
            case "money":
                long money = (long)decimal.Round(Convert.ToDecimal(v, inv) * 10000);
                w.Write((byte)8); w.Write((int)(money >> 32)); w.Write((uint)money);
                break;
            case "decimal":
                var bits = decimal.GetBits(decimal.Truncate(decimal.Round(Convert.ToDecimal(v, inv), t.Scale) * Pow10(t.Scale)));
                int size = Size(t);
                w.Write((byte)size);
                w.Write((byte)(bits[3] < 0 ? 0 : 1));
                for (int i = 0; i < (size - 1) / 4; i++) w.Write(i < 3 ? bits[i] : 0);
                break;
            default:   // date and time types
                var d = v is string s ? DateTime.Parse(s, inv) : Convert.ToDateTime(v, inv);
                int days = (d.Date - TdsTypes.Epoch1900).Days;
                if (t.Name == "datetime")
                {
                    w.Write((byte)8); w.Write(days); w.Write((int)Math.Round(d.TimeOfDay.Ticks / 10000.0 * 0.3));
                }
                else if (t.Name == "smalldatetime")
                {
                    w.Write((byte)4); w.Write((ushort)days); w.Write((ushort)Math.Round(d.TimeOfDay.TotalMinutes));
                }
                else
                {
                    int timeBytes = t.Name == "date" ? 0 : t.Scale <= 2 ? 3 : t.Scale <= 4 ? 4 : 5;
                    w.Write((byte)(timeBytes + 3));
                    long time = d.TimeOfDay.Ticks / (long)Math.Pow(10, 7 - t.Scale);
                    for (int i = 0; i < timeBytes; i++) w.Write((byte)(time >> (8 * i)));
                    int date = (d.Date - DateTime.MinValue).Days;
                    w.Write((byte)date); w.Write((byte)(date >> 8)); w.Write((byte)(date >> 16));
                }
                break;
        }
    }

    static decimal Pow10(int n) { decimal p = 1; while (n-- > 0) p *= 10; return p; }
    static string Str(object v) => v is double d ? d.ToString("R", CultureInfo.InvariantCulture) : Convert.ToString(v, CultureInfo.InvariantCulture);
}

/// <summary>Reads request data: parameters of an RPC call as values SQLite can bind
/// (long, double, string, byte[] or null); dates and guids in the canonical text form.</summary>
sealed class TdsReader(byte[] data, int offset)
{
    public int Position = offset;
    public bool AtEnd => Position >= data.Length;

    public byte Byte() => data[Position++];
    public ushort UShort() { var v = BinaryPrimitives.ReadUInt16LittleEndian(data.AsSpan(Position)); Position += 2; return v; }
    public int Int() { var v = BinaryPrimitives.ReadInt32LittleEndian(data.AsSpan(Position)); Position += 4; return v; }
    public byte[] Bytes(int n) { var v = data.AsSpan(Position, n).ToArray(); Position += n; return v; }
    public string Unicode(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));
    public string BVarChar() => Unicode(Byte());

    /// <summary>Skips ALL_HEADERS at the start of a batch, RPC or transaction manager request.</summary>
    public void SkipHeaders() => Position += BinaryPrimitives.ReadInt32LittleEndian(data.AsSpan(Position));

    public object Value()
    {
        byte type = Byte();
        switch (type)
        {
            case 0x1F: return null;
            case 0x30: case 0x32: return (long)Byte();                              // tinyint, bit
            case 0x34: case 0x38: case 0x7F: case 0x3B: case 0x3E: case 0x3C: case 0x7A: case 0x3D: case 0x3A:
                return Fixed(type, type switch { 0x34 => 2, 0x7F or 0x3E or 0x3C or 0x3D => 8, _ => 4 });
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:       // INTN BITN FLTN MONEYN DATETIMN GUID
            {
                Byte();
                int len = Byte();
                return len == 0 ? null : Fixed(type, len);
            }
            case 0x6A: case 0x6C:                                                    // DECIMALN, NUMERICN
            {
                Byte(); Byte();
                byte scale = Byte(), len = Byte();
                if (len == 0) return null;
                bool negative = Byte() == 0;
                var m = new int[4];
                for (int i = 0; i < len - 1; i += 4) m[i / 4] = BinaryPrimitives.ReadInt32LittleEndian(Bytes(Math.Min(4, len - 1 - i)).Concat(new byte[4]).ToArray());
                return Number(new decimal(m[0], m[1], m[2], negative, scale));
            }
            case 0x28: case 0x2A:                                                    // DATEN, DATETIME2N
            {
                byte scale = type == 0x2A ? Byte() : (byte)0;
                int len = Byte();
                if (len == 0) return null;
                long time = 0;
                for (int i = 0; i < len - 3; i++) time |= (long)Byte() << (8 * i);
                int days = Byte() | Byte() << 8 | Byte() << 16;
                return TdsTypes.Canonical(DateTime.MinValue.AddDays(days).AddTicks(time * (long)Math.Pow(10, 7 - scale)));
            }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:       // (n)(var)char, (var)binary
            {
                int max = UShort();
                if (type is not (0xA5 or 0xAD)) Position += 5;                      // collation
                byte[] bytes;
                if (max == 0xFFFF) bytes = Plp();
                else { int len = UShort(); bytes = len == 0xFFFF ? null : Bytes(len); }
                return Decode(type, bytes);
            }
            case 0x63: case 0x23: case 0x22:                                         // NTEXT, TEXT, IMAGE
            {
                Int();
                if (type != 0x22) Position += 5;
                int len = Int();
                return Decode(type, len < 0 ? null : Bytes(len));
            }
            case 0xF1:                                                               // XML
                if (Byte() == 1) { BVarChar(); BVarChar(); Unicode(UShort()); }
                return ((string)Decode(0xE7, Plp()))?.TrimStart('\uFEFF');                // sent with a byte order mark
            // Here a parameter of any other TDS type, such as sql_variant or a table-valued
            // parameter, fails with error 50000, whereas SQL Server accepts them.
            default: throw new SqlError(50000, $"Parameter type 0x{type:X2} is not supported by the stand-in.");
        }
    }

    static object Decode(byte type, byte[] bytes) =>
        bytes == null || type is 0xA5 or 0xAD or 0x22 ? bytes
        : (type is 0xE7 or 0xEF or 0x63 ? Encoding.Unicode : Encoding.Latin1).GetString(bytes);

    byte[] Plp()
    {
        if (BinaryPrimitives.ReadUInt64LittleEndian(Bytes(8)) == ulong.MaxValue) return null;
        var all = new MemoryStream();
        for (int len; (len = Int()) != 0;) all.Write(Bytes(len));
        return all.ToArray();
    }

    object Fixed(byte type, int len)
    {
        var b = Bytes(len);
        switch (type)
        {
            case 0x24: return new Guid(b).ToString().ToUpperInvariant();
            case 0x3B: return (double)BitConverter.ToSingle(b);
            case 0x3E: return BitConverter.ToDouble(b);
            case 0x6D: return len == 4 ? (double)BitConverter.ToSingle(b) : BitConverter.ToDouble(b);
            case 0x3C: case 0x7A: case 0x6E:
                long money = len == 4 ? BitConverter.ToInt32(b) : (long)BitConverter.ToInt32(b) << 32 | BitConverter.ToUInt32(b, 4);
                return Number(money / 10000m);
            case 0x3D: case 0x3A: case 0x6F:
                return TdsTypes.Canonical(len == 4
                    ? TdsTypes.Epoch1900.AddDays(BitConverter.ToUInt16(b)).AddMinutes(BitConverter.ToUInt16(b, 2))
                    : TdsTypes.Epoch1900.AddDays(BitConverter.ToInt32(b)).AddTicks(BitConverter.ToUInt32(b, 4) * 100000L / 3));
            default:
                return len switch { 1 => (long)b[0], 2 => (long)BitConverter.ToInt16(b), 4 => (long)BitConverter.ToInt32(b), _ => BitConverter.ToInt64(b) };
        }
    }

    /// <summary>Money and decimal values bind as the double that SQLite reads from the same literal.</summary>
    static double Number(decimal d) => double.Parse(d.ToString(CultureInfo.InvariantCulture), CultureInfo.InvariantCulture);
}

// Stand-in for Microsoft SQL Server: the TDS 7.4 wire format (packets, tokens, data types) as far
// as SqlClient uses it against this program.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>Message types and tokens of TDS.</summary>
    static class Tds
    {
        public const byte SqlBatch = 0x01, Rpc = 0x03, Reply = 0x04, Attention = 0x06, BulkLoad = 0x07,
            TransactionManager = 0x0E, Login7 = 0x10, PreLogin = 0x12;
        public const byte TokColMetadata = 0x81, TokError = 0xAA, TokInfo = 0xAB, TokLoginAck = 0xAD,
            TokRow = 0xD1, TokEnvChange = 0xE3, TokDone = 0xFD, TokDoneProc = 0xFE, TokDoneInProc = 0xFF,
            TokReturnStatus = 0x79;
        public const ushort DoneMore = 0x01, DoneError = 0x02, DoneCount = 0x10, DoneAttn = 0x20;
        // Data types.
        public const byte Null = 0x1F, Int1 = 0x30, Bit = 0x32, Int2 = 0x34, Int4 = 0x38, DateTim4 = 0x3A,
            Flt4 = 0x3B, Money = 0x3C, DateTime = 0x3D, Flt8 = 0x3E, Money4 = 0x7A, Int8 = 0x7F,
            Guid = 0x24, IntN = 0x26, DecimalOld = 0x37, NumericOld = 0x3F, BitN = 0x68, DecimalN = 0x6A,
            NumericN = 0x6C, FltN = 0x6D, MoneyN = 0x6E, DateTimN = 0x6F, Date = 0x28, Time = 0x29,
            DateTime2 = 0x2A, DateTimeOffset = 0x2B, Char = 0x2F, VarChar = 0x27, Binary = 0x2D,
            VarBinary = 0x25, BigVarBinary = 0xA5, BigVarChar = 0xA7, BigBinary = 0xAD, BigChar = 0xAF,
            NVarChar = 0xE7, NChar = 0xEF, Text = 0x23, NText = 0x63, Image = 0x22, Xml = 0xF1,
            Variant = 0x62;
        /// <summary>SQL_Latin1_General_CP1_CI_AS, the collation this server reports.</summary>
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        public static readonly Encoding Latin1 = Encoding.GetEncoding(1252);
        public static readonly System.DateTime Epoch = new System.DateTime(1900, 1, 1);
    }

    /// <summary>Reads and writes whole TDS messages, split into packets of the agreed size.</summary>
    class TdsChannel
    {
        readonly Stream stream;
        public int PacketSize = 4096;

        public TdsChannel(Stream stream) { this.stream = stream; }

        /// <summary>Reads one message: its type, its payload, and whether it asks for a connection reset.</summary>
        public bool Read(out byte type, out byte[] payload, out bool reset)
        {
            var body = new MemoryStream();
            type = 0; reset = false;
            var header = new byte[8];
            while (true)
            {
                if (!Fill(header, 8)) { payload = null; return false; }
                type = header[0];
                if ((header[1] & 0x08) != 0) reset = true;
                int length = (header[2] << 8) | header[3];
                var data = new byte[length - 8];
                if (!Fill(data, data.Length)) { payload = null; return false; }
                body.Write(data, 0, data.Length);
                if ((header[1] & 0x01) != 0) break;
            }
            payload = body.ToArray();
            return true;
        }

        bool Fill(byte[] buffer, int count)
        {
            int done = 0;
            while (done < count)
            {
                int n = stream.Read(buffer, done, count - done);
                if (n <= 0) return false;
                done += n;
            }
            return true;
        }

        public void Write(byte type, byte[] payload)
        {
            int max = PacketSize - 8, offset = 0;
            byte id = 1;
            do
            {
                int n = Math.Min(max, payload.Length - offset);
                bool last = offset + n >= payload.Length;
                var packet = new byte[n + 8];
                packet[0] = type;
                packet[1] = (byte)(last ? 1 : 0);
                packet[2] = (byte)((n + 8) >> 8);
                packet[3] = (byte)(n + 8);
                packet[6] = id++;
                Buffer.BlockCopy(payload, offset, packet, 8, n);
                stream.Write(packet, 0, packet.Length);
                offset += n;
            } while (offset < payload.Length);
            stream.Flush();
        }
    }

    /// <summary>Little-endian reader over a message payload.</summary>
    class TdsReader
    {
        public readonly byte[] Data;
        public int Pos;
        public TdsReader(byte[] data, int pos = 0) { Data = data; Pos = pos; }
        public bool End => Pos >= Data.Length;
        public byte Byte() => Data[Pos++];
        public ushort UShort() { var v = BitConverter.ToUInt16(Data, Pos); Pos += 2; return v; }
        public int Int() { var v = BitConverter.ToInt32(Data, Pos); Pos += 4; return v; }
        public uint UInt() { var v = BitConverter.ToUInt32(Data, Pos); Pos += 4; return v; }
        public long Long() { var v = BitConverter.ToInt64(Data, Pos); Pos += 8; return v; }
        public byte[] Bytes(int n) { var b = new byte[n]; Buffer.BlockCopy(Data, Pos, b, 0, n); Pos += n; return b; }
        public string Unicode(int chars) { var s = Encoding.Unicode.GetString(Data, Pos, chars * 2); Pos += chars * 2; return s; }
        public string BVarChar() => Unicode(Byte());
        public string USVarChar() => Unicode(UShort());
        /// <summary>Skips ALL_HEADERS at the start of a batch, RPC or transaction request.</summary>
        public void SkipAllHeaders() { int len = BitConverter.ToInt32(Data, Pos); Pos += len; }
    }

    /// <summary>Builds a reply: tokens and values, little-endian.</summary>
    class TdsWriter
    {
        readonly MemoryStream ms = new MemoryStream();
        public int Length => (int)ms.Length;
        public byte[] ToArray() => ms.ToArray();
        public void Byte(byte b) => ms.WriteByte(b);
        public void Bytes(byte[] b) => ms.Write(b, 0, b.Length);
        public void UShort(int v) { Byte((byte)v); Byte((byte)(v >> 8)); }
        public void Int(int v) => Bytes(BitConverter.GetBytes(v));
        public void Long(long v) => Bytes(BitConverter.GetBytes(v));
        public void Unicode(string s) => Bytes(Encoding.Unicode.GetBytes(s));
        public void BVarChar(string s) { Byte((byte)s.Length); Unicode(s); }
        public void USVarChar(string s) { UShort(s.Length); Unicode(s); }

        public void EnvChange(byte type, string newValue, string oldValue)
        {
            var w = new TdsWriter();
            w.Byte(type); w.BVarChar(newValue); w.BVarChar(oldValue);
            Token(Tds.TokEnvChange, w);
        }

        public void EnvChange(byte type, byte[] newValue, byte[] oldValue)
        {
            var w = new TdsWriter();
            w.Byte(type);
            w.Byte((byte)newValue.Length); w.Bytes(newValue);
            w.Byte((byte)oldValue.Length); w.Bytes(oldValue);
            Token(Tds.TokEnvChange, w);
        }

        /// <summary>A token with a USHORT length in front of its body.</summary>
        public void Token(byte token, TdsWriter body)
        {
            Byte(token); UShort(body.Length); Bytes(body.ToArray());
        }

        public void Message(byte token, int number, byte state, byte severity, string text, string server)
        {
            var w = new TdsWriter();
            w.Int(number); w.Byte(state); w.Byte(severity);
            w.USVarChar(text); w.BVarChar(server); w.BVarChar(""); w.Int(1);
            Token(token, w);
        }

        /// <summary>DONE, DONEPROC or DONEINPROC; command is the statement's kind (0xC1 SELECT, 0xC3 INSERT …).</summary>
        public void Done(byte token, ushort status, long rows, int command = 0)
        {
            Byte(token); UShort(status); UShort(command); Long(rows);
        }
    }

    /// <summary>
    /// The type of a column or parameter as TDS describes it (TYPE_INFO), with the reading and writing
    /// of its values.
    /// </summary>
    class TdsType
    {
        public byte Type;
        public int MaxLength;          // bytes; 0xFFFF for (max) types, sent as PLP
        public byte Precision, Scale;
        public bool IsPlp => MaxLength == 0xFFFF && (Type == Tds.BigVarChar || Type == Tds.NVarChar || Type == Tds.BigVarBinary);

        public static TdsType Read(TdsReader r, bool columnMetadata)
        {
            var t = new TdsType { Type = r.Byte() };
            switch (t.Type)
            {
                case Tds.Null: t.MaxLength = 0; break;
                case Tds.Int1: case Tds.Bit: t.MaxLength = 1; break;
                case Tds.Int2: t.MaxLength = 2; break;
                case Tds.Int4: case Tds.DateTim4: case Tds.Flt4: case Tds.Money4: t.MaxLength = 4; break;
                case Tds.Money: case Tds.DateTime: case Tds.Flt8: case Tds.Int8: t.MaxLength = 8; break;
                case Tds.Guid: case Tds.IntN: case Tds.BitN: case Tds.FltN: case Tds.MoneyN: case Tds.DateTimN:
                case Tds.Char: case Tds.VarChar: case Tds.Binary: case Tds.VarBinary:
                    t.MaxLength = r.Byte(); break;
                case Tds.DecimalOld: case Tds.NumericOld: case Tds.DecimalN: case Tds.NumericN:
                    t.MaxLength = r.Byte(); t.Precision = r.Byte(); t.Scale = r.Byte(); break;
                case Tds.Date: break;
                case Tds.Time: case Tds.DateTime2: case Tds.DateTimeOffset: t.Scale = r.Byte(); break;
                case Tds.BigVarBinary: case Tds.BigBinary: t.MaxLength = r.UShort(); break;
                case Tds.BigVarChar: case Tds.BigChar: case Tds.NVarChar: case Tds.NChar:
                    t.MaxLength = r.UShort(); r.Bytes(5); break;
                case Tds.Text: case Tds.NText: case Tds.Image:
                    t.MaxLength = r.Int();
                    if (t.Type != Tds.Image) r.Bytes(5);
                    if (columnMetadata) { int parts = r.Byte(); for (int i = 0; i < parts; i++) r.USVarChar(); }
                    break;
                case Tds.Xml:
                    if (r.Byte() != 0) { r.BVarChar(); r.BVarChar(); r.USVarChar(); }
                    t.MaxLength = 0xFFFF; break;
                case Tds.Variant: t.MaxLength = r.Int(); break;
                default: throw new NotSupportedException("TDS type 0x" + t.Type.ToString("X2"));
            }
            return t;
        }

        /// <summary>Reads one value of this type; DBNull for NULL.</summary>
        public object ReadValue(TdsReader r, bool row)
        {
            switch (Type)
            {
                case Tds.Null: return DBNull.Value;
                case Tds.Int1: case Tds.Bit: case Tds.Int2: case Tds.Int4: case Tds.DateTim4: case Tds.Flt4:
                case Tds.Money4: case Tds.Money: case Tds.DateTime: case Tds.Flt8: case Tds.Int8:
                    return Fixed(r, Type, MaxLength);
                case Tds.IntN: case Tds.BitN: case Tds.FltN: case Tds.MoneyN: case Tds.DateTimN:
                    {
                        int len = r.Byte();
                        if (len == 0) return DBNull.Value;
                        byte fixedType = Type == Tds.IntN ? (len == 1 ? Tds.Int1 : len == 2 ? Tds.Int2 : len == 4 ? Tds.Int4 : Tds.Int8)
                            : Type == Tds.BitN ? Tds.Bit : Type == Tds.FltN ? (len == 4 ? Tds.Flt4 : Tds.Flt8)
                            : Type == Tds.MoneyN ? (len == 4 ? Tds.Money4 : Tds.Money) : (len == 4 ? Tds.DateTim4 : Tds.DateTime);
                        return Fixed(r, fixedType, len);
                    }
                case Tds.Guid:
                    {
                        int len = r.Byte();
                        return len == 0 ? (object)DBNull.Value : new Guid(r.Bytes(16));
                    }
                case Tds.DecimalOld: case Tds.NumericOld: case Tds.DecimalN: case Tds.NumericN:
                    {
                        int len = r.Byte();
                        if (len == 0) return DBNull.Value;
                        bool positive = r.Byte() == 1;
                        var bytes = r.Bytes(len - 1);
                        var mag = new byte[16];
                        Buffer.BlockCopy(bytes, 0, mag, 0, Math.Min(16, bytes.Length));
                        return new decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), !positive, Scale);
                    }
                case Tds.Date:
                    {
                        int len = r.Byte();
                        if (len == 0) return DBNull.Value;
                        return new System.DateTime(1, 1, 1).AddDays(Int24(r));
                    }
                case Tds.Time: case Tds.DateTime2: case Tds.DateTimeOffset:
                    {
                        int len = r.Byte();
                        if (len == 0) return DBNull.Value;
                        int timeLen = Scale <= 2 ? 3 : Scale <= 4 ? 4 : 5;
                        long units = 0;
                        var tb = r.Bytes(timeLen);
                        for (int i = timeLen - 1; i >= 0; i--) units = (units << 8) | tb[i];
                        long ticks = units * (long)Math.Pow(10, 7 - Scale);
                        if (Type == Tds.Time) return new TimeSpan(ticks);
                        var d = new System.DateTime(1, 1, 1).AddDays(Int24(r)).AddTicks(ticks);
                        if (Type == Tds.DateTimeOffset) { short offset = (short)r.UShort(); return d.AddMinutes(offset); }
                        return d;
                    }
                case Tds.Char: case Tds.VarChar: case Tds.Binary: case Tds.VarBinary:
                    {
                        int len = r.Byte();
                        if (len == 0xFF) return DBNull.Value;
                        var b = r.Bytes(len);
                        return Type == Tds.Char || Type == Tds.VarChar ? (object)Tds.Latin1.GetString(b) : b;
                    }
                case Tds.BigVarBinary: case Tds.BigBinary: case Tds.BigVarChar: case Tds.BigChar:
                case Tds.NVarChar: case Tds.NChar: case Tds.Xml:
                    {
                        byte[] b;
                        if (IsPlp || Type == Tds.Xml) b = ReadPlp(r);
                        else { int len = r.UShort(); b = len == 0xFFFF ? null : r.Bytes(len); }
                        if (b == null) return DBNull.Value;
                        if (Type == Tds.NVarChar || Type == Tds.NChar || Type == Tds.Xml) return Encoding.Unicode.GetString(b);
                        if (Type == Tds.BigVarChar || Type == Tds.BigChar) return Tds.Latin1.GetString(b);
                        return b;
                    }
                case Tds.Text: case Tds.NText: case Tds.Image:
                    {
                        if (row)
                        {
                            int ptr = r.Byte();
                            if (ptr == 0) return DBNull.Value;
                            r.Bytes(ptr + 8);
                        }
                        int len = r.Int();
                        if (len == -1) return DBNull.Value;
                        var b = r.Bytes(len);
                        if (Type == Tds.NText) return Encoding.Unicode.GetString(b);
                        if (Type == Tds.Text) return Tds.Latin1.GetString(b);
                        return b;
                    }
                default: throw new NotSupportedException("TDS type 0x" + Type.ToString("X2"));
            }
        }

        static int Int24(TdsReader r) { var b = r.Bytes(3); return b[0] | (b[1] << 8) | (b[2] << 16); }

        static byte[] ReadPlp(TdsReader r)
        {
            ulong total = (ulong)r.Long();
            if (total == 0xFFFFFFFFFFFFFFFF) return null;
            var ms = new MemoryStream();
            while (true)
            {
                int chunk = r.Int();
                if (chunk == 0) break;
                ms.Write(r.Data, r.Pos, chunk);
                r.Pos += chunk;
            }
            return ms.ToArray();
        }

        static object Fixed(TdsReader r, byte type, int len)
        {
            switch (type)
            {
                case Tds.Int1: return (int)r.Byte();
                case Tds.Bit: return r.Byte() != 0;
                case Tds.Int2: return (int)(short)r.UShort();
                case Tds.Int4: return r.Int();
                case Tds.Int8: return r.Long();
                case Tds.Flt4: { var v = BitConverter.ToSingle(r.Data, r.Pos); r.Pos += 4; return (double)v; }
                case Tds.Flt8: { var v = BitConverter.ToDouble(r.Data, r.Pos); r.Pos += 8; return v; }
                case Tds.Money4: return r.Int() / 10000m;
                case Tds.Money: { long hi = r.Int(); long lo = r.UInt(); return ((hi << 32) | lo) / 10000m; }
                case Tds.DateTim4: { int days = r.UShort(); int mins = r.UShort(); return Tds.Epoch.AddDays(days).AddMinutes(mins); }
                case Tds.DateTime:
                    {
                        int days = r.Int(); uint ticks = r.UInt();
                        return Tds.Epoch.AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0));
                    }
            }
            throw new NotSupportedException();
        }

        /// <summary>Writes this TYPE_INFO into COLMETADATA.</summary>
        public void Write(TdsWriter w)
        {
            w.Byte(Type);
            switch (Type)
            {
                case Tds.IntN: case Tds.BitN: case Tds.FltN: case Tds.MoneyN: case Tds.DateTimN: w.Byte((byte)MaxLength); break;
                case Tds.DecimalN: w.Byte((byte)MaxLength); w.Byte(Precision); w.Byte(Scale); break;
                case Tds.NVarChar: w.UShort(MaxLength); w.Bytes(Tds.Collation); break;
                case Tds.BigVarBinary: w.UShort(MaxLength); break;
            }
        }

        /// <summary>Writes one value of this type into a ROW token.</summary>
        public void WriteValue(TdsWriter w, object v)
        {
            bool isNull = v == null || v is DBNull;
            switch (Type)
            {
                case Tds.IntN:
                    if (isNull) { w.Byte(0); return; }
                    w.Byte((byte)MaxLength);
                    long l = Convert.ToInt64(v);
                    if (MaxLength == 1) w.Byte((byte)l);
                    else if (MaxLength == 2) w.UShort((int)l);
                    else if (MaxLength == 4) w.Int((int)l);
                    else w.Long(l);
                    return;
                case Tds.BitN:
                    if (isNull) { w.Byte(0); return; }
                    w.Byte(1); w.Byte((byte)(Convert.ToInt64(v is bool b ? (b ? 1 : 0) : v) != 0 ? 1 : 0));
                    return;
                case Tds.FltN:
                    if (isNull) { w.Byte(0); return; }
                    w.Byte(8); w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)));
                    return;
                case Tds.MoneyN:
                    {
                        if (isNull) { w.Byte(0); return; }
                        long units = (long)decimal.Round(Convert.ToDecimal(v) * 10000m);
                        w.Byte(8); w.Int((int)(units >> 32)); w.Int((int)(units & 0xFFFFFFFF));
                        return;
                    }
                case Tds.DecimalN:
                    {
                        if (isNull) { w.Byte(0); return; }
                        decimal d = decimal.Round(Convert.ToDecimal(v), Scale);
                        // Scale the value to the column's scale exactly.
                        int[] bits = decimal.GetBits(d);
                        int scale = (bits[3] >> 16) & 0xFF;
                        var bytes = new byte[13];
                        Buffer.BlockCopy(BitConverter.GetBytes(bits[0]), 0, bytes, 0, 4);
                        Buffer.BlockCopy(BitConverter.GetBytes(bits[1]), 0, bytes, 4, 4);
                        Buffer.BlockCopy(BitConverter.GetBytes(bits[2]), 0, bytes, 8, 4);
                        var mag = new System.Numerics.BigInteger(bytes) * System.Numerics.BigInteger.Pow(10, Scale - scale);
                        var raw = mag.ToByteArray();
                        var outBytes = new byte[MaxLength - 1];
                        Buffer.BlockCopy(raw, 0, outBytes, 0, Math.Min(raw.Length, outBytes.Length));
                        w.Byte((byte)MaxLength); w.Byte((byte)(d < 0 ? 0 : 1)); w.Bytes(outBytes);
                        return;
                    }
                case Tds.DateTimN:
                    {
                        if (isNull) { w.Byte(0); return; }
                        var dt = (System.DateTime)v;
                        int days = (int)(dt.Date - Tds.Epoch).TotalDays;
                        uint ticks = (uint)Math.Round((dt - dt.Date).Ticks / 10000.0 * 0.3);
                        w.Byte(8); w.Int(days); w.Int((int)ticks);
                        return;
                    }
                case Tds.NVarChar:
                case Tds.BigVarBinary:
                    {
                        byte[] data = isNull ? null : Type == Tds.NVarChar ? Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)) : (byte[])v;
                        if (MaxLength == 0xFFFF)
                        {
                            if (data == null) { w.Long(-1); return; }
                            w.Long(data.Length);
                            if (data.Length > 0) { w.Int(data.Length); w.Bytes(data); }
                            w.Int(0);
                        }
                        else
                        {
                            if (data == null) { w.UShort(0xFFFF); return; }
                            w.UShort(data.Length); w.Bytes(data);
                        }
                        return;
                    }
            }
            throw new NotSupportedException("TDS type 0x" + Type.ToString("X2"));
        }
    }

    /// <summary>A result column as SqlClient sees it.</summary>
    class TdsColumn
    {
        public string Name;
        public TdsType Type;
        public bool Identity;

        public static TdsColumn Int(string name, int bytes) => new TdsColumn { Name = name, Type = new TdsType { Type = Tds.IntN, MaxLength = bytes } };
        public static TdsColumn NVarChar(string name, int chars) => new TdsColumn { Name = name, Type = new TdsType { Type = Tds.NVarChar, MaxLength = chars > 4000 ? 0xFFFF : Math.Max(1, chars) * 2 } };
        public static TdsColumn VarBinary(string name, int bytes) => new TdsColumn { Name = name, Type = new TdsType { Type = Tds.BigVarBinary, MaxLength = bytes > 8000 ? 0xFFFF : Math.Max(1, bytes) } };

        public static void WriteMetadata(TdsWriter w, IList<TdsColumn> cols)
        {
            w.Byte(Tds.TokColMetadata);
            w.UShort(cols.Count);
            foreach (var c in cols)
            {
                w.Int(0);
                // Nullable (SqlClient misreads the nullable types of columns marked NOT NULL), updatability unknown.
                w.UShort(0x01 | 0x08 | (c.Identity ? 0x10 : 0));
                c.Type.Write(w);
                w.BVarChar(c.Name ?? "");
            }
        }
    }
}

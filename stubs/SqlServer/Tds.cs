// Stand-in for SQL Server (a server that can't be had here), handed on to SQLite: the TDS 7.4
// protocol as the SqlClient of the .NET Framework / Mono speaks it: PRELOGIN (no encryption),
// LOGIN7 with a SQL login, SQL batches, RPC sp_executesql with typed parameters, ATTENTION, local
// transactions and the reset-connection flag of pooled connections. Results go out as
// COLMETADATA/ROW/DONE tokens, errors as ERROR tokens.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;

namespace SqlServer
{
    class TdsConnection
    {
        const int PacketSize = 4096;
        static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        static readonly DateTime Base1900 = new DateTime(1900, 1, 1);
        static int nextSpid = 51;
        readonly NetworkStream net;
        readonly string dataDir; readonly Func<string> schema;
        readonly int spid = nextSpid++;
        Session session;

        public TdsConnection(TcpClient c, string dataDir, Func<string> schema) { net = c.GetStream(); this.dataDir = dataDir; this.schema = schema; }

        public void Run()
        {
            try
            {
                while (true)
                {
                    byte type, status;
                    var data = Read(out type, out status);
                    if (data == null) return;
                    if ((status & 0x18) != 0) session?.Reset();
                    var w = new W();
                    try
                    {
                        switch (type)
                        {
                            case 0x12: Send(PreLogin()); continue;
                            case 0x10: Login(data, w); break;
                            case 0x01: Results(w, session.Execute(Encoding.Unicode.GetString(data, Headers(data), data.Length - Headers(data)), null), false); break;
                            case 0x03: Rpc(data, w); break;
                            case 0x06: w.Done(0xFD, 0x20, 0, 0); break;
                            case 0x0E: Transaction(data, w); break;
                            default: w.Error(new TsqlException(4014, "Unsupported TDS message " + type + ".")); w.Done(0xFD, 2, 0, 0); break;
                        }
                    }
                    catch (Exception e) when (!(e is IOException))
                    {
                        w = new W();
                        w.Error(e as TsqlException ?? new TsqlException(50000, e.Message));
                        w.Done(type == 3 ? (byte)0xFE : (byte)0xFD, 2, 0, 0);
                    }
                    Send(w.ToArray());
                }
            }
            catch (IOException) { }
            catch (Exception e) { Console.Error.WriteLine(e); }
            finally { session?.End(false); net.Close(); }
        }

        // One message: its packets read until the one marked end-of-message.
        byte[] Read(out byte type, out byte status)
        {
            var ms = new MemoryStream();
            var h = new byte[8];
            type = status = 0;
            bool first = true;
            while (true)
            {
                if (!Fill(h, 8)) return null;
                if (first) { type = h[0]; status = h[1]; first = false; }
                var body = new byte[(h[2] << 8 | h[3]) - 8];
                if (!Fill(body, body.Length)) return null;
                ms.Write(body, 0, body.Length);
                if ((h[1] & 1) != 0) return ms.ToArray();
            }
        }

        bool Fill(byte[] b, int n)
        {
            for (int got = 0; got < n;) { int r = net.Read(b, got, n - got); if (r <= 0) return false; got += r; }
            return true;
        }

        void Send(byte[] payload)
        {
            byte id = 1;
            int off = 0;
            do
            {
                int n = Math.Min(PacketSize - 8, payload.Length - off);
                bool last = off + n >= payload.Length;
                var p = new byte[n + 8];
                p[0] = 4; p[1] = (byte)(last ? 1 : 0); p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8); p[4] = (byte)(spid >> 8); p[5] = (byte)spid; p[6] = id++;
                Buffer.BlockCopy(payload, off, p, 8, n);
                net.Write(p, 0, p.Length);
                off += n;
            } while (off < payload.Length);
        }

        static int Headers(byte[] d) => d.Length >= 4 && BitConverter.ToInt32(d, 0) <= d.Length && BitConverter.ToInt32(d, 0) >= 4 && d.Length > 4 && BitConverter.ToInt32(d, 4) <= BitConverter.ToInt32(d, 0) ? BitConverter.ToInt32(d, 0) : 0;

        static byte[] PreLogin()
        {
            // VERSION 11.0.3128, ENCRYPTION = not supported, INSTOPT = 0 (the instance matches), MARS off.
            return new byte[] { 0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, 0xFF,
                11, 0, 0x0C, 0x38, 0, 0, 2, 0, 0 };
        }

        void Login(byte[] d, W w)
        {
            string Field(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
            string db = Field(68);
            if (db == "") db = "VALRAZO";
            var cat = Catalog.Open(db, dataDir, schema());
            session = new Session(cat);
            w.EnvChange(1, cat.Name, "master");
            w.B(0xE3); w.U16(8); w.B(7); w.B(5); w.Bytes(Collation); w.B(0);
            w.EnvChange(2, "us_english", "");
            var ack = new W();
            ack.B(1); ack.Bytes(new byte[] { 0x74, 0, 0, 4 }); ack.BVarchar("Microsoft SQL Server"); ack.Bytes(new byte[] { 11, 0, 0x0C, 0x38 });
            w.B(0xAD); w.U16(ack.Length); w.Bytes(ack.ToArray());
            w.EnvChange(4, PacketSize.ToString(), PacketSize.ToString());
            w.Done(0xFD, 0, 0, 0);
        }

        // Transaction manager request: begin (5), commit (7) or rollback (8) of a local transaction,
        // answered with the ENVCHANGE that carries the transaction's descriptor.
        void Transaction(byte[] d, W w)
        {
            int request = BitConverter.ToUInt16(d, Headers(d));
            var descriptor = BitConverter.GetBytes((long)spid);
            if (request == 5) session.Begin();
            else if (request == 7 || request == 8) session.End(request == 7);
            else throw new TsqlException(4014, "Unsupported transaction request " + request + ".");
            w.B(0xE3); w.U16(11); w.B(request == 5 ? 8 : request == 7 ? 9 : 10);
            if (request != 5) w.B(0);
            w.B(8); w.Bytes(descriptor);
            if (request == 5) w.B(0);
            w.Done(0xFD, 0, 0, 0);
        }

        void Rpc(byte[] d, W w)
        {
            var r = new R(d, Headers(d));
            int nameLen = r.U16();
            string proc = nameLen == 0xFFFF ? (r.U16() == 10 ? "sp_executesql" : "?") : r.Str(nameLen);
            r.U16();
            if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) && !proc.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase))
                throw new TsqlException(2812, "Could not find stored procedure '" + proc + "'.");
            var pars = new List<Tuple<string, object, SqlType>>();
            while (r.Pos < d.Length && d[r.Pos] != 0x80 && d[r.Pos] != 0xFF)
            {
                string name = r.Str(r.B());
                r.B();
                pars.Add(r.Param(name));
            }
            if (pars.Count == 0 || !(pars[0].Item2 is string sql)) throw new TsqlException(214, "Procedure expects parameter '@statement' of type 'ntext/nchar/nvarchar'.");
            Results(w, session.Execute(sql, pars.Skip(2).ToList()), true);
        }

        static void Results(W w, List<Result> results, bool rpc)
        {
            bool error = false;
            foreach (var r in results)
            {
                if (r.Error != null) { w.Error(r.Error); error = true; break; }
                if (r.Cols != null)
                {
                    w.B(0x81); w.U16(r.Cols.Count);
                    foreach (var c in r.Cols) { w.U32(0); w.U16(c.Ident ? 0x11 : 0x09); w.TypeInfo(c.Type); w.BVarchar(c.Name); }
                    foreach (var row in r.Rows) { w.B(0xD1); for (int i = 0; i < row.Length; i++) w.Value(r.Cols[i].Type, row[i]); }
                }
                w.Done(rpc ? (byte)0xFF : (byte)0xFD, (ushort)(1 | (r.HasCount ? 0x10 : 0)), r.CurCmd, r.Count);
            }
            if (rpc && !error) { w.B(0x79); w.U32(0); }
            w.Done(rpc ? (byte)0xFE : (byte)0xFD, (ushort)(error ? 2 : 0), 0, 0);
        }

        // Token writer.
        class W
        {
            readonly MemoryStream ms = new MemoryStream();
            public int Length => (int)ms.Length;
            public byte[] ToArray() => ms.ToArray();
            public void B(int b) => ms.WriteByte((byte)b);
            public void Bytes(byte[] b) => ms.Write(b, 0, b.Length);
            public void U16(int v) { B(v); B(v >> 8); }
            public void U32(long v) => Bytes(BitConverter.GetBytes((uint)v));
            public void U64(ulong v) => Bytes(BitConverter.GetBytes(v));
            public void BVarchar(string s) { B(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
            public void UsVarchar(string s) { U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

            public void EnvChange(int type, string nv, string ov)
            {
                B(0xE3); U16(3 + 2 * nv.Length + 2 * ov.Length); B(type); BVarchar(nv); BVarchar(ov);
            }

            public void Done(byte token, ushort status, byte curCmd, long count) { B(token); U16(status); U16(curCmd); U64((ulong)count); }

            public void Error(TsqlException e)
            {
                var b = new W();
                b.U32(e.Number); b.B(1); b.B(e.Class); b.UsVarchar(e.Message); b.BVarchar("VALRAZO"); b.BVarchar(""); b.U32(1);
                B(0xAA); U16(b.Length); Bytes(b.ToArray());
            }

            static bool Plp(SqlType t) => t.IsString ? t.Len < 0 || t.Len > 4000 || t.Name.EndsWith("text") : t.IsBinary && (t.Len < 0 || t.Len > 8000 || t.Name == "image");

            public void TypeInfo(SqlType t)
            {
                if (t.IsInt) { B(0x26); B(t.Name == "tinyint" ? 1 : t.Name == "smallint" ? 2 : t.Name == "int" ? 4 : 8); }
                else if (t.Name == "bit") { B(0x68); B(1); }
                else if (t.IsDecimal) { B(0x6A); B(17); B(t.Prec); B(t.Scale); }
                else if (t.IsFloat) { B(0x6D); B(8); }
                else if (t.Name == "date") B(0x28);
                else if (t.IsDate) { B(0x6F); B(8); }
                else if (t.IsBinary) { B(0xA5); U16(Plp(t) ? 0xFFFF : t.Len); }
                else { B(t.Name.EndsWith("nchar") || t.Name == "char" ? 0xEF : 0xE7); U16(Plp(t) ? 0xFFFF : 2 * t.Len); Bytes(Collation); }
            }

            public void Value(SqlType t, object v)
            {
                if (t.IsInt || t.Name == "bit" || t.IsDecimal || t.IsFloat || t.IsDate)
                {
                    if (v == null) { B(0); return; }
                    if (t.IsInt) { int n = t.Name == "tinyint" ? 1 : t.Name == "smallint" ? 2 : t.Name == "int" ? 4 : 8; B(n); Bytes(BitConverter.GetBytes((long)v).Take(n).ToArray()); }
                    else if (t.Name == "bit") { B(1); B((bool)v ? 1 : 0); }
                    else if (t.IsFloat) { B(8); Bytes(BitConverter.GetBytes((double)v)); }
                    else if (t.IsDecimal)
                    {
                        decimal m = Math.Round((decimal)v, t.Scale, MidpointRounding.AwayFromZero);
                        B(17); B(m < 0 ? 0 : 1);
                        for (int i = 0; i < t.Scale; i++) m *= 10;
                        var bits = decimal.GetBits(decimal.Truncate(Math.Abs(m)));
                        U32(bits[0]); U32(bits[1]); U32(bits[2]); U32(0);
                    }
                    else
                    {
                        var dt = (DateTime)v;
                        if (t.Name == "date") { B(3); int days = (dt.Date - DateTime.MinValue).Days; B(days); B(days >> 8); B(days >> 16); }
                        else { B(8); Bytes(BitConverter.GetBytes((dt.Date - Base1900).Days)); U32((long)Math.Round(dt.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond)); }
                    }
                    return;
                }
                byte[] data = v == null ? null : t.IsBinary ? (byte[])v : Encoding.Unicode.GetBytes((string)v);
                if (!Plp(t)) { if (data == null) U16(0xFFFF); else { U16(data.Length); Bytes(data); } return; }
                if (data == null) { U64(ulong.MaxValue); return; }
                U64((ulong)data.Length);
                if (data.Length > 0) { U32(data.Length); Bytes(data); }
                U32(0);
            }
        }

        // Reader of an RPC request's parameters (TYPE_INFO and value) into SQLite values.
        class R
        {
            readonly byte[] d; public int Pos;
            public R(byte[] d, int pos) { this.d = d; Pos = pos; }
            public int B() => d[Pos++];
            public int U16() { int v = BitConverter.ToUInt16(d, Pos); Pos += 2; return v; }
            public byte[] Take(int n) { var b = new byte[n]; Buffer.BlockCopy(d, Pos, b, 0, n); Pos += n; return b; }
            public string Str(int chars) => Encoding.Unicode.GetString(Take(chars * 2));

            public Tuple<string, object, SqlType> Param(string name)
            {
                int tt = B(), maxLen = 0, prec = 0, scale = 0;
                int fixedLen = tt == 0x30 || tt == 0x32 ? 1 : tt == 0x34 ? 2 : tt == 0x38 || tt == 0x3B || tt == 0x3A || tt == 0x7A ? 4 : tt == 0x7F || tt == 0x3E || tt == 0x3D || tt == 0x3C ? 8 : tt == 0x1F ? 0 : -1;
                bool chars = tt == 0xE7 || tt == 0xEF || tt == 0xA7 || tt == 0xAF, bin = tt == 0xA5 || tt == 0xAD;
                if (tt == 0x6A || tt == 0x6C) { maxLen = B(); prec = B(); scale = B(); }
                else if (tt == 0x29 || tt == 0x2A || tt == 0x2B) scale = B();
                else if (chars || bin) { maxLen = U16(); if (chars) Pos += 5; }
                else if (tt == 0x23 || tt == 0x63 || tt == 0x22) { Pos += 4; if (tt != 0x22) Pos += 5; }
                else if (fixedLen < 0 && tt != 0x28) maxLen = B();
                bool unicode = tt == 0xE7 || tt == 0xEF || tt == 0x63;
                SqlType type;
                switch (tt)
                {
                    case 0x26: case 0x30: case 0x34: case 0x38: case 0x7F:
                        int n = fixedLen > 0 ? fixedLen : maxLen;
                        type = new SqlType(n == 1 ? "tinyint" : n == 2 ? "smallint" : n == 4 ? "int" : "bigint"); break;
                    case 0x68: case 0x32: type = new SqlType("bit"); break;
                    case 0x6A: case 0x6C: type = new SqlType("decimal", 0, prec, scale); break;
                    case 0x6D: case 0x3E: case 0x3B: type = SqlType.Float; break;
                    case 0x6E: case 0x3C: case 0x7A: type = new SqlType("money"); break;
                    case 0x6F: case 0x3D: case 0x3A: type = SqlType.DateTime; break;
                    case 0x28: type = new SqlType("date"); break;
                    case 0x29: case 0x2A: case 0x2B: type = new SqlType("datetime2", 0, 0, scale); break;
                    case 0x24: type = new SqlType("uniqueidentifier"); break;
                    default:
                        if (chars || tt == 0x23 || tt == 0x63) type = new SqlType(tt == 0xEF ? "nchar" : tt == 0xAF ? "char" : unicode ? "nvarchar" : "varchar", maxLen == 0xFFFF || maxLen == 0 ? -1 : unicode ? maxLen / 2 : maxLen);
                        else if (bin || tt == 0x22) type = new SqlType("varbinary", maxLen == 0xFFFF || maxLen == 0 ? -1 : maxLen);
                        else throw new TsqlException(8009, "The incoming RPC has a parameter of an unsupported type (0x" + tt.ToString("X2") + ").");
                        break;
                }
                byte[] v;
                if (fixedLen >= 0) v = Take(fixedLen);
                else if ((chars || bin) && maxLen == 0xFFFF)
                {
                    ulong total = BitConverter.ToUInt64(d, Pos); Pos += 8;
                    if (total == ulong.MaxValue) v = null;
                    else
                    {
                        var ms = new MemoryStream();
                        for (int c; (c = BitConverter.ToInt32(d, Pos)) != 0;) { Pos += 4; ms.Write(d, Pos, c); Pos += c; }
                        Pos += 4;
                        v = ms.ToArray();
                    }
                }
                else if (chars || bin) { int len = U16(); v = len == 0xFFFF ? null : Take(len); }
                else if (tt == 0x23 || tt == 0x63 || tt == 0x22)
                { int len = BitConverter.ToInt32(d, Pos); Pos += 4; v = len == -1 ? null : Take(len); }
                else { int len = B(); v = len == 0 ? null : Take(len); }
                var val = v == null || tt == 0x1F ? null : Decode(tt, v, type, unicode);
                return Tuple.Create(name, val is int || val is short ? Convert.ToInt64(val) : val, type);
            }

            static object Decode(int tt, byte[] v, SqlType t, bool unicode)
            {
                if (t.IsString) return t.Name == "uniqueidentifier" ? new Guid(v).ToString().ToUpperInvariant() : unicode ? Encoding.Unicode.GetString(v) : Encoding.Latin1.GetString(v);
                if (t.IsBinary) return v;
                if (t.IsInt || t.Name == "bit") { long l = 0; for (int i = v.Length - 1; i >= 0; i--) l = l << 8 | v[i]; return v.Length == 4 ? (int)l : v.Length == 2 ? (short)l : l; }
                if (t.IsFloat) return v.Length == 4 ? (double)BitConverter.ToSingle(v, 0) : BitConverter.ToDouble(v, 0);
                if (t.Name == "money") return v.Length == 4 ? BitConverter.ToInt32(v, 0) / 10000.0 : ((long)BitConverter.ToInt32(v, 0) << 32 | BitConverter.ToUInt32(v, 4)) / 10000.0;
                if (t.IsDecimal)
                {
                    var m = new byte[16];
                    Buffer.BlockCopy(v, 1, m, 0, v.Length - 1);
                    return (double)new decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), v[0] == 0, (byte)t.Scale);
                }
                DateTime dt;
                if (tt == 0x28) dt = DateTime.MinValue.AddDays(v[0] | v[1] << 8 | v[2] << 16);
                else if (tt == 0x2A || tt == 0x29)
                {
                    int tl = v.Length - (tt == 0x2A ? 3 : 0);
                    long units = 0; for (int i = tl - 1; i >= 0; i--) units = units << 8 | v[i];
                    dt = (tt == 0x2A ? DateTime.MinValue.AddDays(v[tl] | v[tl + 1] << 8 | v[tl + 2] << 16) : Base1900).AddTicks(units * (long)Math.Pow(10, 7 - t.Scale));
                }
                else if (v.Length == 4) dt = Base1900.AddDays(BitConverter.ToUInt16(v, 0)).AddMinutes(BitConverter.ToUInt16(v, 2));
                else dt = Base1900.AddDays(BitConverter.ToInt32(v, 0)).AddTicks((long)Math.Round(BitConverter.ToUInt32(v, 4) * (TimeSpan.TicksPerSecond / 300.0)));
                return t.Name == "date" ? dt.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) : dt.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);
            }
        }
    }
}

// Stands in for SQL Server's network side: the TDS 7.x messages and tokens that SqlClient reads and
// writes (packets, PRELOGIN, LOGINACK, ENVCHANGE, COLMETADATA/ROW, DONE, ERROR, RETURNVALUE).
using System.Buffers.Binary;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServer;

/// <summary>Reads whole client messages (packets up to the one marked end of message).</summary>
class TdsLeitor
{
    readonly Stream s;
    public TdsLeitor(Stream s) { this.s = s; }

    public (byte tipo, byte status, byte[] dados)? Ler()
    {
        var ms = new MemoryStream();
        byte tipo = 0, status = 0; bool primeiro = true;
        var cab = new byte[8];
        while (true)
        {
            if (!Completo(cab)) return null;
            int len = BinaryPrimitives.ReadUInt16BigEndian(cab.AsSpan(2));
            var corpo = new byte[len - 8];
            if (!Completo(corpo)) return null;
            if (primeiro) { tipo = cab[0]; status = cab[1]; primeiro = false; }
            ms.Write(corpo);
            if ((cab[1] & 1) != 0) return (tipo, status, ms.ToArray());
        }
    }

    bool Completo(byte[] b)
    {
        int n = 0;
        while (n < b.Length) { int r = s.Read(b, n, b.Length - n); if (r <= 0) return false; n += r; }
        return true;
    }
}

/// <summary>Builds a server reply of tokens and sends it in packets.</summary>
class TdsEscritor
{
    public MemoryStream Buf = new();
    public int TamanhoPacote = 4096;

    public void B(byte v) => Buf.WriteByte(v);
    public void U16(int v) { Span<byte> b = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(b, (ushort)v); Buf.Write(b); }
    public void I32(int v) { Span<byte> b = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(b, v); Buf.Write(b); }
    public void U32(uint v) { Span<byte> b = stackalloc byte[4]; BinaryPrimitives.WriteUInt32LittleEndian(b, v); Buf.Write(b); }
    public void I64(long v) { Span<byte> b = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(b, v); Buf.Write(b); }
    public void Bytes(byte[] b) => Buf.Write(b);
    public void BVarchar(string t) { t ??= ""; B((byte)t.Length); Bytes(Encoding.Unicode.GetBytes(t)); }
    public void UsVarchar(string t) { t ??= ""; U16(t.Length); Bytes(Encoding.Unicode.GetBytes(t)); }

    public void Enviar(Stream s, byte tipo = 4)
    {
        var dados = Buf.ToArray(); Buf = new MemoryStream();
        int max = TamanhoPacote - 8, pos = 0; byte id = 1;
        do
        {
            int n = Math.Min(max, dados.Length - pos);
            var p = new byte[n + 8];
            p[0] = tipo; p[1] = (byte)(pos + n >= dados.Length ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(p.AsSpan(2), (ushort)(n + 8));
            p[6] = id++;
            Array.Copy(dados, pos, p, 8, n);
            s.Write(p);
            pos += n;
        } while (pos < dados.Length);
        s.Flush();
    }

    // SQL_Latin1_General_CP1_CI_AS
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

    public void EnvChange(byte tipo, string novo, string velho)
    {
        B(0xE3); U16(3 + 2 * ((novo ?? "").Length + (velho ?? "").Length)); B(tipo); BVarchar(novo); BVarchar(velho);
    }

    public void EnvChangeBytes(byte tipo, byte[] novo, byte[] velho)
    {
        B(0xE3); U16(3 + novo.Length + velho.Length); B(tipo);
        B((byte)novo.Length); Bytes(novo); B((byte)velho.Length); Bytes(velho);
    }

    public void Mensagem(bool erro, int numero, byte classe, string texto, string proc = "", int linha = 1)
    {
        var corpo = new TdsEscritor();
        corpo.I32(numero); corpo.B(1); corpo.B(classe); corpo.UsVarchar(texto);
        corpo.BVarchar(Servidor.Nome); corpo.BVarchar(proc); corpo.I32(linha);
        B(erro ? (byte)0xAA : (byte)0xAB); U16((int)corpo.Buf.Length); Bytes(corpo.Buf.ToArray());
    }

    public const int DoneMais = 1, DoneErro = 2, DoneContagem = 0x10, DoneAtencao = 0x20;

    public void Done(byte token, int status, int cmd, long linhas)
    {
        B(token); U16(status); U16(cmd); I64(linhas);
    }
}

/// <summary>A column of a result set or an output parameter, with its TDS type.</summary>
class Coluna
{
    public string Nome;
    public byte Tipo;        // TDS type token
    public int Tamanho;      // INTN/FLTN/BITN/DATETIMN length, or max bytes of a variable type (0xFFFF = max)
    public byte Precisao, Escala;

    public static Coluna De(string nome, Type t, int tamanho = 0, int precisao = 18, int escala = 0)
    {
        var c = new Coluna { Nome = nome };
        if (t == typeof(bool)) { c.Tipo = 0x68; c.Tamanho = 1; }
        else if (t == typeof(byte)) { c.Tipo = 0x26; c.Tamanho = 1; }
        else if (t == typeof(sbyte) || t == typeof(short)) { c.Tipo = 0x26; c.Tamanho = 2; }
        else if (t == typeof(ushort) || t == typeof(int)) { c.Tipo = 0x26; c.Tamanho = 4; }
        else if (t == typeof(uint) || t == typeof(long) || t == typeof(ulong)) { c.Tipo = 0x26; c.Tamanho = 8; }
        else if (t == typeof(float)) { c.Tipo = 0x6D; c.Tamanho = 4; }
        else if (t == typeof(double)) { c.Tipo = 0x6D; c.Tamanho = 8; }
        else if (t == typeof(decimal)) { c.Tipo = 0x6A; c.Tamanho = 17; c.Precisao = (byte)Math.Clamp(precisao, 1, 38); c.Escala = (byte)Math.Clamp(escala, 0, c.Precisao); }
        else if (t == typeof(DateTime) || t == typeof(DateTimeOffset) || t == typeof(DateOnly)) { c.Tipo = 0x6F; c.Tamanho = 8; }
        else if (t == typeof(TimeSpan) || t == typeof(TimeOnly)) { c.Tipo = 0x29; c.Escala = 7; }
        else if (t == typeof(Guid)) { c.Tipo = 0x24; c.Tamanho = 16; }
        else if (t == typeof(byte[])) { c.Tipo = 0xA5; c.Tamanho = tamanho > 0 && tamanho <= 8000 ? tamanho : 0xFFFF; }
        else { c.Tipo = 0xE7; c.Tamanho = tamanho > 0 && tamanho <= 4000 ? tamanho * 2 : 0xFFFF; }
        return c;
    }

    public void TipoInfo(TdsEscritor w)
    {
        w.B(Tipo);
        switch (Tipo)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x24: w.B((byte)Tamanho); break;
            case 0x6A: w.B(17); w.B(Precisao); w.B(Escala); break;
            case 0x29: w.B(Escala); break;
            case 0xA5: w.U16(Tamanho); break;
            case 0xE7: w.U16(Tamanho); w.Bytes(TdsEscritor.Collation); break;
        }
    }

    public void Valor(TdsEscritor w, object v)
    {
        bool nulo = v == null || v is DBNull;
        switch (Tipo)
        {
            case 0x26:
                if (nulo) { w.B(0); break; }
                long n = Convert.ToInt64(v);
                w.B((byte)Tamanho);
                if (Tamanho == 1) w.B((byte)n); else if (Tamanho == 2) w.U16((int)n); else if (Tamanho == 4) w.I32((int)n); else w.I64(n);
                break;
            case 0x68: if (nulo) w.B(0); else { w.B(1); w.B(Convert.ToBoolean(v) ? (byte)1 : (byte)0); } break;
            case 0x6D:
                if (nulo) { w.B(0); break; }
                w.B((byte)Tamanho);
                if (Tamanho == 4) w.I32(BitConverter.SingleToInt32Bits(Convert.ToSingle(v))); else w.I64(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v)));
                break;
            case 0x6A:
                if (nulo) { w.B(0); break; }
                decimal d = Math.Round(Convert.ToDecimal(v), Escala);
                var mag = BigInteger.Abs(new BigInteger(d * Pot(Escala)));
                var bs = mag.ToByteArray(true, false);
                w.B(17); w.B(d < 0 ? (byte)0 : (byte)1);
                var m = new byte[16]; Array.Copy(bs, m, Math.Min(16, bs.Length)); w.Bytes(m);
                break;
            case 0x6F:
                if (nulo) { w.B(0); break; }
                var dt = v is DateTimeOffset o ? o.DateTime : v is DateOnly dd ? dd.ToDateTime(TimeOnly.MinValue) : Convert.ToDateTime(v);
                var dias = (dt.Date - new DateTime(1900, 1, 1)).Days;
                w.B(8); w.I32(dias); w.U32((uint)Math.Round(dt.TimeOfDay.Ticks / (TimeSpan.TicksPerMillisecond * 10 / 3.0)));
                break;
            case 0x29:
                if (nulo) { w.B(0); break; }
                var ts = v is TimeOnly to ? to.ToTimeSpan() : (TimeSpan)v;
                w.B(5); var tb = BitConverter.GetBytes(ts.Ticks); w.Buf.Write(tb, 0, 5);
                break;
            case 0x24:
                if (nulo) { w.B(0); break; }
                w.B(16); w.Bytes((v is Guid g ? g : Guid.Parse(v.ToString())).ToByteArray());
                break;
            default:
                byte[] b = nulo ? null : Tipo == 0xA5 ? (v as byte[] ?? Encoding.UTF8.GetBytes(v.ToString())) : Encoding.Unicode.GetBytes(Texto(v));
                if (Tamanho != 0xFFFF) { if (b == null) w.U16(0xFFFF); else { w.U16(b.Length); w.Bytes(b); } break; }
                if (b == null) { w.I64(-1); break; }
                w.I64(b.Length);
                if (b.Length > 0) { w.I32(b.Length); w.Bytes(b); }
                w.I32(0);
                break;
        }
    }

    static string Texto(object v) => v switch
    {
        DateTime d => d.ToString("yyyy-MM-dd HH:mm:ss.fff"),
        decimal m => m.ToString(System.Globalization.CultureInfo.InvariantCulture),
        double f => f.ToString(System.Globalization.CultureInfo.InvariantCulture),
        byte[] b => Encoding.UTF8.GetString(b),
        _ => Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)
    };

    public static decimal Pot(int e) { decimal r = 1; for (int i = 0; i < e; i++) r *= 10; return r; }
}

/// <summary>Reads the typed values SqlClient sends in RPC parameters.</summary>
class TdsParametros
{
    readonly byte[] d; public int Pos;
    public TdsParametros(byte[] d, int pos) { this.d = d; Pos = pos; }
    public bool Fim => Pos >= d.Length;
    public byte B() => d[Pos++];
    public int U16() { int v = BinaryPrimitives.ReadUInt16LittleEndian(d.AsSpan(Pos)); Pos += 2; return v; }
    public int I32() { int v = BinaryPrimitives.ReadInt32LittleEndian(d.AsSpan(Pos)); Pos += 4; return v; }
    public long I64() { long v = BinaryPrimitives.ReadInt64LittleEndian(d.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var b = d.AsSpan(Pos, n).ToArray(); Pos += n; return b; }
    public string Unicode(int chars) { var t = Encoding.Unicode.GetString(d, Pos, chars * 2); Pos += chars * 2; return t; }
    public string BVarchar() => Unicode(B());

    /// <summary>Reads TYPE_INFO and the value; returns the value and a SQL type name for it.</summary>
    public (object valor, string tipo) Valor() => Valor(Tipo(), false);

    /// <summary>TYPE_INFO: the type token, its length (or max length), precision and scale.</summary>
    public record TipoInfo(byte T, int Tamanho, byte Precisao, byte Escala);

    public TipoInfo Tipo()
    {
        byte t = B();
        int fixo = t switch { 0x30 => 1, 0x32 => 1, 0x34 => 2, 0x38 => 4, 0x7F => 8, 0x3B => 4, 0x3E => 8, 0x3A => 4, 0x3D => 8, 0x3C => 8, 0x7A => 4, 0x1F => 0, _ => -1 };
        if (fixo >= 0) return new(t, fixo, 0, 0);
        switch (t)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x6E: case 0x24: return new(t, B(), 0, 0);
            case 0x6A: case 0x6C: { int n = B(); byte p = B(), e = B(); return new(t, n, p, e); }
            case 0x28: return new(t, 3, 0, 0);
            case 0x29: case 0x2A: case 0x2B: return new(t, 0, 0, B());
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: { int max = U16(); Bytes(5); return new(t, max, 0, 0); }
            case 0xA5: case 0xAD: return new(t, U16(), 0, 0);
            case 0x23: case 0x63: case 0x22: { int max = I32(); if (t != 0x22) Bytes(5); return new(t, max, 0, 0); }
        }
        throw new NotSupportedException($"tipo TDS 0x{t:X2}");
    }

    /// <summary>A value of the given type, as RPC parameters and bulk-load rows send it.</summary>
    public (object valor, string tipo) Valor(TipoInfo ti, bool linha)
    {
        byte t = ti.T;
        switch (t)
        {
            case 0x30: case 0x32: case 0x34: case 0x38: case 0x7F: case 0x3B: case 0x3E: case 0x3A: case 0x3D: case 0x3C: case 0x7A: case 0x1F:
                return Fixo(t, ti.Tamanho == 0 ? null : Bytes(ti.Tamanho));
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x6E: case 0x24:
                { int n = B(); if (n == 0) return (DBNull.Value, Nome(t, 0)); byte ft = t switch { 0x26 => n == 1 ? (byte)0x30 : n == 2 ? (byte)0x34 : n == 4 ? (byte)0x38 : (byte)0x7F, 0x68 => 0x32, 0x6D => n == 4 ? (byte)0x3B : (byte)0x3E, 0x6F => n == 4 ? (byte)0x3A : (byte)0x3D, 0x6E => n == 4 ? (byte)0x7A : (byte)0x3C, _ => 0x24 }; return Fixo(ft, Bytes(n)); }
            case 0x6A: case 0x6C:
                {
                    byte p = ti.Precisao, e = ti.Escala; int n = B();
                    if (n == 0) return (DBNull.Value, $"decimal({p},{e})");
                    bool pos = B() == 1; var mag = new BigInteger(Bytes(n - 1), true, false);
                    var v = (decimal)mag / Coluna.Pot(e);
                    return (pos ? v : -v, $"decimal({p},{e})");
                }
            case 0x28:
                { int n = B(); if (n == 0) return (DBNull.Value, "date"); var b = Bytes(3); return (new DateTime(1, 1, 1).AddDays(b[0] | b[1] << 8 | b[2] << 16), "date"); }
            case 0x29: case 0x2A: case 0x2B:
                {
                    byte esc = ti.Escala; int n = B(); if (n == 0) return (DBNull.Value, t == 0x29 ? "time" : "datetime");
                    int tl = n - (t == 0x29 ? 0 : 3) - (t == 0x2B ? 2 : 0);
                    var tb = new byte[8]; Array.Copy(Bytes(tl), tb, tl);
                    long ticks = BitConverter.ToInt64(tb); for (int i = esc; i < 7; i++) ticks *= 10;
                    if (t == 0x29) return (new TimeSpan(ticks), "time");
                    var db = Bytes(3); var dt = new DateTime(1, 1, 1).AddDays(db[0] | db[1] << 8 | db[2] << 16).AddTicks(ticks);
                    if (t == 0x2B) { short off = (short)U16(); dt = dt.AddMinutes(off); }
                    return (dt, "datetime");
                }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                {
                    bool texto = t != 0xA5 && t != 0xAD, uni = t == 0xE7 || t == 0xEF;
                    byte[] b;
                    if (ti.Tamanho == 0xFFFF) b = Plp();
                    else { int n = U16(); b = n == 0xFFFF ? null : Bytes(n); }
                    string nome = texto ? (uni ? "nvarchar(max)" : "varchar(max)") : "varbinary(max)";
                    if (b == null) return (DBNull.Value, nome);
                    return (texto ? (uni ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b)) : b, nome);
                }
            default:
                {
                    string nome = t == 0x22 ? "varbinary(max)" : "nvarchar(max)";
                    if (linha) { int ptr = B(); if (ptr == 0) return (DBNull.Value, nome); Bytes(ptr + 8); }
                    int n = I32();
                    if (n == -1) return (DBNull.Value, nome);
                    var b = Bytes(n);
                    return (t == 0x22 ? b : t == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b), nome);
                }
        }
    }

    byte[] Plp()
    {
        long total = I64(); if (total == -1) return null;
        var ms = new MemoryStream();
        while (true) { int n = I32(); if (n == 0) break; ms.Write(Bytes(n)); }
        return ms.ToArray();
    }

    static string Nome(byte t, int n) => t switch { 0x26 => "int", 0x68 => "bit", 0x6D => "float", 0x6F => "datetime", 0x6E => "money", _ => "uniqueidentifier" };

    static (object, string) Fixo(byte t, byte[] b)
    {
        switch (t)
        {
            case 0x1F: return (DBNull.Value, "int");
            case 0x30: return (b[0], "tinyint");
            case 0x32: return (b[0] != 0, "bit");
            case 0x34: return (BitConverter.ToInt16(b), "smallint");
            case 0x38: return (BitConverter.ToInt32(b), "int");
            case 0x7F: return (BitConverter.ToInt64(b), "bigint");
            case 0x3B: return ((double)BitConverter.ToSingle(b), "real");
            case 0x3E: return (BitConverter.ToDouble(b), "float");
            case 0x7A: return (BitConverter.ToInt32(b) / 10000m, "money");
            case 0x3C: return (((long)BitConverter.ToInt32(b) << 32 | BitConverter.ToUInt32(b, 4)) / 10000m, "money");
            case 0x3A: return (new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b)).AddMinutes(BitConverter.ToUInt16(b, 2)), "datetime");
            case 0x3D: return (new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0)), "datetime");
            default: return (new Guid(b), "uniqueidentifier");
        }
    }
}

// Stands in for SQL Server's sessions: the TCP listener on 127.0.0.1:1433 (and on this machine's
// own addresses), PRELOGIN (no encryption), LOGIN7 (any user and password; the database asked for
// must exist), and the SQL batch, RPC and transaction-manager requests of one connection, run
// through an Executor on one MariaDB connection.
using System.Net;
using System.Net.NetworkInformation;
using System.Net.Sockets;
using System.Text;
using MySqlConnector;

namespace SqlServer;

static class Servidor
{
    public const string Nome = "localhost";
    public static string Socket = Environment.GetEnvironmentVariable("SQLSERVER_SOCKET") ?? "/var/lib/mysql-sqlserver/mysqld.sock";
    static int spid = 50;

    public static string Conexao(string banco) =>
        $"Server={Socket};Protocol=Unix;User ID=root;Database={banco};Pooling=false;AllowUserVariables=true;" +
        "ConvertZeroDateTime=true;AllowZeroDateTime=false;DefaultCommandTimeout=0;CharacterSet=utf8mb4";

    static void Main(string[] args)
    {
        int porta = args.Length > 0 ? int.Parse(args[0]) : 1433;
        var l = new TcpListener(IPAddress.Loopback, porta);
        l.Start(100);
        // "localhost" may resolve to ::1 first
        try { var l6 = new TcpListener(IPAddress.IPv6Loopback, porta); l6.Start(100); new Thread(() => Aceitar(l6)) { IsBackground = true }.Start(); }
        catch (SocketException) { }
        // and on this machine's own network addresses: the programs also name a PC's server by the
        // PC's name (the settings program, 014), which Mono resolves to those addresses
        foreach (var a in NetworkInterface.GetAllNetworkInterfaces().SelectMany(n => n.GetIPProperties().UnicastAddresses)
                     .Select(u => u.Address).Where(a => a.AddressFamily == AddressFamily.InterNetwork && !IPAddress.IsLoopback(a)))
            try { var la = new TcpListener(a, porta); la.Start(100); new Thread(() => Aceitar(la)) { IsBackground = true }.Start(); }
            catch (SocketException) { }
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{porta}, MariaDB at {Socket}");
        Aceitar(l);
    }

    static void Aceitar(TcpListener l)
    {
        while (true)
        {
            var c = l.AcceptTcpClient();
            int id = Interlocked.Increment(ref spid);
            new Thread(() => new Sessao(c, id).Rodar()) { IsBackground = true }.Start();
        }
    }
}

class Sessao
{
    readonly TcpClient cliente; readonly NetworkStream rede; readonly int spid;
    readonly TdsEscritor w = new();
    Executor ex;
    string bancoLogin;

    public Sessao(TcpClient c, int spid) { cliente = c; rede = c.GetStream(); this.spid = spid; c.NoDelay = true; }

    public void Rodar()
    {
        var r = new TdsLeitor(rede);
        try
        {
            while (r.Ler() is var (tipo, status, dados))
            {
                switch (tipo)
                {
                    case 0x12: PreLogin(); break;
                    case 0x10: if (!Login(dados)) return; break;
                    case 0x01: case 0x03: case 0x0E:
                        if ((status & 0x18) != 0) ex.Reiniciar(bancoLogin);
                        int ini = BitConverter.ToInt32(dados, 0);
                        try
                        {
                            if (tipo == 0x01) ex.Lote(Encoding.Unicode.GetString(dados, ini, dados.Length - ini));
                            else if (tipo == 0x03) Rpc(dados, ini);
                            else Transacao(dados, ini);
                        }
                        catch (Exception e) when (e is not IOException)
                        {
                            Console.WriteLine($"[{spid}] {e.Message}");
                            w.Mensagem(true, e is ErroSql x ? x.Numero : 50000, e is ErroSql y ? y.Classe : (byte)16, e.Message);
                            w.Done(0xFD, TdsEscritor.DoneErro, 0, 0);
                        }
                        w.Enviar(rede);
                        break;
                    case 0x07: ex.Carga(dados); w.Enviar(rede); break;
                    case 0x06: w.Done(0xFD, TdsEscritor.DoneAtencao, 0, 0); w.Enviar(rede); break;
                }
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Console.WriteLine($"[{spid}] {e}"); }
        finally { ex?.Dispose(); cliente.Close(); }
    }

    void PreLogin()
    {
        // VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS = off
        byte[][] dados = { new byte[] { 10, 50, 0x06, 0x40, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, BitConverter.GetBytes(spid), new byte[] { 0 } };
        int pos = dados.Length * 5 + 1;
        for (int i = 0; i < dados.Length; i++)
        {
            w.B((byte)i); w.B((byte)(pos >> 8)); w.B((byte)pos); w.B(0); w.B((byte)dados[i].Length);
            pos += dados[i].Length;
        }
        w.B(0xFF);
        foreach (var d in dados) w.Bytes(d);
        w.Enviar(rede);
    }

    bool Login(byte[] d)
    {
        string Campo(int off) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, off), BitConverter.ToUInt16(d, off + 2) * 2);
        uint versao = BitConverter.ToUInt32(d, 4);
        int pacote = BitConverter.ToInt32(d, 8);
        string usuario = Campo(40), banco = Campo(68);
        if (string.IsNullOrEmpty(banco)) banco = "master";
        w.TamanhoPacote = Math.Clamp(pacote, 512, 32767);
        var cn = new MySqlConnection(Servidor.Conexao(""));
        try
        {
            cn.Open();
            ex = new Executor(cn, w, spid);
            if (!ex.Existe(banco))
            {
                w.Mensagem(true, 4060, 11, $"Cannot open database \"{banco}\" requested by the login. The login failed.");
                w.Mensagem(true, 18456, 14, $"Login failed for user '{usuario}'.");
                w.Done(0xFD, TdsEscritor.DoneErro, 0, 0); w.Enviar(rede);
                return false;
            }
            ex.TrocarBanco(banco, false);
        }
        catch (MySqlException e)
        {
            Console.WriteLine($"[{spid}] MariaDB: {e.Message}");
            w.Mensagem(true, 18456, 14, $"Login failed for user '{usuario}'.");
            w.Done(0xFD, TdsEscritor.DoneErro, 0, 0); w.Enviar(rede);
            return false;
        }
        bancoLogin = ex.Banco;
        w.EnvChange(1, ex.Banco, "master");
        w.Mensagem(false, 5701, 0, $"Changed database context to '{ex.Banco}'.");
        w.EnvChangeBytes(7, TdsEscritor.Collation, Array.Empty<byte>());
        w.EnvChange(2, "us_english", "");
        w.EnvChange(4, w.TamanhoPacote.ToString(), "4096");
        var ack = new TdsEscritor();
        ack.B(1); ack.Bytes(BitConverter.GetBytes(versao).Reverse().ToArray());
        ack.BVarchar("Microsoft SQL Server"); ack.B(10); ack.B(50); ack.B(0x06); ack.B(0x40);
        w.B(0xAD); w.U16((int)ack.Buf.Length); w.Bytes(ack.Buf.ToArray());
        w.Done(0xFD, 0, 0, 0);
        w.Enviar(rede);
        return true;
    }

    void Rpc(byte[] d, int ini)
    {
        var p = new TdsParametros(d, ini);
        while (!p.Fim)
        {
            int len = p.U16();
            string nome = len == 0xFFFF ? ProcId(p.U16()) : p.Unicode(len);
            p.U16();
            var args = new List<Argumento>();
            while (!p.Fim && d[p.Pos] != 0x80 && d[p.Pos] != 0xFF)
            {
                var a = new Argumento { Nome = p.BVarchar() };
                a.Saida = (p.B() & 1) != 0;
                (a.Valor, a.Tipo) = p.Valor();
                args.Add(a);
            }
            ex.Rpc(nome, args);
            if (!p.Fim) p.B();
        }
    }

    static string ProcId(int id) => id switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", 15 => "sp_unprepare", _ => "sp_" + id };

    void Transacao(byte[] d, int ini)
    {
        var p = new TdsParametros(d, ini);
        int tipo = p.U16();
        switch (tipo)
        {
            case 5: ex.Comecar(p.B()); break;
            case 7: case 8:
                {
                    string nome = p.BVarchar(); bool nova = !p.Fim && p.B() != 0;
                    if (tipo == 7) ex.Confirmar(); else ex.Desfazer(nome);
                    if (nova) ex.Comecar(p.Fim ? 0 : p.B());
                    break;
                }
            case 9: ex.Salvar(p.BVarchar()); break;
        }
        w.Done(0xFD, 0, 0, 0);
    }
}

class Argumento
{
    public string Nome, Tipo;
    public object Valor;
    public bool Saida;
}

using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using Xunit;

// Config is read once per process, from the working folder: the tests share it and run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Integracoes.Tests
{
    /// <summary>
    /// The working folder the integration programs run in, as start prepares run/: C:/Ms/MisterChefNet
    /// with misterchefnet.ini and C:/Ms/dravedex with dravedex.ini pointing at the SQL Server
    /// stand-in's MISTERCHEFNET, a link for each spelling the code uses, the Brazilian regional
    /// settings. Made once per process; linked by the C# integration tests (025, 048, 058, 066, 068).
    /// </summary>
    static class Ambiente
    {
        public static readonly string Pasta = Path.Combine(Path.GetTempPath(), "Integracoes." + Guid.NewGuid().ToString("N"));
        public const string Senha = "segredo";
        static bool pronto;

        [DllImport("libc")]
        static extern int symlink(string alvo, string link);

        public static void Prepara(params string[] iniExtra)
        {
            Thread.CurrentThread.CurrentCulture = new CultureInfo("pt-BR");
            if (pronto) return;
            pronto = true;
            foreach (var pasta in new[] { "C:/Ms/MisterChefNet/Logs", "C:/Ms/dravedex", "C:/Ms/Spool", "C:/Ms/SelleRioNet" })
                Directory.CreateDirectory(Path.Combine(Pasta, pasta));
            symlink("C:", Path.Combine(Pasta, "c:"));
            foreach (var nome in new[] { "ms", "MS" }) symlink("Ms", Path.Combine(Pasta, "C:/" + nome));
            foreach (var nome in new[] { "misterchefnet", "Misterchefnet", "MISTERCHEFNET" }) symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" + nome));
            foreach (var nome in new[] { "sellerionet", "Sellerionet" }) symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/" + nome));
            foreach (var nome in new[] { "Dravedex", "DraveDex" }) symlink("dravedex", Path.Combine(Pasta, "C:/Ms/" + nome));
            foreach (var nome in new[] { "misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI" }) symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/" + nome));
            var rede = new[] { "Servidor=localhost", "Banco=MISTERCHEFNET", "Usuario=sa" };
            File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"), new[] { "[Rede]" }.Concat(rede).Concat(new[] { "[Rede Local]" }).Concat(rede)
                .Concat(new[] { "[Dados do Cliente]", "Loja=1", "[Geral]", "GravaLogErro=1" }).Concat(iniExtra));
            File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/dravedex/dravedex.ini"), new[] { "[Rede]", "Senha=" + Senha, "[Rede Local]", "Senha=" + Senha });
            Environment.CurrentDirectory = Pasta;
            try { new System.Net.Sockets.TcpClient("127.0.0.1", 1433).Close(); }
            catch (System.Net.Sockets.SocketException)
            {
                string script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SqlServer/service.sh"));
                Process.Start(new ProcessStartInfo("bash", "\"" + script + "\"") { UseShellExecute = false }).WaitForExit();
            }
        }

        public static void Consulta(string sql, params object[] valores)
        {
            using (var cn = new SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" + Senha + ";Pooling = false"))
            {
                cn.Open();
                var cmd = new SqlCommand(sql, cn);
                for (int i = 0; i < valores.Length; i++) cmd.Parameters.AddWithValue("@p" + i, valores[i]);
                cmd.ExecuteNonQuery();
            }
        }

        public static DataTable Tabela(string sql, params object[] valores)
        {
            using (var cn = new SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" + Senha + ";Pooling = false"))
            {
                cn.Open();
                var cmd = new SqlCommand(sql, cn);
                for (int i = 0; i < valores.Length; i++) cmd.Parameters.AddWithValue("@p" + i, valores[i]);
                var tabela = new DataTable();
                new SqlDataAdapter(cmd).Fill(tabela);
                return tabela;
            }
        }
    }
}

using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Xunit;

// Config is read once per process, from the working folder, so the tests share one and run one at
// a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace BLL.Tests
{
    /// <summary>
    /// The working folder the libraries run in, as start prepares run/: C:/Ms/MisterChefNet with
    /// misterchefnet.ini and C:/Ms/dravedex with dravedex.ini pointing at the SQL Server stand-in,
    /// a link for each spelling the code uses, the Brazilian regional settings.
    /// </summary>
    public static class Ambiente
    {
        public static readonly string Pasta = Path.Combine(Path.GetTempPath(), "BLL." + Guid.NewGuid().ToString("N"));
        public const string Senha = "segredo";
        private static bool pronto;

        [DllImport("libc")]
        private static extern int symlink(string alvo, string link);

        public static void Prepara()
        {
            Thread.CurrentThread.CurrentCulture = new CultureInfo("pt-BR");
            if (pronto) return;
            pronto = true;
            foreach (string d in new[] { "C:/Ms/MisterChefNet/PDV", "C:/Ms/SelleRioNet", "C:/Ms/dravedex" })
                Directory.CreateDirectory(Path.Combine(Pasta, d));
            symlink("C:", Path.Combine(Pasta, "c:"));
            foreach (string n in new[] { "ms", "MS" }) symlink("Ms", Path.Combine(Pasta, "C:/" + n));
            foreach (string n in new[] { "misterchefnet", "Misterchefnet", "MISTERCHEFNET" }) symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" + n));
            foreach (string n in new[] { "sellerionet", "Sellerionet" }) symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/" + n));
            foreach (string n in new[] { "Dravedex", "DraveDex" }) symlink("dravedex", Path.Combine(Pasta, "C:/Ms/" + n));
            foreach (string n in new[] { "misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI" }) symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/" + n));
            string rede = "Servidor=localhost\r\nBanco=MISTERCHEFNET\r\nUsuario=sa\r\n";
            File.WriteAllText(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"),
                "[Rede]\r\n" + rede + "[Rede Local]\r\n" + rede + "[Rede MDB]\r\nServidor=localhost\r\n[Dados do Cliente]\r\nLoja=1\r\n");
            File.WriteAllText(Path.Combine(Pasta, "C:/Ms/dravedex/dravedex.ini"), "[Rede]\r\nSenha=" + Senha + "\r\n[Rede Local]\r\nSenha=" + Senha + "\r\n");
            Environment.CurrentDirectory = Pasta;
            ServidorSql();
        }

        /// <summary>
        /// Starts the SQL Server stand-in (stubs/SqlServer/service.sh) when 127.0.0.1:1433 does not
        /// answer.
        /// </summary>
        private static void ServidorSql()
        {
            try
            {
                using (new TcpClient("127.0.0.1", 1433)) { }
            }
            catch (SocketException)
            {
                string script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SqlServer/service.sh"));
                using (Process p = Process.Start(new ProcessStartInfo("bash", "\"" + script + "\"") { UseShellExecute = false }))
                    p.WaitForExit();
            }
        }

        /// <summary>
        /// Runs acao and closes each message box it shows, as a user pressing OK; returns their
        /// texts.
        /// </summary>
        public static List<string> FechandoMensagens(Action acao)
        {
            var textos = new List<string>();
            using (var relogio = new System.Windows.Forms.Timer { Interval = 100 })
            {
                relogio.Tick += (s, e) =>
                {
                    foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    {
                        textos.Add(string.Join(" ", f.Controls.Cast<Control>().Select(c => c.Text)) + f.Text);
                        f.Close();
                    }
                };
                relogio.Start();
                acao();
            }
            return textos;
        }

        /// <summary>
        /// Runs SQL on the stand-in's MISTERCHEFNET (test set-up and checks).
        /// </summary>
        public static DataTable Consulta(string sql)
        {
            var tabela = new DataTable();
            using (var cn = new SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" + Senha + ";Pooling = false"))
            using (var da = new SqlDataAdapter(sql, cn))
                da.Fill(tabela);
            return tabela;
        }
    }
}

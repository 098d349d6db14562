using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Xunit;

// Config is read once per process, from the working folder: the tests share it and run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace NFe.Tests
{
    /// <summary>
    /// The working folder the screens run in, as start prepares run/: C:/Ms/MisterChefNet with
    /// misterchefnet.ini and C:/Ms/dravedex with dravedex.ini pointing at the SQL Server stand-in's
    /// MISTERCHEFNET, a link for each spelling the code uses, the Brazilian regional settings; the
    /// host's screens (TelasTalraRel) as the host joins them. Made once per process.
    /// </summary>
    static class Ambiente
    {
        public static readonly string Pasta = Path.Combine(Path.GetTempPath(), "NFe." + Guid.NewGuid().ToString("N"));
        const string Senha = "segredo";
        static bool pronto;

        [DllImport("libc")]
        static extern int symlink(string alvo, string link);

        public static void Prepara()
        {
            Thread.CurrentThread.CurrentCulture = new CultureInfo("pt-BR");
            if (pronto) return;
            pronto = true;
            foreach (var pasta in new[] { "C:/Ms/MisterChefNet/Logs", "C:/Ms/dravedex", "C:/Ms/Spool" })
                Directory.CreateDirectory(Path.Combine(Pasta, pasta));
            symlink("C:", Path.Combine(Pasta, "c:"));
            foreach (var nome in new[] { "ms", "MS" }) symlink("Ms", Path.Combine(Pasta, "C:/" + nome));
            foreach (var nome in new[] { "misterchefnet", "Misterchefnet", "MISTERCHEFNET" }) symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" + nome));
            foreach (var nome in new[] { "misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI" }) symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/" + nome));
            var rede = new[] { "Servidor=localhost", "Banco=MISTERCHEFNET", "Usuario=sa" };
            File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"), new[] { "[Rede]" }.Concat(rede).Concat(new[] { "[Rede Local]" }).Concat(rede)
                .Concat(new[] { "[Dados do Cliente]", "Loja=1" }));
            File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/dravedex/dravedex.ini"), new[] { "[Rede]", "Senha=" + Senha, "[Rede Local]", "Senha=" + Senha });
            Environment.CurrentDirectory = Pasta;
            try { new System.Net.Sockets.TcpClient("127.0.0.1", 1433).Close(); }
            catch (System.Net.Sockets.SocketException)
            {
                string script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/SqlServer/service.sh"));
                Process.Start(new ProcessStartInfo("bash", "\"" + script + "\"") { UseShellExecute = false }).WaitForExit();
            }
            Consulta("DELETE FROM [ImpressorasCodigos] WHERE [Modelo Impressora] = 'MECAF 402'; " +
                     "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora], [Expandido], [Normal], [Corte Total], [Corte Parcial], [Centralizado], [CentralizadoFim], [Negrito], [NegritoFim], [ExpandidoFim]) " +
                     "VALUES ('MECAF 402', '<E>', '<N>', 0, '<C>', '<CE>', '</CE>', '<B>', '</B>', '</E>')");
            NFe.Util.SessionMisterChef.ComCLS = new ClassesMisterChefNet.ClasseFuncoesGerais();
            NFe.Util.SessionMisterChef.TelasRetaguarda = new NFe.Util.TelasTalraRel();
        }

        public static void Consulta(string sql)
        {
            using (var cn = new SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" + Senha + ";Pooling = false"))
            {
                cn.Open();
                new SqlCommand(sql, cn).ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Shows the form modal and runs passos once it is up, then answers each message box it
        /// raises as a user closing it; returns the texts of the boxes.
        /// </summary>
        public static List<string> Mostrar(Form form, Action passos)
        {
            var textos = new List<string>();
            var relogio = new System.Windows.Forms.Timer { Interval = 200 };
            bool feito = false;
            relogio.Tick += (s, e) =>
            {
                if (!feito) { feito = true; form.BeginInvoke(passos); return; }
                foreach (var caixa in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList())
                {
                    textos.Add(string.Join(" ", caixa.Controls.Cast<Control>().Select(c => c.Text)) + string.Join("|", caixa.GetType().GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Where(x => x.FieldType == typeof(string)).Select(x => (string)x.GetValue(caixa))));
                    caixa.Close();
                }
                if (form.Visible && !Application.OpenForms.Cast<Form>().Any(f => f != form) && textos.Count > 0 && form.DialogResult == DialogResult.None) form.Close();
            };
            relogio.Start();
            try { form.ShowDialog(); } finally { relogio.Dispose(); }
            return textos;
        }

        public static T Campo<T>(object dono, string nome) => (T)dono.GetType().GetField(nome, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(dono);
    }
}

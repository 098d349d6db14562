using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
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
            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1";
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
        /// raises as a user closing it; each screen it opens is handed, in turn, to the next of
        /// telas; returns the texts of the boxes.
        /// </summary>
        public static List<string> Mostrar(Form form, Action passos, params Action<Form>[] telas)
        {
            var textos = new List<string>();
            var relogio = new System.Windows.Forms.Timer { Interval = 200 };
            bool feito = false, terminado = false;
            var atendidas = new List<Form>();
            relogio.Tick += (s, e) =>
            {
                if (!feito) { feito = true; form.BeginInvoke(new Action(() => { try { passos(); } catch (Exception ex) { textos.Add(ex.ToString()); } finally { terminado = true; } })); return; }
                // a screen that has set its DialogResult is closing itself (Mono closes it once its loop
                // runs again, which may come after this tick)
                foreach (var caixa in Application.OpenForms.Cast<Form>().Where(f => f != form && !atendidas.Contains(f) && f.DialogResult == DialogResult.None).ToList())
                {
                    // a screen the job opens (not a message box) is answered by the next of telas
                    if (!(caixa.GetType().Namespace ?? "").StartsWith("System.Windows.Forms") && atendidas.Count < telas.Length)
                    {
                        var tela = telas[atendidas.Count];
                        atendidas.Add(caixa);
                        caixa.BeginInvoke(new Action(() => { try { tela(caixa); } catch (Exception ex) { textos.Add(ex.ToString()); caixa.Dispose(); } }));
                        continue;
                    }
                    textos.Add(string.Join(" ", caixa.Controls.Cast<Control>().Select(c => c.Text)) + string.Join("|", caixa.GetType().GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Where(x => x.FieldType == typeof(string)).Select(x => (string)x.GetValue(caixa))));
                    caixa.Close();
                }
                if (terminado && form.Visible && !Application.OpenForms.Cast<Form>().Any(f => f != form) && textos.Count > 0 && form.DialogResult == DialogResult.None) form.Close();
            };
            relogio.Start();
            try { form.ShowDialog(); } finally { relogio.Dispose(); }
            return textos;
        }

        public static T Campo<T>(object dono, string nome) => (T)dono.GetType().GetField(nome, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(dono);

        /// <summary>
        /// A certificate of the test in the user's store, where the code picks it by name. Mono's
        /// store keeps only the certificate and finds its private key in the key container named
        /// after the hash of the certificate's signed part, so the key is put there first.
        /// </summary>
        public static X509Certificate2 CertificadoNoRepositorio()
        {
            for (int tentativa = 0; ; tentativa++)
            {
                X509Certificate2 certificado = global::Tests.Shared.TestCertificate.Make("Loja NFe " + Guid.NewGuid().ToString("N"));
                var chave = new RSACryptoServiceProvider(new CspParameters { KeyContainerName = ContainerDaChave(certificado) });
                chave.ImportParameters(((RSA)certificado.PrivateKey).ExportParameters(true));
                chave.PersistKeyInCsp = true;
                var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
                store.Open(OpenFlags.ReadWrite);
                store.Add(certificado);
                store.Close();
                if (RenroNex.Helpers.X509StoreHelper.ObterCertificado(certificado.SubjectName.Name).PrivateKey != null || tentativa == 5) return certificado;
                RemoverDoRepositorio(certificado);
            }
        }

        public static void RemoverDoRepositorio(X509Certificate2 certificado)
        {
            var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            store.Remove(certificado);
            store.Close();
            new RSACryptoServiceProvider(new CspParameters { KeyContainerName = ContainerDaChave(certificado) }) { PersistKeyInCsp = false }.Clear();
        }

        static string ContainerDaChave(X509Certificate2 certificado)
        {
            // the DER certificate is SEQUENCE { tbsCertificate, ... }: skip the outer header, take the first element
            byte[] der = certificado.RawData;
            int i = 1;
            Comprimento(der, ref i);
            int inicio = i++;
            int tamanho = Comprimento(der, ref i);
            byte[] tbs = der.Skip(inicio).Take(i - inicio + tamanho).ToArray();
            return BitConverter.ToString(SHA256.Create().ComputeHash(tbs)).Replace("-", "");
        }

        static int Comprimento(byte[] der, ref int i)
        {
            int b = der[i++], n = 0;
            if (b < 0x80) return b;
            for (int k = 0; k < (b & 0x7F); k++) n = n * 256 + der[i++];
            return n;
        }
    }
}

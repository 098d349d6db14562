using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using ImportadorFechamentoCaixa;
using Xunit;

// the tests change the process's working folder, which the test classes share
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ImportadorFechamentoCaixa.Tests
{
    public class SolicitacaoTests
    {
        [System.Runtime.InteropServices.DllImport("libc")]
        static extern int symlink(string alvo, string link);

        const string Banco = "Data Source=localhost;Initial Catalog=MISTERCHEFNET;User ID=sa;Password=;Pooling=false";

        static void Executar(string sql)
        {
            using (var conexao = new SqlConnection(Banco))
            using (var comando = new SqlCommand(sql, conexao))
            {
                conexao.Open();
                comando.ExecuteNonQuery();
            }
        }

        // the working folder as the importer's PC has it: the INI files pointing at the SQL Server
        // stand-in, each spelling of the folders the code names, the closings' folders, and the
        // importer's settings as its window leaves them between runs (not stopped)
        internal static string Pasta()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "solicitacao" + Guid.NewGuid().ToString("N"));
            string raiz = Path.Combine(pasta, "ftp");
            Directory.CreateDirectory(Path.Combine(pasta, "C:/Ms/SelleRioNet/Dados/Fechamentos/Recebidos/Solicitacao"));
            Directory.CreateDirectory(Path.Combine(raiz, "database"));
            Directory.CreateDirectory(Path.Combine(pasta, "C:/Ms/MisterChefNet"));
            Directory.CreateDirectory(Path.Combine(pasta, "C:/Ms/dravedex"));
            string rede = "Servidor=localhost\nBanco=MISTERCHEFNET\nUsuario=sa\n";
            string ini = "[Rede]\n" + rede + "[Rede Local]\n" + rede + "[Rede MDB]\nServidor=localhost\n[Dados do Cliente]\nLoja=1\n";
            foreach (string arquivoIni in new[] { "misterchefnet.ini", "Misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI" })
                File.WriteAllText(Path.Combine(pasta, "C:/Ms/MisterChefNet", arquivoIni), ini);
            File.WriteAllText(Path.Combine(pasta, "C:/Ms/dravedex/dravedex.ini"), "[Rede]\nSenha=\n[Rede Local]\nSenha=\n");
            File.WriteAllText(Path.Combine(pasta, "C:/Ms/MisterChefNet/Importacao.ini"), "[Geral]\nStop=0\n");
            symlink("C:", Path.Combine(pasta, "c:"));
            symlink("Ms", Path.Combine(pasta, "C:/ms"));
            symlink("MisterChefNet", Path.Combine(pasta, "C:/Ms/misterchefnet"));
            symlink("MisterChefNet", Path.Combine(pasta, "C:/Ms/Misterchefnet"));
            symlink("SelleRioNet", Path.Combine(pasta, "C:/Ms/sellerionet"));
            symlink("dravedex", Path.Combine(pasta, "C:/Ms/DraveDex"));
            return pasta;
        }

        // Imported in sequence, a store's closing No 7 when No 4 was the last received is
        // held back, and the store is asked for Nos 5 and 6: a request file each, sent to the
        // store's Solicitacao folder of the register in the head office's FTP database folder
        [Fact]
        public void FechamentoForaDeSequenciaPedeOsQueFaltam()
        {
            string pasta = Pasta(), raiz = Path.Combine(pasta, "ftp");
            Executar("DELETE FROM [Fechamentos Recebidos] WHERE [Loja] = 967; INSERT INTO [Fechamentos Recebidos] ([Loja], [Nº Caixa], [Nº Fechamento], [Nº Fechamento 2]) VALUES (967, 967, 4, 4)");
            // the import refuses while a register is open on this server: registers other tests
            // opened are closed
            Executar("UPDATE [Abertura Caixa] SET [Data/Hora Fechamento] = GETDATE() WHERE [Data/Hora Fechamento] IS NULL");
            int porta = 21000 + new Random().Next(5000);
            var ftp = Ftp.Servidor.Iniciar(raiz, porta, "loja", "s3nha");
            string anterior = Environment.CurrentDirectory;
            Environment.CurrentDirectory = pasta;
            try
            {
                string nome = "LJ0967CX967DT01022026No0007Per01";
                var fechamento = new FechamentoDTO { NomeArquivo = nome, NomeArquivoZip = nome + ".zip", NomeArquivoMDB = nome + ".mdb", Loja = "0967", NumeroCaixa = 967, NumeroFechamento = 7, Periodo = 1, DataFechamento = new DateTime(2026, 2, 1), Situacao = SituacaoEnum.Pendente };
                var importacao = new ImportacaoFechamento(DadosGerais.ComCls);
                importacao.ConfiguracaoFTP = new ConfiguracaoFTPDTO { Site = "127.0.0.1", Porta = porta.ToString(), Usuario = "loja", Senha = "s3nha", Diretorio = "96700001" };
                importacao.ForcarImportacaoSequencial = true;
                importacao.ImportarFechamentos(new List<FechamentoDTO> { fechamento });

                Assert.Equal(SituacaoEnum.Bloqueado, fechamento.Situacao);
                Assert.Equal("Falta a sequência de fechamento 5 à 6.", fechamento.MotivoSituacao);
                string pedidos = Path.Combine(raiz, "database", "96700001", "0967", "Solicitacao", "967");
                for (int i = 0; i < 100 && (!Directory.Exists(pedidos) || Directory.GetFiles(pedidos).Length < 2); i++) Thread.Sleep(100);
                Assert.Equal(new[] { "LJ0967CX967No5.txt", "LJ0967CX967No6.txt" }, Directory.GetFiles(pedidos).Select(Path.GetFileName).OrderBy(a => a));
                Assert.Equal("5", File.ReadAllText(Path.Combine(pedidos, "LJ0967CX967No5.txt")).Trim());
            }
            finally
            {
                Environment.CurrentDirectory = anterior;
                ftp.StopAsync(CancellationToken.None).Wait();
                Executar("DELETE FROM [Fechamentos Recebidos] WHERE [Loja] = 967");
            }
        }

        // The window takes its interval (minutes) and AutoStart from the importer's INI,
        // and at the timer's tick it fetches the closings on the head office's FTP (the [FTP] site
        // of the settings) and lists them
        [Fact]
        public void ImportacaoAutomaticaNoIntervaloDoIni()
        {
            string pasta = Pasta(), raiz = Path.Combine(pasta, "ftp");
            int porta = 21000 + new Random().Next(5000);
            File.AppendAllText(Path.Combine(pasta, "C:/Ms/dravedex/dravedex.ini"), "[FTP]\nSite=127.0.0.1:" + porta + "\nUsuario=loja\nSenha=s3nha\n");
            File.AppendAllText(Path.Combine(pasta, "C:/Ms/MisterChefNet/Importacao.ini"), "AutoStart=1\n[Tempo]\nMinutos=3\n");
            string nome = "LJ0968CX968DT01022026No0001Per01";
            using (var zip = new ICSharpCode.SharpZipLib.Zip.ZipOutputStream(File.Create(Path.Combine(raiz, "database", nome + ".zip"))))
            {
                zip.Password = "ZIP_PASSWORD_PLACEHOLDER";
                zip.PutNextEntry(new ICSharpCode.SharpZipLib.Zip.ZipEntry(nome + ".mdb"));
                zip.Write(new byte[] { 1, 2, 3 }, 0, 3);
            }
            var ftp = Ftp.Servidor.Iniciar(raiz, porta, "loja", "s3nha");
            string anterior = Environment.CurrentDirectory;
            // the window puts WinForms' synchronization context on the test's thread; xunit's own
            // is put back, or xunit's wait after the test is queued where no loop runs it
            SynchronizationContext contexto = SynchronizationContext.Current;
            Environment.CurrentDirectory = pasta;
            try
            {
                using (var tela = new frmImportacao())
                {
                    tela.Show();
                    var timer = (System.Windows.Forms.Timer)typeof(frmImportacao).GetField("timerImportacao", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(tela);
                    Assert.Equal(180000, timer.Interval);
                    Assert.True(timer.Enabled);
                    typeof(frmImportacao).GetMethod("timerImportacao_Tick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tela, new object[] { timer, EventArgs.Empty });
                    var grade = (System.Windows.Forms.DataGridView)typeof(frmImportacao).GetField("gridFechamentos", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(tela);
                    var fechamento = Assert.Single((List<FechamentoDTO>)grade.DataSource);
                    Assert.Equal(968, fechamento.NumeroCaixa);
                    Assert.False(File.Exists(Path.Combine(raiz, "database", nome + ".zip")));
                    Assert.True(timer.Enabled);
                }
            }
            finally
            {
                SynchronizationContext.SetSynchronizationContext(contexto);
                Environment.CurrentDirectory = anterior;
                ftp.StopAsync(CancellationToken.None).Wait();
            }
        }
    }
}

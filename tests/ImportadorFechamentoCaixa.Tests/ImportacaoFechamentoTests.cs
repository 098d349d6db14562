using System;
using System.IO;
using System.Linq;
using ICSharpCode.SharpZipLib.Zip;
using ImportadorFechamentoCaixa;
using Xunit;

namespace ImportadorFechamentoCaixa.Tests
{
    // The closing importer's C# half (047) behind its licence check (the FTP settings and the
    // licence's folder as its window takes them): the stores' closings are fetched from the head
    // office's FTP stand-in, deleted there, unpacked and listed by store, register and number.
    public class ImportacaoFechamentoTests
    {
        // A closing zip on the FTP is downloaded, removed there, unpacked and listed
        [Fact]
        public void FechamentoDoFtpEBaixadoDescompactadoEListado()
        {
            // the working folder as the importer's PC has it (SolicitacaoTests.Pasta)
            string pasta = SolicitacaoTests.Pasta();
            string raiz = Path.Combine(pasta, "ftp");
            string recebidos = Path.Combine(pasta, "C:/Ms/SelleRioNet/Dados/Fechamentos/Recebidos");
            Directory.CreateDirectory(Path.Combine(raiz, "database", "96700001"));
            // a made-up closing, zipped with the stores' password as the closing sender leaves it
            string nome = "LJ0001CX001DT01022026No0007Per01";
            using (ZipOutputStream zip = new ZipOutputStream(File.Create(Path.Combine(raiz, "database", "96700001", nome + ".zip"))))
            {
                zip.Password = "ZIP_PASSWORD_PLACEHOLDER";
                zip.PutNextEntry(new ZipEntry(nome + ".mdb"));
                byte[] dados = Enumerable.Range(0, 3000).Select(i => (byte)(i % 253)).ToArray();
                zip.Write(dados, 0, dados.Length);
            }
            File.WriteAllText(Path.Combine(raiz, "database", "96700001", "leia-me.txt"), "não é fechamento");
            int porta = 21000 + new Random().Next(5000);
            var ftp = Ftp.Servidor.Iniciar(raiz, porta, "loja", "s3nha");
            string anterior = Environment.CurrentDirectory;
            Environment.CurrentDirectory = pasta;
            try
            {
                var importacao = new ImportacaoFechamento(DadosGerais.ComCls);
                importacao.ConfiguracaoFTP = new ConfiguracaoFTPDTO { Site = "127.0.0.1:" + porta, Usuario = "loja", Senha = "s3nha", Diretorio = "96700001" };
                var fechamentos = importacao.BaixarArquivosFechamentos();

                var fechamento = Assert.Single(fechamentos);
                Assert.Equal("0001", fechamento.Loja);
                Assert.Equal(1, fechamento.NumeroCaixa);
                Assert.Equal(7, fechamento.NumeroFechamento);
                Assert.Equal(1, fechamento.Periodo);
                Assert.Equal(new DateTime(2026, 2, 1), fechamento.DataFechamento);
                Assert.False(fechamento.Complementar);
                Assert.False(File.Exists(Path.Combine(raiz, "database", "96700001", nome + ".zip")));
                Assert.True(File.Exists(Path.Combine(raiz, "database", "96700001", "leia-me.txt")));
                Assert.Equal(3000, new FileInfo(Path.Combine(recebidos, nome + ".mdb")).Length);
                Assert.False(File.Exists(Path.Combine(recebidos, nome + ".zip")));
            }
            finally
            {
                Environment.CurrentDirectory = anterior;
                ftp.StopAsync(System.Threading.CancellationToken.None).Wait();
            }
        }

        // With the inventory sheet kept and its updater running (it holds UpdateFLI.txt), the
        // import waits for the updater to pause (UpdateFLI_Parado.txt) before it goes on
        [Fact]
        public void ImportacaoAguardaPausaDaFolhaInventario()
        {
            string pasta = SolicitacaoTests.Pasta();
            Directory.CreateDirectory(Path.Combine(pasta, "C:/Ms/MisterChefNet/Uteis"));
            string anterior = Environment.CurrentDirectory;
            Environment.CurrentDirectory = pasta;
            int atualizador = 0;
            var aguardando = new System.Threading.ManualResetEventSlim();
            var importacao = new ImportacaoFechamento(DadosGerais.ComCls);
            importacao.ProgressChanged += (status, porcentagem) => { if (status.StartsWith("Aguardando")) aguardando.Set(); };
            var inventario = new System.Threading.Thread(() =>
            {
                try { typeof(ImportacaoFechamento).GetMethod("fazerInventario", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(importacao, null); }
                catch (System.Reflection.TargetInvocationException) { }
            }) { IsBackground = true };
            try
            {
                DadosGerais.Inventario = true;
                Assert.True(Util.File.tranca("c:\\ms\\misterchefnet\\Uteis\\UpdateFLI.txt", ref atualizador));
                inventario.Start();
                Assert.True(aguardando.Wait(30000));
                Assert.False(inventario.Join(2000));
            }
            finally
            {
                inventario.Interrupt();
                Util.File.destranca(atualizador);
                Environment.CurrentDirectory = anterior;
            }
        }
    }
}

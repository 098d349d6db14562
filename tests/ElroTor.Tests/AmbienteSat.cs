using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Net.Sockets;
using ElroTor.XML.Venda;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ElroTor.Tests
{
    /// <summary>
    /// Working folder of the tests (the C:\Ms\... folders and INI files the library reads, the SAT
    /// and printer stand-ins' files), its database on the SQL Server stand-in, and a SAT set up as
    /// a passed activation leaves it.
    /// </summary>
    public class AmbienteSat : IDisposable
    {
        public const string Dll = @"C:\SAT\SAT.dll";
        public const string CodigoAtivacao = "12345678";
        public const string Conexao = "Data Source=localhost;Initial Catalog=ElroTorTestes;User ID=sa;Password=sa;Pooling=false";
        public readonly string Pasta = Path.Combine(Path.GetTempPath(), "ElroTor" + Guid.NewGuid().ToString("N"));
        private readonly string _anterior = Environment.CurrentDirectory;

        public AmbienteSat()
        {
            Directory.CreateDirectory(Pasta);
            Environment.CurrentDirectory = Pasta;
            Directory.CreateDirectory("C:/Ms/Misterchefnet/SAT");
            string ini = "[Rede Local]\nServidor=localhost\nBanco=ElroTorTestes\nUsuario=sa\n[IMPRESSORA CAIXA]\nModelo=BEMATECH 4200 TH\nPorta=COM7\nAvanco=2\nCorte=1\n";
            foreach (string arquivo in new[] { "c:/ms/misterchefnet/misterchefnet.ini", "C:/MS/MISTERCHEFNET/MISTERCHEFNET.INI" })
            {
                Directory.CreateDirectory(Path.GetDirectoryName(arquivo));
                File.WriteAllText(arquivo, ini);
            }
            Banco();
            var retorno = new SatGenerico(Dll).AtivarSAT(new Ativacao { NumeroSessao = "999999", CodigoAtivacao = CodigoAtivacao, CnpjContribuinte = "11222333000181", SubComando = 1, UF = 35 });
            Assert.Equal("04000", retorno.CodigoRetorno);
        }

        public ConfiguracaoSat Configuracao()
        {
            var configuracao = new ConfiguracaoSat { CodigoAtivacao = CodigoAtivacao, StringConexao = Conexao, CaminhoBackupExtratos = "SAT/Backup/", CaminhoRetorno = "SAT/Retorno/", VersaoLayout = "0.07" };
            configuracao.Modelo.NomeDLL = Dll;
            return configuracao;
        }

        /// <summary>
        /// A sale of two units at 5.00 with PIS and COFINS by rate, paid with 20.00 in cash, built
        /// as CupomFiscalSAT builds it.
        /// </summary>
        public CFe Venda(ConfiguracaoSat configuracao, string cpf = "12345678909")
        {
            var cfe = new CFe(configuracao) { InfCFe = new InformacoesCFe { VersaoDadosEnt = "0.07" } };
            cfe.InfCFe.Ide.CNPJ = "16716114000172";
            cfe.InfCFe.Ide.AssinaturaAplicativoComercial = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT";
            cfe.InfCFe.Ide.NumeroCaixa = "001";
            cfe.InfCFe.Emitente = new IdentificacaoEmitente { CNPJ = "11222333000181", IE = "111111111111", IndicadorRateioDescontoSobreSubtotalISSQN = "S" };
            cfe.InfCFe.Destinatario = new IdentificacaoDestinatario { CPF = cpf };
            var det = new DetalhamentoProduto { NumeroItem = 1, Produto = new Produto { CodigoProduto = "1234", DescricaoProduto = "Refrigerante lata", NCM = "22021000", CFOP = "5102", UnidadeComercial = "UN", QuantidadeComercial = 2, ValorUnitarioComercializacao = 5, RegraCalculo = "T" } };
            det.Impostos = new Imposto { ICMS = new ICMS { ICMS00 = new ICMS00 { OrigemMercadoria = 0, CST = "00", AliquotaEfetivaImposto = 18 } } };
            det.Impostos.PIS = new PIS { PisAliq = new PisTributadoPelaAliquota { CST = "01", ValorBaseCalculo = 10, AliquotaPisPercentual = 0.0165m } };
            det.Impostos.Cofins = new Cofins { CofinsAliq = new CofinsTributadoPelaAliquota { CST = "01", ValorBaseCalculo = 10, AliquotaCofinsPercentual = 0.076m } };
            cfe.InfCFe.Detalhes = new System.Collections.Generic.List<DetalhamentoProduto> { det };
            cfe.InfCFe.Total = new ValoresTotaisCFe();
            var dinheiro = new MeioPagamento { ValorMeioPagamento = 20 };
            dinheiro.CodigoMeioPagamento = dinheiro.ObterCodigoMeioPagamentoPorDescricao("Dinheiro");
            cfe.InfCFe.Pgto = new InformacoesPagamentos { MeiosPagamentos = new System.Collections.Generic.List<MeioPagamento> { dinheiro } };
            return cfe;
        }

        public RetornoEnvioDadosVenda Vender(ConfiguracaoSat configuracao)
        {
            string xml = Venda(configuracao).GerarXmlEnvioVenda();
            return new SatGenerico(Dll).EnviarDadosVenda(new EnvioDadosVenda { CodigoAtivacao = CodigoAtivacao, NumeroSessao = configuracao.ObterNumeroSessao(Conexao), DadosVendaXML = File.ReadAllText(xml) });
        }

        /// <summary>
        /// The database the library reads: SAT return codes with their messages, and the session
        /// numbers, on the SQL Server stand-in (started when it does not answer).
        /// </summary>
        private static void Banco()
        {
            try { new TcpClient("127.0.0.1", 1433).Close(); }
            catch (SocketException)
            {
                string script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/SqlServer/service.sh"));
                Process.Start(new ProcessStartInfo("bash", "\"" + script + "\"") { UseShellExecute = false }).WaitForExit();
            }
            Executar("master", "CREATE DATABASE [ElroTorTestes]");
            Executar("ElroTorTestes", "CREATE TABLE [RetornosSAT] ([CodigoRetorno] varchar(5), [Mensagem] varchar(200), [Observacao] varchar(200), [Erro] bit)");
            Executar("ElroTorTestes", "CREATE TABLE [ErroSefazSAT] ([CodigoRetorno] varchar(5), [Mensagem] varchar(200))");
            Executar("ElroTorTestes", "CREATE TABLE [NumeroSessaoSat] ([NumeroSessao] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Data] datetime NULL)");
            Executar("ElroTorTestes", "CREATE PROCEDURE [NumeroSessaoSat_Obter] AS INSERT INTO [NumeroSessaoSat] ([Data]) VALUES (getdate()) SELECT MAX([NumeroSessao]) AS [NumeroSessao] FROM [NumeroSessaoSat]");
            Executar("ElroTorTestes", "DELETE FROM [RetornosSAT]");
            Executar("ElroTorTestes", "INSERT INTO [RetornosSAT] VALUES ('07002', 'Cupom não pode ser cancelado', 'Só a última venda pode ser cancelada', 1)");
        }

        /// <summary>
        /// Runs one statement; one that finds its object already made is left as it is.
        /// </summary>
        private static void Executar(string banco, string sql)
        {
            using (var cn = new SqlConnection(Conexao.Replace("ElroTorTestes", banco)))
            {
                cn.Open();
                try { new SqlCommand(sql, cn).ExecuteNonQuery(); }
                catch (SqlException ex) when (ex.Number == 1801 || ex.Number == 2714) { }
            }
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = _anterior;
            Directory.Delete(Pasta, true);
        }
    }
}

using System;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using Classes;
using Common;
using Xunit;

namespace Classes.Tests
{
    // The store's database (CLASSESLOJA, named in the INI) and the central one the service stand-in
    // answers from (CLASSESCENTRAL, AppSettings BancoDadosMaster), both on the SQL Server stand-in.
    public class Ambiente : IDisposable
    {
        public readonly string Pasta = Path.Combine(Path.GetTempPath(), "classes" + Guid.NewGuid().ToString("N"));
        readonly System.Net.HttpListener servico;

        [System.Runtime.InteropServices.DllImport("libc")]
        static extern int symlink(string alvo, string link);

        public Ambiente()
        {
            foreach (string banco in new[] { "CLASSESCENTRAL", "CLASSESLOJA" })
            {
                try { Sql("master", "CREATE DATABASE [" + banco + "]"); } catch (SqlException) { continue; }
                Sql(banco, "CREATE TABLE [Unidades] ([id] int IDENTITY(1,1) NOT NULL, [Código Loja] int NULL, [descricao] varchar(255) NULL, [unidade] varchar(100) NULL, CONSTRAINT [PK_Unidades] PRIMARY KEY ([id]))");
                Sql(banco, "CREATE TABLE [Estoque] ([Código Produto] float NULL, [Nome Produto] varchar(100) NULL, [Loja] int NULL)");
            }
            // as start lays run/ out: one folder per product, a link for each other spelling the code
            // uses (the core library makes misterchefnet.ini itself when it is missing)
            foreach (string pasta in new[] { "C:/Ms/SelleRioNet", "C:/Ms/MisterChefNet" })
                Directory.CreateDirectory(Path.Combine(Pasta, pasta));
            symlink("C:", Path.Combine(Pasta, "c:"));
            symlink("Ms", Path.Combine(Pasta, "C:/ms"));
            foreach (string nome in new[] { "Misterchefnet", "misterchefnet" }) symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" + nome));
            symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/sellerionet"));
            symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/misterchefnet.ini"));
            File.WriteAllText(Path.Combine(Pasta, "C:/Ms/SelleRioNet/AtualizaCardapio.ini"),
                "[Rede]\r\nServidor=localhost\r\nInstancia=\r\nUsuario=sa\r\nBanco=CLASSESLOJA\r\n[Rede Local]\r\nServidor=localhost\r\nInstancia=\r\nUsuario=sa\r\n[Rede MDB]\r\nInstancia=\r\n[Dados do Cliente]\r\nLoja=1\r\n");
            Environment.CurrentDirectory = Pasta;
            servico = ConsultasMaster.Servico.Iniciar("http://127.0.0.1:8731/", "localhost", Path.Combine(Pasta, "emails"));
        }

        public static void Sql(string banco, string sql, params object[] valores)
        {
            using (SqlConnection conexao = new SqlConnection("data source=localhost;database=" + banco + ";UID=sa;pwd=;Pooling=false"))
            using (SqlCommand comando = new SqlCommand(sql, conexao))
            {
                conexao.Open();
                for (int i = 0; i < valores.Length; i++) comando.Parameters.AddWithValue("@p" + i, valores[i]);
                comando.ExecuteNonQuery();
            }
        }

        public void Dispose()
        {
            servico.Stop();
            Environment.CurrentDirectory = Path.GetTempPath();
            Directory.Delete(Pasta, true);
        }
    }

    public class AtualizaCardapioTests : IClassFixture<Ambiente>
    {
        readonly Ambiente ambiente;
        public AtualizaCardapioTests(Ambiente ambiente) { this.ambiente = ambiente; }

        // As the store's updater copies a menu table: the columns of the local table, the rows of
        // the central one through the service, then inserts and updates in the local one.
        [Fact]
        public void CopiaDaCentralPreencheTabelaLocal()
        {
            int loja = 5000 + new Random().Next(4000);
            Ambiente.Sql("CLASSESCENTRAL", "INSERT INTO [Unidades] ([Código Loja], [descricao], [unidade]) VALUES (@p0, 'Quilo', @p1), (@p0, 'Litro', @p2)", loja, "KG" + loja, "LT" + loja);
            Ambiente.Sql("CLASSESLOJA", "INSERT INTO [Unidades] ([Código Loja], [descricao], [unidade]) VALUES (@p0, 'antiga', @p1)", loja, "KG" + loja);
            try
            {
                Tabela tabela = new Tabela() { Nome = "Unidades", CampoChave = "unidade", FlagLoja = false, CampoLoja = "[Loja]" };
                tabela.Colunas = DataBaseManager.RetornaColunasTabela(tabela.Nome, false);
                CopiaDadosWs copia = new CopiaDadosWs();
                tabela.DataTable = copia.CopiaDadoWS(tabela, null, "[Código Loja] = " + loja).Tables[0];
                Assert.Equal(2, tabela.DataTable.Rows.Count);

                var local = DataBaseManager.RetornaDataSet("SELECT * FROM [Unidades] WHERE [Código Loja] = " + loja);
                copia.InsereValoresDataSet(tabela, local, "1", tabela.Colunas, Funcoes.getCamposTabela(tabela.Nome, tabela.Colunas), true);

                var linhas = DataBaseManager.RetornaDataSet("SELECT [unidade], [descricao] FROM [Unidades] WHERE [Código Loja] = " + loja + " ORDER BY [unidade]").Tables[0].Rows;
                Assert.Equal(new[] { "KG" + loja + "=Quilo", "LT" + loja + "=Litro" }, linhas.Cast<System.Data.DataRow>().Select(r => r[0] + "=" + r[1]));
            }
            finally
            {
                Ambiente.Sql("CLASSESCENTRAL", "DELETE FROM [Unidades] WHERE [Código Loja] = @p0", loja);
                Ambiente.Sql("CLASSESLOJA", "DELETE FROM [Unidades] WHERE [Código Loja] = @p0", loja);
            }
        }

        // The store's menu version against the central one.
        // The versions compare by number: 2.9 is older than 2.10.
        [Fact]
        public void CardapioDaLojaMaisAntigoQueOCentralPedeAtualizacao()
        {
            Ambiente.Sql("CLASSESCENTRAL", "DELETE FROM [Estoque] WHERE [Código Produto] = 999999; INSERT INTO [Estoque] VALUES (999999, 'CARDAPIO 2.10', 1)");
            Ambiente.Sql("CLASSESLOJA", "DELETE FROM [Estoque] WHERE [Código Produto] = 999999; INSERT INTO [Estoque] VALUES (999999, 'CARDAPIO 2.9', 7), (999999, 'CARDAPIO 2.10', 8)");
            Assert.True(DataBaseManager.VerificaAtualizacaoCardapio("7"));
            Assert.False(DataBaseManager.VerificaAtualizacaoCardapio("8"));
            Assert.True(DataBaseManager.VerificaAtualizacaoCardapio("9"));
        }

        // After the backup the updater lists a table's columns inside its own transaction: the
        // transaction stays usable and the row written in it is kept at commit.
        [Fact]
        public void ColunasLidasNaTransacaoNaoDesfazemATransacao()
        {
            int loja = 5000 + new Random().Next(4000);
            bool backup = Parametros._backupCompleted;
            Parametros._backupCompleted = true;
            try
            {
                SqlConnection conexao = Conexao.OpenConnection();
                SqlTransaction trans = conexao.BeginTransaction();
                SqlCommand comando = new SqlCommand("INSERT INTO [Unidades] ([Código Loja], [descricao], [unidade]) VALUES (@loja, 'Quilo', 'KG')", conexao, trans);
                comando.Parameters.AddWithValue("@loja", loja);
                comando.ExecuteNonQuery();
                Assert.Equal(3, DataBaseManager.RetornaColunasTabela("Unidades", false, trans).Count);
                trans.Commit();
                Assert.Single(DataBaseManager.RetornaDataSet("SELECT * FROM [Unidades] WHERE [Código Loja] = " + loja).Tables[0].Rows);
            }
            finally
            {
                Conexao.CloseConnection();
                Parametros._backupCompleted = backup;
                Ambiente.Sql("CLASSESLOJA", "DELETE FROM [Unidades] WHERE [Código Loja] = @p0", loja);
            }
        }

        // A flag the central row leaves empty is copied as false, not as true.
        [Fact]
        public void FlagVaziaCopiadaComoFalsa()
        {
            Assert.Equal("0", Funcoes.FormatByType("BIT", ""));
        }

        // Support e-mailed after an update through the central service.
        // Behind the licence check: the licence it leaves in Parametros goes into the mail.
        [Fact]
        public void SuporteRecebeEmailDaAtualizacao()
        {
            Parametros._licencaMisterChef = new LicencaMisterChef() { cnpj = "12345678000199", razaoSocial = "LOJA TESTE LTDA", nomeFantasia = "LOJA TESTE", licenca = "L1", versaoPCMisterChef = "PC1" };
            Funcoes.EnviaEmailSuporte("2.10", "OK", "0:5", "1");
            string email = File.ReadAllText(Directory.GetFiles(Path.Combine(ambiente.Pasta, "emails")).Single());
            Assert.Contains("To: suporte@localhost", email);
            Assert.Contains("CNPJ: 12345678000199", email);
            Assert.Contains("Razão Social: LOJA TESTE LTDA", email);
        }

        [Fact]
        public void LicencaAusenteOuVencidaERecusada()
        {
            ExportCore core = new ExportCore();
            Assert.Equal("", core.ObtemArquivoLicenca());
            Assert.ThrowsAny<Exception>(() => core.ValidaLicenca(core.ObtemArquivoLicenca()));
            string vencida = "0001".PadRight(1330) + DateTime.Today.AddDays(-1).ToString("dd/MM/yyyy");
            Assert.ThrowsAny<Exception>(() => core.ValidaLicenca(vencida));
            string valida = "0001".PadRight(130) + "LOJA TESTE".PadRight(900) + "12345678000199".PadRight(300) + DateTime.Today.AddDays(1).ToString("dd/MM/yyyy");
            Assert.Equal("12345678000199", core.ValidaLicenca(valida).cnpj);
            Assert.Equal("LOJA TESTE", core.ValidaLicenca(valida).nomeFantasia);
        }
    }
}

using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using ClassesMisterChefNet;
using Xunit;

namespace Sped.Tests
{
    /// <summary>
    /// The EFD file of a store and month, from the suite's own tables (made from
    /// database/MISTERCHEFNET.sql) on the SQL Server stand-in.
    /// </summary>
    public class SpedFiscalTests
    {
        const string Conexao = "Data Source=localhost;Initial Catalog=SpedTestes;User ID=sa;Password=sa;Pooling=false";
        static readonly DateTime Inicio = new DateTime(2014, 3, 1), Fim = new DateTime(2014, 3, 31);

        public SpedFiscalTests()
        {
            try { new TcpClient("127.0.0.1", 1433).Close(); }
            catch (SocketException)
            {
                Process.Start(new ProcessStartInfo("bash", "\"" + Raiz("stubs/SqlServer/service.sh") + "\"") { UseShellExecute = false }).WaitForExit();
            }
            Executar("master", "CREATE DATABASE [SpedTestes]");
            string esquema = File.ReadAllText(Raiz("database/MISTERCHEFNET.sql"));
            foreach (string tabela in new[] { "Caixas em Uso", "Lojas", "Mapa Resumo", "ECF Log", "ECF Item Log", "Inventario" })
            {
                Executar("SpedTestes", Regex.Match(esquema, @"CREATE TABLE \[" + tabela + @"\] \(.*?\n\)", RegexOptions.Singleline).Value);
                Executar("SpedTestes", "DELETE FROM [" + tabela + "]");
            }
            Executar("SpedTestes", "INSERT INTO [Lojas] ([Código Loja], [NOME LOJA], [Razão Social], [CNPJ], [UF], [Inscrição Estadual], [IBGE Cidade]) VALUES (1, 'Loja Centro', 'Restaurante Centro Ltda', '11.222.333/0001-81', 'SP', '111.111.111.111', '3550308')");
            Executar("SpedTestes", "INSERT INTO [Mapa Resumo] ([Nº Serie ECF], [Nº ECF], [Modelo ECF], [Nº Loja], [Data Movimento], [CRZ], [CRO], [COO], [Totalizador Geral], [Venda Bruta], [TP 01], [Base Calculo TP 01]) VALUES ('BE0000001', 1, 'MP-4000 TH FI', 1, '2014-03-10', 15, 1, 120, 1500, '10,00', '1800', 10)");
            Executar("SpedTestes", "INSERT INTO [ECF Log] ([Nº Serie ECF], [Nº Loja], [DATA MOVIMENTO], [coo], [cupom fiscal], [Total Documento]) VALUES ('BE0000001', 1, '2014-03-10', 119, 1, 10)");
            Executar("SpedTestes", "INSERT INTO [ECF Item Log] ([Nº Serie ECF], [Nº Loja], [Data Movimento], [COO], [Numero Item], [Código Item], [Nome Item], [Unidade], [Quantidade], [Valor Liquido], [Tributo], [Aliquota], [CST], [CFOP]) VALUES ('BE0000001', 1, '2014-03-10', 119, 1, 1234, 'Refrigerante lata', 'un', 2, 10, 'T1800', 18, '000', '5102')");
        }

        [Fact]
        public void GerarEFD_EscreveOsBlocosDaLojaEDoEcf_ERecusaComCaixaAberto()
        {
            var filtros = new ClasseSpedFiscalFiltros { GerarC400 = true, GerarC405 = true, GerarC420 = true, GerarC425 = true, GerarC460 = true, GerarC470 = true, GerarC490 = true };
            string arquivo = Path.GetTempFileName();
            new Fiscal.SpedFiscal(Conexao, null, null, null).GerarEFD(arquivo, Inicio, Fim, 1, "A", filtros);

            string[] linhas = File.ReadAllLines(arquivo);
            Assert.Equal("|0000|008|0|01032014|31032014|Restaurante Centro Ltda|11222333000181||SP|111111111111|3550308|||A|1|", linhas[0]);
            Assert.Contains("|C405|10032014|1|15|120|1500,00|10,00|", linhas);
            Assert.Contains("|C420|01T1800|10,00|01||", linhas);
            Assert.Contains("|C490|000|5102|18,00|10,00|10,00|1,80||", linhas);
            Assert.Contains("|9900|C470|1|", linhas);
            Assert.Equal("|9999|" + linhas.Length + "|", linhas.Last());
            File.Delete(arquivo);

            Executar("SpedTestes", "INSERT INTO [Caixas em Uso] ([Data Caixa], [Numero Caixa], [Nome Caixa]) VALUES ('2014-03-31', 3, 'Frente')");
            var erro = Assert.Throws<Exception>(() => new Fiscal.SpedFiscal(Conexao, null, null, null).GerarEFD(arquivo, Inicio, Fim, 1, "A", filtros));
            Assert.Contains("3-Frente", erro.Message);
        }

        // accented names reach the file as written, in the ISO-8859-1 the EFD layout asks for
        [Fact]
        public void GerarEFD_GuardaOsAcentosDosNomes()
        {
            Executar("SpedTestes", "UPDATE [Lojas] SET [Razão Social] = 'Restaurante São João Ltda' WHERE [Código Loja] = 1");
            string arquivo = Path.GetTempFileName();
            new Fiscal.SpedFiscal(Conexao, null, null, null).GerarEFD(arquivo, Inicio, Fim, 1, "A", new ClasseSpedFiscalFiltros());

            string[] linhas = File.ReadAllLines(arquivo, Encoding.GetEncoding("ISO-8859-1"));
            File.Delete(arquivo);
            Assert.StartsWith("|0000|008|0|01032014|31032014|Restaurante São João Ltda|", linhas[0]);
        }

        static string Raiz(string caminho)
        {
            return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../", caminho));
        }

        static void Executar(string banco, string sql)
        {
            using (var cn = new SqlConnection(Conexao.Replace("SpedTestes", banco)))
            {
                cn.Open();
                try { new SqlCommand(sql, cn).ExecuteNonQuery(); }
                catch (SqlException ex) when (ex.Number == 1801 || ex.Number == 2714) { }
            }
        }
    }
}

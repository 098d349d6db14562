using System;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using Crypto;
using IntegracaoSocioTorcedor;
using Xunit;

namespace SocioTorcedor.Tests
{
    public class SocioTorcedorTests
    {
        const string Banco = "data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=;Pooling = false;";

        static void GravarCriptografado(string arquivo, params string[] linhas)
        {
            CryptoStreamWriterHelper writer = new CryptoStreamWriterHelper();
            writer.OpenFile(arquivo, false);
            foreach (string linha in linhas) writer.WriteLine(linha);
            writer.CloseFile();
        }

        static string Pasta()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "socio" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(pasta);
            return pasta;
        }

        // The day's lists downloaded
        // and decrypted, a member found by CPF and the product discounts computed.
        // The lists are fetched from the FTP stand-in's OUT into C:\ under the working folder, as
        // the program does, after the pending sales file went to IN.
        [Fact]
        public void ListasDoFtpSaoBaixadasEAssociadoPeloCpfTemDesconto()
        {
            string pasta = Pasta(), raiz = Path.Combine(pasta, "ftp"), saida = Path.Combine(pasta, "saida");
            Directory.CreateDirectory(Path.Combine(pasta, "C:"));
            Directory.CreateDirectory(Path.Combine(pasta, "listas"));
            Directory.CreateDirectory(saida);
            File.WriteAllText(Path.Combine(saida, "venda1.txt"), "linha da venda");
            int porta = 21000 + new Random().Next(5000);
            var ftp = Ftp.Servidor.Iniciar(raiz, porta, "loja", "s3nha");
            GravarCriptografado(Path.Combine(raiz, "OUT", "Associados.txt"), "11144477735|Clube A", "22233344405|Clube B");
            GravarCriptografado(Path.Combine(raiz, "OUT", "Produtos.txt"), "501|Camisa|0.15|P", "502|Boné|2.00|V");
            string anterior = Environment.CurrentDirectory;
            Environment.CurrentDirectory = pasta;
            // the lists' values are read as the stores' Brazilian Windows reads them
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("pt-BR");
            try
            {
                var config = new ConfigSocioTorcedor(true, false, Path.Combine(pasta, "listas"), "Associados.txt", "Produtos.txt",
                    "127.0.0.1", porta.ToString(), "loja", "s3nha", saida, "", "");
                var socio = new IntegracaoSocioTorcedor.SocioTorcedor();
                socio.IniciaSocioTorcedor(config);
                socio.CarregarArquivos();

                Assert.Equal("linha da venda", File.ReadAllText(Path.Combine(raiz, "IN", "venda1.txt")));
                Assert.False(File.Exists(Path.Combine(saida, "venda1.txt")));
                Assert.Equal("Clube B", socio.EncontrarAssociado(22233344405).NomeClube);
                Assert.Equal(0, socio.EncontrarAssociado(99999999999).Cpf);
                Assert.Equal(4.50m, socio.CalcularDescontoSocioTorcedor(501, 10.00m, 3));
                Assert.Equal(6.00m, socio.CalcularDescontoSocioTorcedor(502, 10.00m, 3));
                Assert.Equal(0m, socio.CalcularDescontoSocioTorcedor(999, 10.00m, 3));
            }
            finally
            {
                Environment.CurrentDirectory = anterior;
                ftp.StopAsync(System.Threading.CancellationToken.None).Wait();
            }
        }

        // A discount that leaves nothing to pay is refused
        [Fact]
        public void DescontoQueNaoDeixaValorAPagarERecusado()
        {
            var socio = new IntegracaoSocioTorcedor.SocioTorcedor();
            socio.Produtos.Add(new Produto { CodigoProduto = 1, Descricao = "Inteiro", ValorDesconto = 1m, TipoDesconto = TipoDesconto.Percentual });
            socio.Produtos.Add(new Produto { CodigoProduto = 2, Descricao = "Caro", ValorDesconto = 5m, TipoDesconto = TipoDesconto.Valor });
            Assert.Throws<ArgumentException>(() => socio.CalcularDescontoSocioTorcedor(1, 10m, 1));
            Assert.Throws<ArgumentException>(() => socio.CalcularDescontoSocioTorcedor(2, 5m, 1));
        }

        // The sales output file:
        // A table sale with member discounts on the SQL Server stand-in: its CPF is found and the
        // sales file written encrypted holds each discounted item.
        [Fact]
        public void VendaDaMesaGeraArquivoDeSaidaCriptografado()
        {
            string mesa = (800000 + new Random().Next(99999)).ToString(), saida = Pasta();
            Executar("INSERT INTO [Movimentação] (MESA, [Código Produto], [Nome Produto], Quantidade, [Preço], cpfSocioTorcedor, descontoSocioTorcedor) VALUES (@mesa, 501, 'Camisa', 2, 10, '11144477735', 3)", mesa);
            try
            {
                var socio = new IntegracaoSocioTorcedor.SocioTorcedor();
                socio.IniciaSocioTorcedor(new ConfigSocioTorcedor(true, false, saida, "", "", "", "", "", "", saida, "", ""));
                Assert.Equal("11144477735", socio.GetCpfSocioTorcedorVenda(Banco, mesa));

                var desconto = new DescontoLocal { CnpjLoja = "12345678000199", NumeroSerieEcf = "", NumeroCupomEcf = "55", Vendedor = "ANA", NumeroMesa = mesa, Cpf = "11144477735" };
                socio.GerarArquivoSaidaSocioTorcedor(Banco, Banco, false, desconto);

                string arquivo = Directory.GetFiles(saida, "12345678000199.*.txt").Single();
                var reader = new CryptoStreamReaderHelper();
                reader.OpenFile(arquivo, false);
                string linha = reader.ReadLine();
                Assert.Null(reader.ReadLine());
                reader.CloseFile();
                string[] campos = linha.Split('|');
                Assert.Equal(new[] { "Desconto", "12345678000199", "", "55" }, campos.Take(4));
                Assert.Equal(new[] { "ANA", mesa, "11144477735", "501", "Camisa", "2.000", "10.00", "3.00" }, campos.Skip(5));
            }
            finally
            {
                Executar("DELETE FROM [Movimentação] WHERE MESA = @mesa; DELETE FROM [Recebimentos] WHERE [Nº] = @mesa", mesa);
            }
        }

        static void Executar(string sql, string mesa)
        {
            using (SqlConnection conexao = new SqlConnection(Banco))
            using (SqlCommand comando = new SqlCommand(sql, conexao))
            {
                conexao.Open();
                comando.Parameters.AddWithValue("@mesa", mesa);
                comando.ExecuteNonQuery();
            }
        }
    }
}

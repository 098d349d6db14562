#region USINGS
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
#endregion USINGS

namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// Reads and records member discounts: table sales in [Movimentação], orders in [pedido_item].
    /// </summary>
    public class DAO
    {
        private readonly string _strCon;

        public DAO(string strCon)
        {
            _strCon = strCon;
        }

        /// <summary>
        /// The items with a member discount of the order (telaPedido) or of the member's table.
        /// </summary>
        public List<ProdutoVendido> GetDadosArquivoIntegracao(DescontoLocal desconto, bool telaPedido)
        {
            string sql = telaPedido
                ? "SELECT [Código Produto], [nome produto], Quantidade, PRECO, DescontoSocioTorcedor, DT_CRIACAO FROM [pedido_item] WHERE [Código] = @mesa AND DescontoSocioTorcedor > 0"
                : "SELECT [Código Produto], [Nome Produto], Quantidade, [Preço], descontoSocioTorcedor, [Data/Hora] FROM [Movimentação] WHERE MESA = @mesa AND cpfSocioTorcedor = @cpf AND descontoSocioTorcedor > 0";
            List<ProdutoVendido> produtos = new List<ProdutoVendido>();
            using (SqlConnection conexao = new SqlConnection(_strCon))
            using (SqlCommand comando = Comando(conexao, sql, desconto))
            using (SqlDataReader dr = comando.ExecuteReader())
            {
                while (dr.Read())
                {
                    produtos.Add(new ProdutoVendido
                    {
                        TipoRegistro = TipoRegistro.Desconto,
                        Desconto = desconto,
                        CodigoProduto = Convert.ToInt64(dr[0]),
                        Descricao = Convert.ToString(dr[1]),
                        Quantidade = Convert.ToDecimal(dr[2]),
                        Valor = Convert.ToDecimal(dr[3]),
                        ValorDesconto = Convert.ToDecimal(dr[4]),
                        DataVenda = dr.IsDBNull(5) ? DateTime.Now : dr.GetDateTime(5)
                    });
                }
            }
            return produtos;
        }

        public decimal GetDescontoSocioTorcedor(DescontoLocal desconto)
        {
            using (SqlConnection conexao = new SqlConnection(_strCon))
            using (SqlCommand comando = Comando(conexao, "SELECT ISNULL(SUM(descontoSocioTorcedor), 0) FROM [Movimentação] WHERE MESA = @mesa AND cpfSocioTorcedor = @cpf", desconto))
            {
                return Convert.ToDecimal(comando.ExecuteScalar());
            }
        }

        /// <summary>
        /// Records the table's member discount among the till's receipts.
        /// </summary>
        public void GravarDescontoSocioTorcedor(DescontoLocal desconto, decimal valorDesconto)
        {
            using (SqlConnection conexao = new SqlConnection(_strCon))
            using (SqlCommand comando = Comando(conexao, "INSERT INTO [Recebimentos] ([Data Operacao], [Operador], [Tipo Pagamento], [Nº], [descontoSocioTorcedor]) VALUES (GETDATE(), @vendedor, 'SOCIO TORCEDOR', @mesa, @desconto)", desconto))
            {
                comando.Parameters.AddWithValue("@desconto", valorDesconto);
                comando.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// The member CPF given on the table, or "" when none was.
        /// </summary>
        public string GetCpfVenda(string mesa)
        {
            using (SqlConnection conexao = new SqlConnection(_strCon))
            using (SqlCommand comando = Comando(conexao, "SELECT TOP 1 cpfSocioTorcedor FROM [Movimentação] WHERE MESA = @mesa AND cpfSocioTorcedor <> ''", new DescontoLocal { NumeroMesa = mesa }))
            {
                return Convert.ToString(comando.ExecuteScalar());
            }
        }

        private static SqlCommand Comando(SqlConnection conexao, string sql, DescontoLocal desconto)
        {
            conexao.Open();
            SqlCommand comando = new SqlCommand(sql, conexao);
            comando.Parameters.AddWithValue("@mesa", desconto.NumeroMesa);
            comando.Parameters.AddWithValue("@cpf", (object)desconto.Cpf ?? DBNull.Value);
            comando.Parameters.AddWithValue("@vendedor", (object)desconto.Vendedor ?? DBNull.Value);
            return comando;
        }
    }
}

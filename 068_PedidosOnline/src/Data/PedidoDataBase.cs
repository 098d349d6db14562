/*
 * Base for order data classes: each instance creates a CadastroData, and subclasses set m_Trans.
 * Its helpers run stored procedures on the shared main connection inside that transaction.
 */
using RenroNex.Extensions;
using PedidosOnline.Extensions;
using System.Data;
using System.Data.SqlClient;

namespace PedidosOnline.Data
{
    internal abstract class PedidoDataBase
    {
        protected SqlTransaction m_Trans;
        protected CadastroData m_CadastroData;

        public PedidoDataBase()
        {
            m_CadastroData = new CadastroData();
        }

        protected void AtualizarIdFracao(int numeroMesa, int contadorUnico, int idFracao)
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                // If m_Trans is null, the procedure runs outside any transaction.
                cmd.Transaction = m_Trans;
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "PedidosOnline_IdFracao_Update";

                cmd.Parameters.AdicionarParametro("@Mesa", numeroMesa);
                cmd.Parameters.AdicionarParametro("@ContadorUnico", contadorUnico);
                cmd.Parameters.AdicionarParametro("@IdFracao", idFracao);
                Conexao.GetInstance().ExecutaComando(cmd);
            }
        }

        protected int GerarSequenciaMesa()
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.Transaction = m_Trans;
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "Vendas_Inserir_Produto_Seleciona_Sequencia";

                // The scalar is converted to a string and then to an int; a null result throws at
                // ToString.
                return Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToInt();
            }
        }
    }
}

/*
 * Looks up an employee's login record through the stored procedure
 * "Funcionarios_Seleciona_Usuario", filtered by the given employee code and the store from
 * ClasseFuncoesGerais.ConfigLoja, and maps the result to a LoginDTO.
 */
using System.Data;
using System.Data.SqlClient;
using ClassesMisterChefNet;
using RenroNex.Extensions;
using PedidosOnline.Common;
using PedidosOnline.Extensions;

namespace PedidosOnline.Data
{
    class SegurancaData
    {
        private SqlTransaction m_Trans;
        public LoginDTO ObterLogin(int codigo)
        {
            LoginDTO retorno = null;
            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;
                command.CommandType = CommandType.StoredProcedure;
                command.CommandText = "Funcionarios_Seleciona_Usuario";
                command.Parameters.AdicionarParametro("@Codigo_Funcionario_1", codigo);
                command.Parameters.AdicionarParametro("@Loja_2", ClasseFuncoesGerais.ConfigLoja);

                DataSet dataset = Conexao.GetInstance().RetornaDataSet(command);
                // Returns null when the dataset is missing, has no tables, or its first table has
                // no rows; when several rows come back, only the first one is read.
                if (dataset != null && dataset.Tables.Count > 0 && dataset.Tables[0].Rows.Count > 0)
                {
                    // The employee code column is read as text and converted with ToInt, while the
                    // password is kept as its string form.
                    retorno = new LoginDTO()
                    {
                        Codigo = dataset.Tables[0].Rows[0]["Código Funcionário"].ToString().ToInt(),
                        Senha = dataset.Tables[0].Rows[0]["Senha"].ToString()
                    };
                }
            }
            return retorno;
        }
    }
}

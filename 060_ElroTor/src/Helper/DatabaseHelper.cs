/*
 * Reads SAT return and error tables from SQL Server and reseeds the session-number identity,
 * opening a fresh connection for every call. Public methods hand a SQL string to GetDataTable or
 * ExecutaComando, which both build their connection through GetConnection. GetConnection reads
 * server, instance, database, user and password from an ini file and joins server and instance
 * through TestarInstancia.
 */
using RenroNex.Extensions;
using RenroNex.Helpers;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Text;

namespace ElroTor.Helper
{
    public class DatabaseHelper
    {
        public DataTable GetErrosSefazSAT()
        {
            return GetDataTable("SELECT * FROM [ErroSefazSAT]");
        }

        /// <summary>
        /// Only rows flagged Erro = 1 come back. A null code is sent as an empty string, so the
        /// query matches rows whose code is empty instead of failing.
        /// </summary>
        public DataTable GetRetornosSefazSAT(string codigoRetorno)
        {
            return GetDataTable(
                "SELECT * FROM [RetornosSAT] WHERE [CodigoRetorno] = @CodigoRetorno AND [Erro] = 1",
                new SqlParameter("@CodigoRetorno", codigoRetorno ?? "")
            );
        }

        /// <summary>
        /// Reseeds the NumeroSessaoSat identity to the current maximum plus 100, so new rows
        /// continue above the highest stored number.
        /// </summary>
        public void SetNumeroSessao()
        {
            StringBuilder sbSql = new StringBuilder();
            sbSql.AppendLine(" DECLARE @NumeroSessao INT ");
            sbSql.AppendLine(" SET @NumeroSessao = (SELECT MAX(NumeroSessao) + 100 FROM NumeroSessaoSat) ");
            sbSql.AppendLine(" DBCC CHECKIDENT ('NumeroSessaoSat', RESEED, @NumeroSessao) ");

            ExecutaComando(sbSql.ToString());
        }

        /// <summary>
        /// A server name that already contains a backslash is kept as is and the instance is
        /// ignored. Otherwise a non-empty instance is appended, e.g. PDV01 with SQLEXPRESS gives
        /// PDV01\SQLEXPRESS, and an empty instance leaves PDV01.
        /// </summary>
        private string TestarInstancia(string instancia, string servidor)
        {
            string vNomeServidor = servidor;

            if (vNomeServidor.Contains("\\"))
            {
                return vNomeServidor;
            }

            if (!string.IsNullOrEmpty(instancia))
            {
                vNomeServidor = servidor + "\\" + instancia;
            }

            return vNomeServidor;
        }

        /// <summary>
        /// Parameters are attached to the adapter's select command, and an empty params list adds
        /// none. The connection closes when the using block ends.
        /// </summary>
        private DataTable GetDataTable(string sql, params SqlParameter[] parametros)
        {
            DataTable retorno = new DataTable();

            using (SqlConnection conn = GetConnection())
            {
                conn.Open();
                using (SqlDataAdapter adapter = new SqlDataAdapter(sql, conn))
                {
                    if (parametros != null)
                        adapter.SelectCommand.Parameters.AddRange(parametros);

                    adapter.Fill(retorno);
                }
            }

            return retorno;
        }

        /// <summary>
        /// Runs the SQL as one text batch and ignores the affected-row count, so success means only
        /// that no exception was thrown.
        /// </summary>
        private void ExecutaComando(string sql)
        {
            using (SqlConnection conn = GetConnection())
            {
                conn.Open();
                using (SqlCommand cmd = new SqlCommand(sql, conn))
                {
                    cmd.CommandType = CommandType.Text;
                    int ret = cmd.ExecuteNonQuery();
                }
            }
        }

        /// <summary>
        /// Builds a new connection each time from the "Rede Local" section of the ini file. The
        /// defaults are this machine, SELLERIONET and sa.
        /// </summary>
        private SqlConnection GetConnection()
        {
            SqlConnectionStringBuilder strConn = new SqlConnectionStringBuilder();

            string pathIni = "c:\\ms\\misterchefnet\\misterchefnet.ini";

            string vInstancia = IniHelper.LerValorIni("Rede Local", "Instancia", "", pathIni);
            strConn.DataSource = TestarInstancia(vInstancia, IniHelper.LerValorIni("Rede Local", "Servidor", Environment.MachineName, pathIni));
            strConn.InitialCatalog = IniHelper.LerValorIni("Rede Local", "Banco", "SELLERIONET", pathIni);
            strConn.UserID = IniHelper.LerValorIni("Rede Local", "Usuario", "sa", pathIni);

            // An empty SenhaCripto falls back to a built-in password; any other value goes through
            // EncryptHelper.Decrypt first.
            string decryptSenha = IniHelper.LerValorIni("Rede Local", "SenhaCripto", "", pathIni);
            if (string.IsNullOrEmpty(decryptSenha))
                decryptSenha = "SENHA_PADRAO";
            else
                decryptSenha = EncryptHelper.Decrypt(decryptSenha);

            strConn.Password = decryptSenha; 
            
            return new SqlConnection(strConn.ConnectionString);
        }
    }
}

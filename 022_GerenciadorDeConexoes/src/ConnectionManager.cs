/*
 * Wraps one SqlConnection per instance and runs SQL through it, optionally inside a single shared
 * transaction. Every query method calls AbrirConexao first, so callers never have to open the
 * connection themselves. Each command is bound to _transacao, which is null outside a transaction.
 * IniciarTrancacao opens the connection and begins the transaction, and CommitTransacao or
 * RollbackTransacao ends it and clears the field. Closing is left to the caller, through the
 * fecharConexao flag, FecharConexao, or disposing the reader from GetDataReader.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;

namespace GerenciadorDeConexoes
{
    [Serializable]
    public class ConnectionManager
    {
        public readonly string ConnectionString;
        private SqlConnection _conn;
        /// <summary>
        /// Set by IniciarTrancacao and reset to null by commit or rollback. Every command built
        /// here is given this value, so its statements join the open transaction when one exists.
        /// </summary>
        private SqlTransaction _transacao;

        public ConnectionManager()
        {
            // Reads the connection string from the shared configuration instead of taking it from
            // the caller.
            ConnectionString = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados;
            _conn = new SqlConnection(ConnectionString);
        }

        public ConnectionManager(string connectionString)
        {
            ConnectionString = connectionString;
            _conn = new SqlConnection(ConnectionString);
        }

        public void AbrirConexao()
        {
            // The state check makes the repeated calls from the query methods harmless; any state
            // other than Open leads to an Open call.
            if (_conn.State != ConnectionState.Open)
            {
                _conn.Open();
            }
        }

        public void FecharConexao()
        {
            if (_conn.State != ConnectionState.Closed)
            {
                _conn.Close();
            }
        }

        public void IniciarTrancacao()
        {
            AbrirConexao();
            // BeginTransaction needs an open connection, hence the AbrirConexao call first.
            // SqlConnection allows one transaction at a time, so a second call before commit or
            // rollback fails.
            _transacao = _conn.BeginTransaction();
        }

        public void RollbackTransacao()
        {
            if (_transacao != null)
            {
                _transacao.Rollback();
            }
            // Cleared even when no transaction existed, so later commands run without one.
            _transacao = null;
        }

        public void CommitTransacao()
        {
            if (_transacao != null)
            {
                _transacao.Commit();
            }

            _transacao = null;
        }

        public SqlDataReader GetDataReader(string sql, List<SqlParameter> parametros = null)
        {
            AbrirConexao();
            SqlCommand comando = new SqlCommand(sql, _conn);
            comando.Transaction = _transacao;

            if (parametros != null)
            {
                foreach (SqlParameter parametro in parametros)
                {
                    comando.Parameters.Add(parametro);
                }
            }

            // With CloseConnection, disposing the reader also closes _conn; the next method call
            // reopens it through AbrirConexao. Until then the connection is busy with this reader.
            SqlDataReader dr = comando.ExecuteReader(CommandBehavior.CloseConnection);

            return dr;
        }

        public void ExecutarComando(string sql, List<SqlParameter> parametros, bool fecharConexao = false)
        {
            AbrirConexao();

            // Before the caller's SQL runs, the same command creates the temp table named here if
            // the session lacks it. As a # table, it exists per connection session.
            string ComandoD = " IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1)) ";

            SqlCommand comando = new SqlCommand(ComandoD, _conn);
            comando.Transaction = _transacao;
            comando.ExecuteNonQuery();

            // Reusing the command keeps its connection and transaction; only the text changes, and
            // the caller's parameters are added.
            comando.CommandText = sql;
            if (parametros != null)
            {
                foreach (SqlParameter parametro in parametros)
                {
                    comando.Parameters.Add(parametro);
                }
            }

            comando.ExecuteNonQuery();

            if (fecharConexao)
            {
                this.FecharConexao();
            }
        }

        public int ExecutarEscalar(string sql, List<SqlParameter> parametros, bool fecharConexao)
        {
            AbrirConexao();
            int id = 0;

            string ComandoD = " IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1)) ";

            SqlCommand comando = new SqlCommand(ComandoD, _conn);
            comando.Transaction = _transacao;
            comando.ExecuteNonQuery();

            comando.CommandText = sql;
            if (parametros != null)
            {
                foreach (SqlParameter parametro in parametros)
                {
                    comando.Parameters.Add(parametro);
                }
            }

            SqlParameterCollection parameters = comando.Parameters;
            // An output parameter named @Id is added after the caller's parameters, so the SQL can
            // refer to @Id. The returned value comes from ExecuteScalar, not from this parameter.
            SqlParameter saidaParamObj = new SqlParameter();
            saidaParamObj.ParameterName = "@Id";
            saidaParamObj.Direction = ParameterDirection.Output;
            saidaParamObj.Value = id;
            parameters.Add(saidaParamObj);

            object resultado = comando.ExecuteScalar();
            // Reads the first column of the first row. DBNull gives 0, and no rows gives null,
            // which Convert.ToInt32 also turns into 0. A non-numeric value makes it throw.
            id = Convert.IsDBNull(resultado) ? 0 : Convert.ToInt32(resultado);

            if (fecharConexao)
            {
                this.FecharConexao();
            }

            return id;
        }

        public DataTable GetDataTable(string sql, List<SqlParameter> parametros, bool fecharConexao)
        {
            AbrirConexao();
            SqlCommand comando = new SqlCommand(sql, _conn);
            comando.Transaction = _transacao;

            if (parametros != null)
            {
                foreach (SqlParameter parametro in parametros)
                {
                    comando.Parameters.Add(parametro);
                }
            }

            SqlDataAdapter dataAdapter = new SqlDataAdapter(comando);
            DataTable tabela = new DataTable();
            // Fill runs over the connection already opened above and leaves it open, since it was
            // open before the call.
            dataAdapter.Fill(tabela);

            if (fecharConexao)
            {
                this.FecharConexao();
            }

            return tabela;
        }
    }
}

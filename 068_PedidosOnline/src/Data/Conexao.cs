/*
 * Wraps two SQL Server connections, a main one and a local one, built from configuration strings.
 * It hands out commands bound to them and runs those commands as a non-query, a DataSet fill or a
 * scalar call. Each run opens the command's connection only if it was closed, and closes it in
 * finally only in that case, so a connection the caller opened stays open. After a successful run
 * it logs the command text, with parameter values rendered as SQL literals by montarComando and
 * montarParametro, and then the elapsed time and row count. GetInstance lazily creates one shared
 * instance, and every command it creates uses that instance's connection objects.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using ClassesMisterChefNet.Configuracoes;

namespace PedidosOnline.Data
{
    internal class Conexao
    {
        /// <summary>
        /// Seconds set as CommandTimeout on every run; the constructor removes the "TimeOut=300"
        /// text from both connection strings.
        /// </summary>
        private const int TIMEOUT_PADRAO = 300;
        /// <summary>
        /// No fraction or offset is written, so a time of 13:05:09.750 is logged as 13:05:09.
        /// </summary>
        private const string DATETIME_FORMAT_ROUNDTRIP = "yyyy-MM-dd HH:mm:ss";
        SqlConnection m_Conn = null;
        SqlConnection m_ConnLocal = null;
        /// <summary>
        /// Set on the first GetInstance call and returned by every later one.
        /// </summary>
        static Conexao m_Conexao = null;

        public Conexao()
        {
            // Only the exact text "TimeOut=300" is removed; other casing or values stay in the
            // string.
            string conexaodados = Config.ConexaoDados.Replace("TimeOut=300", "");
            m_Conn = new SqlConnection(conexaodados);

            conexaodados = Config.ConexaoDadosLocal.Replace("TimeOut=300", "");
            m_ConnLocal = new SqlConnection(conexaodados);
        }

        /// <summary>
        /// The transaction must belong to cmd.Connection; the overload below leaves that already
        /// open connection open.
        /// </summary>
        public void ExecutaComando(SqlCommand cmd, SqlTransaction transaction)
        {
            cmd.Transaction = transaction;

            ExecutaComando(cmd);
        }

        /// <summary>
        /// Runs a non-query and logs it only on success; a failing statement is rethrown unlogged,
        /// and a connection opened here is closed either way.
        /// </summary>
        public void ExecutaComando(SqlCommand cmd)
        {
            // True only if this call opens the connection, so finally closes only a connection it
            // opened.
            bool abriuConexao = cmd.Connection.State == ConnectionState.Closed;
            try
            {
                if (abriuConexao)
                    cmd.Connection.Open();

                // Timing starts after the open, so the logged time excludes connecting.
                DateTime inicio = DateTime.Now;

                cmd.CommandTimeout = TIMEOUT_PADRAO;

                int rows = cmd.ExecuteNonQuery();

                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog(montarComando(cmd), true, false);
                // ExecuteNonQuery returns the number of affected rows, or -1 for statements that
                // affect none, and that number is logged here.
                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog("Tempo:" + (DateTime.Now.Subtract(inicio)).ToString() + ";Rows=" + rows + ";OK", false, true);
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (abriuConexao)
                    cmd.Connection.Close();
            }
        }

        public DataSet RetornaDataSet(SqlCommand cmd)
        {
            bool abriuConexao = cmd.Connection.State == ConnectionState.Closed;
            try
            {
                if (abriuConexao)
                    cmd.Connection.Open();

                DateTime inicio = DateTime.Now;

                DataSet ds = new DataSet();
                cmd.CommandTimeout = TIMEOUT_PADRAO;
                // The adapter is given an already open connection, so Fill leaves it open and the
                // finally block does the closing.
                SqlDataAdapter da = new SqlDataAdapter(cmd);

                da.Fill(ds);

                // Only the first result table is counted; if a batch returns several sets, the
                // others are not counted.
                int rows = 0;
                if (ds != null && ds.Tables.Count > 0)
                    rows = ds.Tables[0].Rows.Count;

                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog(montarComando(cmd), true, false);
                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog("Tempo:" + (DateTime.Now.Subtract(inicio)).ToString() + ";Rows=" + rows + ";OK", false, true);

                return ds;
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (abriuConexao)
                    cmd.Connection.Close();
            }
        }        

        public object ExecuteScalar(SqlCommand cmd)
        {
            bool abriuConexao = cmd.Connection.State == ConnectionState.Closed;
            try
            {
                if (abriuConexao)
                    cmd.Connection.Open();

                DateTime inicio = DateTime.Now;

                object obj = null;
                cmd.CommandTimeout = TIMEOUT_PADRAO;
                // Returns the first column of the first row, null when there are no rows, and
                // DBNull when that value is SQL NULL.
                obj = cmd.ExecuteScalar();

                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog(montarComando(cmd), true, false);
                ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog("Tempo:" + (DateTime.Now.Subtract(inicio)).ToString() + ";Rows=;OK", false, true);
        
                return obj;
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (abriuConexao)
                    cmd.Connection.Close();
            }
        }

        /// <summary>
        /// The default, false, picks the main connection.
        /// </summary>
        public SqlCommand CreateCommand(bool conexaoLocal = false)
        {
            if (!conexaoLocal)
                return m_Conn.CreateCommand();
            else
                return m_ConnLocal.CreateCommand();
        }

        private string montarComando(SqlCommand cmd)
        {
            // Produces text like "Proc @Mesa = 5,@Nome = 'O''Brien'". With no parameters, a
            // trailing space is still appended because the join is empty.
            StringBuilder sb = new StringBuilder(cmd.CommandText);

            if (cmd.Parameters != null)
            {
                sb.Append(" ");
                sb.Append(string.Join(",", cmd.Parameters.Cast<SqlParameter>().Select(a => montarParametro(a)).ToArray()));
            }

            return sb.ToString();
        }

        private string montarParametro(SqlParameter prm)
        {
            StringBuilder sb = new System.Text.StringBuilder();

            try
            {
                object value = prm.Value;

                sb.Append(prm.ParameterName);
                sb.Append(" = ");

                // Both a null value and DBNull are written as NULL.
                if (value == null || value == DBNull.Value)
                {
                    sb.Append("NULL");
                }
                else
                {
                    value = unboxNullable(value);

                    if (value is string || value is char || value is char[] || value is XElement || value is XDocument)
                    {
                        sb.Append('\'');
                        // Quotes are doubled, so O'Brien is logged as 'O''Brien'.
                        sb.Append(value.ToString().Replace("'", "''"));
                        sb.Append('\'');
                    }
                    else if (value is bool)
                    {
                        // true is written as 1, false as 0.
                        sb.Append(Convert.ToInt32(value));
                    }
                    else if (value is sbyte || value is byte || value is short || value is ushort || value is int || value is uint || value is long || value is ulong || value is float || value is double || value is decimal)
                    {
                        // The current culture may use a decimal comma, so 12,5 becomes 12.5.
                        sb.Append(value.ToString().Replace(",", "."));
                    }
                    else if (value is DateTime)
                    {
                        sb.Append('\'');
                        sb.Append(((DateTime)value).ToString(DATETIME_FORMAT_ROUNDTRIP));
                        sb.Append('\'');
                    }
                    else if (value is DateTimeOffset)
                    {
                        sb.Append('\'');
                        sb.Append(((DateTimeOffset)value).ToString(DATETIME_FORMAT_ROUNDTRIP));
                        sb.Append('\'');
                    }
                    else if (value is Guid)
                    {
                        sb.Append('\'');
                        sb.Append(((Guid)value).ToString());
                        sb.Append('\'');
                    }
                    else if (value is byte[])
                    {
                        byte[] bytes = (byte[])value;

                        // An empty array is logged as NULL rather than as 0x.
                        if (bytes.Length == 0)
                        {
                            sb.Append("NULL");
                        }
                        else
                        {
                            sb.Append("0x");

                            for (int i = 0; i < bytes.Length; i++)
                            {
                                // Each byte becomes two lowercase hex digits, so {10, 255} gives
                                // 0x0aff.
                                sb.Append(bytes[i].ToString("x2"));
                            }
                        }
                    }
                    else
                    {
                        // Other types are logged with their type name in a SQL comment, followed
                        // by their ToString text quoted without escaping.
                        sb.Append("/* UNKNOWN DATATYPE: ");
                        sb.Append(value.GetType().ToString());
                        sb.Append(" */ '");
                        sb.Append(value.ToString());
                        sb.Append('\'');
                    }
                }
            }
            catch (Exception ex)
            {
                // Text already appended for this parameter is kept, and the exception is written
                // after it over several lines instead of being thrown.
                sb.AppendLine("/* Exception occurred while converting parameter: ");
                sb.AppendLine(ex.ToString());
                sb.AppendLine("*/");
            }

            return sb.ToString();
        }

        private object unboxNullable(object value)
        {
            Type t = value.GetType();

            if (t.IsGenericType && t.GetGenericTypeDefinition() == typeof(Nullable<>))
            {
                // If the runtime type is Nullable<T>, GetValueOrDefault is called through
                // reflection to get the underlying value.
                value = t.InvokeMember("GetValueOrDefault", System.Reflection.BindingFlags.InvokeMethod | System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public, null, value, null);
            }

            return value;
        }

        public static Conexao GetInstance()
        {
            if (m_Conexao == null)
                m_Conexao = new Conexao();

            return m_Conexao;
        }
    }
}

/*
 * Wraps one open SqlConnection, runs commands through it, and writes each executed command to the
 * log together with its elapsed time and affected or returned row count. ExecutaComando and
 * RetornaDataSet first run the command and then call montarComando, which uses montarParametro
 * (and unboxNullable) to render the SQL text followed by each parameter written as an SQL-style
 * literal.
 */
using System;
using System.Linq;
using System.Text;
using ClassesMisterChefNet.Configuracoes;
using System.Data.SqlClient;
using System.Data;
using System.Reflection;
using System.Xml.Linq;
using ClassesMisterChefNet;

namespace NFe.Data
{
    public class Conexao
    {
        private const string DATETIME_FORMAT_ROUNDTRIP = "yyyy-MM-dd HH:mm:ss";

        /// <summary>
        /// Created and opened by the constructor, so the connection is already open when any other
        /// member is reached.
        /// </summary>
        public SqlConnection m_conn;

        /// <summary>
        /// Uses the connection string from Config.ConexaoDados.
        /// </summary>
        public Conexao()
            :this(Config.ConexaoDados)
        {
        }

        /// <summary>
        /// Opens the connection immediately, so an invalid connection string or unreachable server
        /// makes the constructor throw.
        /// </summary>
        public Conexao(string conexao)
        {
            if (m_conn == null)
            {
                m_conn = new SqlConnection(conexao);
            }

            if (m_conn.State == System.Data.ConnectionState.Closed)
            {
                m_conn.Open();
            }
        }

        /// <summary>
        /// The command must already have its Connection set, because this method never attaches
        /// m_conn to it. If ExecuteNonQuery throws, nothing is logged.
        /// </summary>
        public void ExecutaComando(SqlCommand cmd)
        {
            DateTime inicio = DateTime.Now;
            int ret = cmd.ExecuteNonQuery();
            ClasseFuncoesGerais.GravaLog(montarComando(cmd), true, false);
            // ret is the value ExecuteNonQuery returns, written after the elapsed time, for
            // example "Tempo:00:00:00.0150000;Rows=3;OK".
            ClasseFuncoesGerais.GravaLog("Tempo:" + DateTime.Now.Subtract(inicio).ToString() + ";Rows=" + ret + ";OK", false, true);
        }

        /// <summary>
        /// Fill runs the command and loads every result set into the DataSet, but the logged row
        /// count comes from the first table only.
        /// </summary>
        public DataSet RetornaDataSet(SqlCommand cmd)
        {
            DateTime inicio = DateTime.Now;
            DataSet ds = new DataSet();
            SqlDataAdapter da= new SqlDataAdapter(cmd);
            da.Fill(ds);
            int ret = 0;

            if ((ds != null) && (ds.Tables.Count > 0))
                ret += ds.Tables[0].Rows.Count;

            ClasseFuncoesGerais.GravaLog(montarComando(cmd), true, false);
            ClasseFuncoesGerais.GravaLog("Tempo:" + DateTime.Now.Subtract(inicio).ToString() + ";Rows=" + ret + ";OK", false, true);

            return ds;
        }

        private string montarComando(SqlCommand cmd)
        {
            StringBuilder command = new StringBuilder(cmd.CommandText);

            if (cmd.Parameters != null)
            {
                command.Append(" ");
                command.Append(String.Join(",", cmd.Parameters
                            .Cast<SqlParameter>()
                            .Select(a => montarParametro(a))
                            .ToArray()));
            }
            return command.ToString();
        }

        /// <summary>
        /// Produces "name = literal". Any exception while formatting is caught and written into the
        /// text as an SQL block comment, so logging never stops the caller.
        /// </summary>
        private string montarParametro(SqlParameter prm)
        {
            StringBuilder sb = new StringBuilder();
            try
            {
                object value = prm.Value;
                sb.Append(prm.ParameterName);
                sb.Append(" = ");
                if ((value == null) || (value == DBNull.Value))
                {
                    sb.Append("NULL");
                }
                else
                {
                    value = unboxNullable(value);
                    if ((value is string) || (value is char) || (value is char[]) || (value is XElement) || (value is XDocument))
                    {
                        sb.Append('\'');
                        // Single quotes are doubled the way SQL escapes them, so O'Neil is written
                        // as 'O''Neil'.
                        sb.Append(value.ToString().Replace("'", "''"));
                        sb.Append('\'');
                    }
                    else if (value is bool)
                    {
                        // true is written as 1 and false as 0.
                        sb.Append(Convert.ToInt32(value));
                    }
                    else if ((value is SByte) || (value is Byte) || (value is Int16) || (value is UInt16) || (value is Int32) || (value is UInt32) || (value is Int64) || (value is UInt64) || (value is Single) || (value is Double) || (value is Decimal))
                    {
                        // Turns a comma decimal separator into a dot, so 1234,5 under a culture
                        // that uses commas is written as 1234.5.
                        sb.Append(value.ToString().Replace(",", "."));
                    }
                    else if (value is DateTime)
                    {
                        sb.Append('\'');
                        // The format holds whole seconds only, so any fraction of a second is left
                        // out of the log.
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
                        byte[] binaryDataValue = (byte[])value;
                        // An empty array is written as NULL, and a non-empty one as hex, so the
                        // bytes 0x0A and 0xFF become 0x0aff.
                        if (binaryDataValue.Length == 0)
                        {
                            sb.Append("NULL");
                        }
                        else
                        {
                            sb.Append("0x");
                            for (int i = 0; i < binaryDataValue.Length; i++)
                            {
                                sb.Append(binaryDataValue[i].ToString("x2"));
                            }
                        }
                    }
                    else
                    {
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
                sb.AppendLine("/* Exception occurred while converting parameter: ");
                sb.AppendLine(ex.ToString());
                sb.AppendLine("*/");
            }
            return sb.ToString();
        }

        /// <summary>
        /// When the runtime type is a closed Nullable&lt;T&gt;, GetValueOrDefault is called through
        /// reflection to get the underlying value. Any other value is returned as it is.
        /// </summary>
        private static object unboxNullable(object value)
        {
            Type valueType = value.GetType();
            if (valueType.IsGenericType && valueType.GetGenericTypeDefinition() == typeof(Nullable<>))
            {
                return valueType.InvokeMember("GetValueOrDefault", BindingFlags.Instance | BindingFlags.Public | BindingFlags.InvokeMethod, null, value, null);
            }
            return value;
        }
    }
}

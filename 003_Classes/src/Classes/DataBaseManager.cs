/*
 * Runs SQL text on the connection from Conexao.OpenConnection and returns affected rows, scalars,
 * DataSets or column metadata; RetornaDataSetMaster can instead send the query to the
 * consultasmasterSoapClient web service. Most methods have a twin that takes a SqlTransaction and
 * sets it on the command, and the twins differ mainly in whether they close the connection
 * afterward. Each command built here reads the optional CommandTimeOut setting the same way. Most
 * methods pass the query, elapsed time and status to Funcoes.AddSqlError and exceptions to
 * Funcoes.AddLogError. Higher-level helpers use RetornaDataSet and RetornaIdentityBanco to list
 * table columns, compare local and master column counts, and decide whether the local version in
 * Estoque is older than the master's.
 */
using System;
using System.Linq;
using System.Text;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Linq.Expressions;
using System.Configuration;
using AtualizaCardapio.ws_master;

namespace Classes
{
    public static class DataBaseManager
    {
        /// <summary>
        /// Runs a statement that returns no rows. Failures are logged and swallowed, so the caller
        /// cannot tell success from failure. The finally block closes the connection on both paths.
        /// </summary>
        public static void ExecutaComando(string query)
        {
            DateTime init_time = DateTime.Now;
            try
            {
                SqlCommand command = Classes.Conexao.OpenConnection().CreateCommand();
                command.CommandText = query;
                command.CommandType = CommandType.Text;
                string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                // CommandTimeout is in seconds and defaults to 5000 when the CommandTimeOut
                // setting is absent. A non-numeric setting makes int.Parse throw, and the catch
                // below logs it like a failed query.
                command.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
                var affectedRows = command.ExecuteNonQuery();
                DateTime final_time = DateTime.Now;
                TimeSpan ts = init_time - final_time;

                // The last argument is false because this is a local run, not the web path.
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, false);

                Debug.Print(affectedRows + " Rows affected(s) on command");

            }
            catch (Exception ex)
            {
                DateTime final_time = DateTime.Now;
                TimeSpan ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(ex);
            }
            finally
            {
                // Runs after the catch as well, so the connection is closed even when the command
                // failed.
                Conexao.CloseConnection();
            }
        }
        /// <summary>
        /// Transactional twin. It sets trans on the command, logs only failures and rethrows them
        /// so the error reaches the code that owns the transaction. It leaves the connection open
        /// for that transaction's later commands.
        /// </summary>
        public static void ExecutaComando(string query, SqlTransaction trans)
        {
            DateTime init_time = DateTime.Now;
            try
            {
                SqlCommand command = Classes.Conexao.OpenConnection().CreateCommand();
                command.CommandText = query;
                command.CommandType = CommandType.Text;

                string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                command.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
                // SqlClient refuses to run a command on a connection with an open local
                // transaction unless the command's Transaction is set to it.
                command.Transaction = trans;
                var affectedRows = command.ExecuteNonQuery();

            }
            catch (Exception ex)
            {
                DateTime final_time = DateTime.Now;
                TimeSpan ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(ex);
                throw;
            }
        }

        /// <summary>
        /// Returns the first column of the first row, or the initial empty string if anything
        /// fails. ExecuteScalar itself returns null when there are no rows and DBNull for a NULL
        /// value, so callers can get three different "no value" results. The connection is left
        /// open.
        /// </summary>
        public static object RetornScalar(string query)
        {
            object returnValue = "";
            DateTime init_time = DateTime.Now;
            try
            {
                try
                {
                    SqlCommand command = Classes.Conexao.OpenConnection().CreateCommand();
                    command.CommandText = query;
                    command.CommandType = CommandType.Text;
                    string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                    command.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
                    returnValue = command.ExecuteScalar();
                    command.Dispose();
                    DateTime final_time = DateTime.Now;
                    TimeSpan ts = init_time - final_time;

                    Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, false);

                }
                catch (Exception ex)
                {
                    DateTime final_time = DateTime.Now;
                    TimeSpan ts = init_time - final_time;

                    Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);

                    // The failing query text also goes to the debug output, next to the logged
                    // exception.
                    Debug.Print(query);
                    Funcoes.AddLogError(ex);
                }
            }
            catch (Exception ex)
            {
                // Reached only when the inner handler's own logging throws, because the inner
                // catch handles every exception from the command.
                DateTime final_time = DateTime.Now;
                TimeSpan ts = init_time - final_time;

                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Debug.Print(query);
                Funcoes.AddLogError(ex);
            }
                return returnValue;
        }

        /// <summary>
        /// Same as the overload above, but the command joins trans. Errors are logged and swallowed
        /// here rather than rethrown.
        /// </summary>
        public static object RetornScalar(string query, SqlTransaction trans)
        {

            object returnValue = "";
            DateTime init_time = DateTime.Now;
            try
            {
                try
                {
                    SqlCommand command = Conexao.OpenConnection().CreateCommand();
                    command.CommandText = query;
                    command.CommandType = CommandType.Text;
                    string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                    command.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
                    command.Transaction = trans;
                    returnValue = command.ExecuteScalar();
                    command.Dispose();
                    DateTime final_time = DateTime.Now;
                    TimeSpan ts = init_time - final_time;

                    Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, false);

                }
                catch (Exception ex)
                {
                    DateTime final_time = DateTime.Now;
                    TimeSpan ts = init_time - final_time;

                    Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);

                    Debug.Print(query);
                    Funcoes.AddLogError(ex);
                }
            }
            catch (Exception ex)
            {
                DateTime final_time = DateTime.Now;
                TimeSpan ts = init_time - final_time;

                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Debug.Print(query);
                Funcoes.AddLogError(ex);
            }
            return returnValue;
        }

        /// <summary>
        /// Returns the name of the identity column of a dbo table, or an empty string when the
        /// table has none or does not exist. A null name is sent as an empty string, which matches
        /// no table. There is no try/catch, so reader, timeout and setting-parse errors reach the
        /// caller. The connection is left open for the caller to close.
        /// </summary>
        public static string RetornaIdentityBanco(string tabela)
        {
            string IdentityNameColumn = "";

            SqlCommand comman = Conexao.OpenConnection().CreateCommand();
            // @tabela is a real parameter, so the table name needs no quote doubling here, unlike
            // the concatenated queries further down.
            string query = "SELECT COLUMN_NAME, TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = 'DBO' AND COLUMNPROPERTY(OBJECT_ID(TABLE_NAME), COLUMN_NAME, 'ISIDENTITY') = 1 AND TABLE_NAME=@tabela";

            comman.CommandText = query;
            comman.CommandType = CommandType.Text;
            comman.Parameters.AddWithValue("@tabela", tabela ?? "");
            string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
            comman.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
            // ExecuteReader is called without CommandBehavior.CloseConnection, so closing the
            // reader below leaves the connection open.
            SqlDataReader sdr = comman.ExecuteReader();

            // Only the first row is read; SQL Server allows at most one identity column per table.
            if (sdr.Read())
                IdentityNameColumn = sdr.GetString(0);

            sdr.Close();

            return IdentityNameColumn;
        }

        /// <summary>
        /// Transactional twin of the lookup above. The command joins trans, which SqlClient
        /// requires while that transaction is open on the connection.
        /// </summary>
        public static string RetornaIdentityBanco(string tabela, SqlTransaction trans)
        {
            string IdentityNameColumn = "";

            SqlCommand comman = Conexao.OpenConnection().CreateCommand();
            string query = "SELECT COLUMN_NAME, TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = 'DBO' AND " +
                "  COLUMNPROPERTY(OBJECT_ID(TABLE_NAME), COLUMN_NAME, 'ISIDENTITY') = 1 AND " +
                " TABLE_NAME=@tabela";

            comman.CommandText = query;
            comman.CommandType = CommandType.Text;
            comman.Transaction = trans;
            comman.Parameters.AddWithValue("@tabela", tabela ?? "");
            string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
            comman.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;
            SqlDataReader sdr = comman.ExecuteReader();

            if (sdr.Read())
                IdentityNameColumn = sdr.GetString(0);

            sdr.Close();

            return IdentityNameColumn;
        }

        /// <summary>
        /// Fills a new DataSet with every result set of query. On failure it logs the error and
        /// still returns that DataSet, which may then have no tables, so callers that index
        /// Tables[0] will throw in that case. The connection is not closed here.
        /// </summary>
        public static DataSet RetornaDataSet(string query)
        {
            DateTime init_time = DateTime.Now;
            TimeSpan ts;
            DataSet retDataSetSql = new DataSet();
            try
            {

                SqlCommand comman = Conexao.OpenConnection().CreateCommand();
                comman.CommandText = query;
                comman.CommandType = CommandType.Text;

                //cria um adaptador e manda executar o comando.
                SqlDataAdapter adapter = new SqlDataAdapter(comman);
                // The adapter wraps this same command object, so a timeout set after creating the
                // adapter still applies to Fill.
                string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                comman.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;

                // Fill leaves an already open connection open, and only opens and closes it itself
                // when it was closed.
                adapter.Fill(retDataSetSql);

                adapter.Dispose();
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, false);

            }
            catch (Exception exp)
            {
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(exp);
            }

            return retDataSetSql;
        }


        /// <summary>
        /// Transactional twin of RetornaDataSet; the only difference is trans on the command.
        /// </summary>
        public static DataSet RetornaDataSet(string query, SqlTransaction trans)
        {
            DateTime init_time = DateTime.Now;

            TimeSpan ts;
            DataSet retDataSetSql = new DataSet();
            try
            {

                SqlCommand comman = Conexao.OpenConnection().CreateCommand();
                comman.CommandText = query;
                comman.CommandType = CommandType.Text;
                comman.Transaction = trans;
                //cria um adaptador e manda executar o comando.
                SqlDataAdapter adapter = new SqlDataAdapter(comman);
                string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                comman.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;

                adapter.Fill(retDataSetSql);

                adapter.Dispose();

                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, false);
            }
            catch (Exception exp)
            {
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(exp);
            }

            return retDataSetSql;
        }

        /// <summary>
        /// Runs query on the master database through the web service when TemWeb is true, otherwise
        /// on the local connection. On the web path the database name comes from the
        /// BancoDadosMaster setting. If that setting is missing, the thrown exception is caught and
        /// logged like any other, and an empty DataSet with no tables is returned.
        /// </summary>
        public static DataSet RetornaDataSetMaster(string query, bool TemWeb, string tabela)
        {
            DataSet retDataSetSql = new DataSet();
            DateTime init_time = DateTime.Now;
            TimeSpan ts;
            string DBMaster;

            try
            {
                if (TemWeb)
                {
                    DBMaster = ConfigurationManager.AppSettings["BancoDadosMaster"];

                    if (DBMaster != null)
                    {
                        consultasmasterSoapClient objService = new consultasmasterSoapClient();
                        // The service gets the raw query text and the database name and returns a
                        // DataSet, which replaces the empty one created above.
                        retDataSetSql = objService.RetonaConsultaPeltebex(query, DBMaster);
                        objService.Close();
                        DateTime final_time = DateTime.Now;
                        ts = init_time - final_time;
                        // TemWeb is passed to the log so web runs and local runs are recorded
                        // differently.
                        Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, TemWeb);
                    }
                    else
                        throw new Exception("Arquivo de configuração inválido!\n\nFalta Configuração 'BancoDadosMaster' do tipo 'String'.");
                }
                else
                { 

                    // The local path is the same as RetornaDataSet, except that the connection is
                    // closed afterward.
                    SqlCommand comman = Conexao.OpenConnection().CreateCommand();
                    comman.CommandText = query;
                    comman.CommandType = CommandType.Text;

                    //cria um adaptador e manda executar o comando.
                    SqlDataAdapter adapter = new SqlDataAdapter(comman);
                    string commandTimeOut = ConfigurationManager.AppSettings["CommandTimeOut"];
                    comman.CommandTimeout = commandTimeOut != null ? int.Parse(commandTimeOut) : 5000;

                    adapter.Fill(retDataSetSql);
                    adapter.Dispose();
                    DateTime final_time = DateTime.Now;
                    ts = init_time - final_time;
                    Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.OK, TemWeb);
                }
            }
            catch (Exception exp)
            {
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, TemWeb);

                Funcoes.AddLogError(exp);

            }

            // The local connection is closed only on the local path; the web path never opened it.
            if (!TemWeb)
                Conexao.CloseConnection();
            return retDataSetSql;

        }

        /// <summary>
        /// Lists the columns of TableName from INFORMATION_SCHEMA, ordered by column name, as
        /// DataBaseFields. Each field holds its bracketed name, default, nullability, upper-cased
        /// data type, a running index and the table's bracketed identity column. With InserirChave
        /// false, the identity column is left out. The connection is closed at the end.
        /// </summary>
        public static ListDataBaseFields RetornaColunasTabela(string TableName, bool InserirChave)
        {
            ListDataBaseFields listFields = new ListDataBaseFields();
            // Single quotes are doubled, so a name such as O'Brien becomes O''Brien inside the SQL
            // literal.
            DataSet retDataSetFields = RetornaDataSet("SELECT * " +
                                                 "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                                 "ORDER BY COLUMN_NAME ");

            int index = 0;
            // For a table with no identity column this is "[]". That matches no column name, so
            // nothing is skipped below.
            string identityString = "[" + RetornaIdentityBanco(TableName) + "]";


            // Tables[0] throws if RetornaDataSet failed and returned a DataSet without tables.
            foreach (DataRow row in retDataSetFields.Tables[0].Rows)
            {
                DataBaseFields dbf = new DataBaseFields();
                // The ordinals follow INFORMATION_SCHEMA.COLUMNS: 3 is COLUMN_NAME, 5
                // COLUMN_DEFAULT, 6 IS_NULLABLE and 7 DATA_TYPE.
                dbf.columnName = "[" + row.ItemArray[3].ToString() + "]";
                dbf.columnDefault = row.ItemArray[5].ToString();
                dbf.isNullable = row.ItemArray[6].ToString();
                dbf.dataType = row.ItemArray[7].ToString().ToUpper();
                dbf.index = index;
                dbf.identity = identityString;
                // index advances only when a field is added, so indexes stay contiguous. Example:
                // for columns Codigo (identity), Nome and Preco with InserirChave false, Codigo is
                // skipped, Nome gets 0 and Preco gets 1.
                if (InserirChave)
                {
                    listFields.Add(dbf);
                    index++;
                }
                else
                {
                    // Both bracketed names are upper-cased, so [Codigo] and [CODIGO] count as the
                    // same column.
                    if (identityString.ToUpper() != dbf.columnName.ToUpper())
                    {
                        listFields.Add(dbf);
                        index++;
                    }
                }

            }

            // The list holds strings taken from the rows, so releasing the DataSet does not affect
            // it.
            retDataSetFields.Clear();
            retDataSetFields.Dispose();
            retDataSetFields = null;
            index = 0;
            // Closes the connection that RetornaDataSet and RetornaIdentityBanco left open.
            Conexao.CloseConnection();
            return listFields;
        }

        /// <summary>
        /// Transactional twin. Both lookups run inside trans, and the connection is closed only
        /// when trans is null.
        /// </summary>
        public static ListDataBaseFields RetornaColunasTabela(string TableName, bool InserirChave, SqlTransaction trans)
        {
            ListDataBaseFields listFields = new ListDataBaseFields();
            DataSet retDataSetFields = RetornaDataSet("SELECT * " +
                                                 "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                                 "ORDER BY COLUMN_NAME ", trans);

            int index = 0;
            string identityString = "[" + RetornaIdentityBanco(TableName, trans) + "]";
            foreach (DataRow row in retDataSetFields.Tables[0].Rows)
            {
                DataBaseFields dbf = new DataBaseFields();

                dbf.columnName = "[" + row.ItemArray[3].ToString() + "]";
                dbf.columnDefault = row.ItemArray[5].ToString();
                dbf.isNullable = row.ItemArray[6].ToString();
                dbf.dataType = row.ItemArray[7].ToString().ToUpper();
                dbf.index = index;
                dbf.identity = identityString;
                if (InserirChave)
                {
                    listFields.Add(dbf);
                    index++;
                }
                else
                {
                    if (identityString.ToUpper() != dbf.columnName.ToUpper())
                    {
                        listFields.Add(dbf);
                        index++;
                    }
                }
            }

            retDataSetFields.Clear();
            retDataSetFields.Dispose();
            retDataSetFields = null;
            index = 0;

            // Closing the connection while trans is active would roll the transaction back, so
            // that is left to the transaction's owner.
            if (trans == null)
                Conexao.CloseConnection();
            return listFields;
        }

        /// <summary>
        /// Reads the column names of TableName from the local database and from the master through
        /// the web service. It returns true when the master has at least as many columns as the
        /// local table. Example: master 12 and local 10 gives true; master 9 and local 10 gives
        /// false.
        /// </summary>
        public static bool ComparaSchemasBancoDados(string TableName)
        {

            DataSet retDataSchemaDataBase = new DataSet();
            DataSet retDataSchemaMaster = new DataSet();
            retDataSchemaDataBase = RetornaDataSet("SELECT COLUMN_NAME " +
                                                 "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                                 "ORDER BY COLUMN_NAME ");

            retDataSchemaMaster = RetornaDataSetMaster("SELECT COLUMN_NAME " +
                                            "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                            "ORDER BY COLUMN_NAME ", true, TableName);

            if (retDataSchemaDataBase.Tables.Equals(retDataSchemaMaster.Tables))
            {
                return true;
            }
            else
            {
                // Tables[0] requires both queries to have produced a table. If either one failed
                // and returned an empty DataSet, this indexing throws to the caller.
                if (retDataSchemaMaster.Tables[0].Rows.Count >= retDataSchemaDataBase.Tables[0].Rows.Count)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }

        }

        /// <summary>
        /// Transactional twin. Only the local column query joins trans; the master query still goes
        /// through the web service.
        /// </summary>
        public static bool ComparaSchemasBancoDados(string TableName, SqlTransaction trans)
        {
            DataSet retDataSchemaDataBase = new DataSet();
            DataSet retDataSchemaMaster = new DataSet();
            retDataSchemaDataBase = RetornaDataSet("SELECT COLUMN_NAME " +
                                                 "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                                 "ORDER BY COLUMN_NAME ", trans);

            retDataSchemaMaster = RetornaDataSetMaster("SELECT COLUMN_NAME " +
                                            "FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME ='" + (TableName ?? "").Replace("'", "''") + "' " +
                                            "ORDER BY COLUMN_NAME ", true, TableName);

            if (retDataSchemaDataBase.Tables.Equals(retDataSchemaMaster.Tables))
            {
                return true;
            }
            else
            {
                if (retDataSchemaMaster.Tables[0].Rows.Count >= retDataSchemaDataBase.Tables[0].Rows.Count)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }

        }

        /// <summary>
        /// Decides whether the local store's version is older than the master's. Each version is
        /// the last four characters of the product name in the Estoque row with product code
        /// 999999: the master's for Loja=1 through the web service, and the local one for loja on
        /// the local connection. Any failure is logged and yields false, including an unparsable
        /// version or a master result with no rows. The finally block closes the connection.
        /// </summary>
        public static bool VerificaAtualizacaoCardapio(string loja)
        {
            DateTime init_time = DateTime.Now;
            TimeSpan ts;
            bool isUpdate = false;
            ConfiguracoesIniciaisINI CInis = new ConfiguracoesIniciaisINI();
            // RIGHT(..., 4) keeps four characters, so a name ending in 1,25 yields the version
            // text 1,25.
            string query_cardapio_master = "SELECT RIGHT([Nome Produto], 4) AS [Versão Cardápio] FROM [Estoque] WHERE [Código Produto]=999999 AND Loja=1";
            try
            {
                DataSet ds = RetornaDataSetMaster(query_cardapio_master, true, "Versao");
                

                // A failed web call returns a DataSet with no tables, so the comparison is skipped
                // and the method returns false.
                if (ds.Tables.Count > 0)
                {
                    // Rows[0] throws when the master has no such row, and the catch below turns
                    // that into false.
                    string versaoCardapioMaster = ds.Tables[0].Rows[0].ItemArray[0].ToString();
                    //Montando o query para atualizar o cardapio atual
                    ds.Clear();
                    ds.Dispose();
                    ds = null;

                    var obj = new consultasmasterSoapClient();

                        // loja is placed in a quoted literal with its single quotes doubled.
                        string update_cardapio_atual = "SELECT RIGHT([Nome Produto], 4) AS [Versão Cardápio] FROM [Estoque] WHERE [Código Produto]=999999 AND Loja='" + (loja ?? "").Replace("'", "''") + "'";
                        DataSet ds1 = RetornaDataSet(update_cardapio_atual);
                        string versaoCardapioAtual = "";
                        // A store with no version row is treated as 0.0, so any parseable master
                        // version counts as newer.
                        if (ds1.Tables[0].Rows.Count > 0)
                            versaoCardapioAtual = ds1.Tables[0].Rows[0].ItemArray[0].ToString();
                        else
                            versaoCardapioAtual = "0.0";

                        // Commas become dots because Version only parses dot-separated numbers.
                        // For example, 1,25 becomes 1.25.
                        versaoCardapioAtual = versaoCardapioAtual.Replace(",", ".");
                        versaoCardapioMaster = versaoCardapioMaster.Replace(",", ".");

                        // Version compares each part as a number. So 1.9 is lower than 1.10
                        // because 9 < 10, and 1.20 is lower than 1.25. Non-numeric text makes the
                        // constructor throw, which the catch logs.
                        Version versaoA = new Version(versaoCardapioAtual);
                        Version versaoM = new Version(versaoCardapioMaster);

                        if (versaoA < versaoM)
                            isUpdate = true;

                        DateTime final_time = DateTime.Now;
                        ts = init_time - final_time;
                        string elapsedTime = Funcoes.GetElapsedTimeString(ts);
                        // Success is logged under the local query, with the elapsed time formatted
                        // by Funcoes.GetElapsedTimeString.
                        Funcoes.AddSqlError(update_cardapio_atual, elapsedTime, Funcoes.statusExecucaoCommand.OK, false);
                }
            }
            catch (Exception ex)
            {
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                // The error entry always names the master query, even when the local query or the
                // version parsing failed.
                Funcoes.AddSqlError(query_cardapio_master, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(ex);
            }
            finally
            {
                // Runs on every path, including when the master returned no tables and nothing
                // else ran.
                Conexao.CloseConnection();
            }
            return isUpdate;
        }

        /// <summary>
        /// Transactional variant. Only the local store query uses the transaction. The finally
        /// block closes the shared connection only when no transaction is given.
        /// </summary>
        public static bool VerificaAtualizacaoCardapio(string loja, SqlTransaction trans)
        {
            DateTime init_time = DateTime.Now;
            TimeSpan ts;
            bool isUpdate = false;
            ConfiguracoesIniciaisINI CInis = new ConfiguracoesIniciaisINI();
            string query_cardapio_master = "SELECT RIGHT([Nome Produto], 4) AS [Versão Cardápio] FROM [Estoque] WHERE [Código Produto]=999999 AND Loja=1";
            try
            {

                // The master version still comes through the web service, outside trans.
                DataSet ds = RetornaDataSetMaster(query_cardapio_master, true, "Versao");

                if (ds.Tables.Count > 0)
                {
                    string versaoCardapioMaster = ds.Tables[0].Rows[0].ItemArray[0].ToString();
                    //Montando o query para atualizar o cardapio atual
                    ds.Clear();
                    ds.Dispose();
                    ds = null;

                    var obj = new consultasmasterSoapClient();

                        string update_cardapio_atual = "SELECT RIGHT([Nome Produto], 4) AS [Versão Cardápio] FROM [Estoque] WHERE [Código Produto]=999999 AND Loja='" + (loja ?? "").Replace("'", "''") + "'";
                        // This local read is the only step that joins trans.
                        DataSet retDataSet = RetornaDataSet(update_cardapio_atual, trans);
                        string versaoCardapioAtual = "";
                        if (retDataSet.Tables[0].Rows.Count > 0)
                            versaoCardapioAtual = retDataSet.Tables[0].Rows[0].ItemArray[0].ToString();
                        else
                            versaoCardapioAtual = "0.0";

                        versaoCardapioAtual = versaoCardapioAtual.Replace(",", ".");
                        versaoCardapioMaster = versaoCardapioMaster.Replace(",", ".");


                        Version versaoA = new Version(versaoCardapioAtual);
                        Version versaoM = new Version(versaoCardapioMaster);

                        if (versaoA < versaoM)
                            isUpdate = true;

                        DateTime final_time = DateTime.Now;
                        ts = init_time - final_time;
                        string elapsedTime = Funcoes.GetElapsedTimeString(ts);
                        Funcoes.AddSqlError(update_cardapio_atual, elapsedTime, Funcoes.statusExecucaoCommand.OK, false);
                }
            }
            catch (Exception ex)
            {
                DateTime final_time = DateTime.Now;
                ts = init_time - final_time;
                Funcoes.AddSqlError(query_cardapio_master, ts.ToString(), Funcoes.statusExecucaoCommand.ERRO, false);
                Funcoes.AddLogError(ex);
            }
            finally
            {
                // Closing while trans is active would roll it back, so the connection is left open
                // for the transaction's owner.
                if (trans == null)
                    Conexao.CloseConnection();
            }
            return isUpdate;
        }


    }

}

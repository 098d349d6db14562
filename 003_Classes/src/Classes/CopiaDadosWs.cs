/*
 * Copies table data from a central database into a local one and reports progress through two
 * events. CopiaDadoWS builds a SELECT over the named table, filtered by a store condition, a
 * non-null key and, optionally, a date column, and returns the rows as a DataSet.
 * InsereValoresDataSet walks the rows of tab.DataTable and checks each against the local DataSet
 * with a filter from RetornaTermoConsulta. It sends either an UPDATE, using the columns listed in
 * app settings, or an INSERT through DataBaseManager.ExecutaComando. When tab.InserirChave is set,
 * each statement is wrapped in the identity toggles from DesativarIdentity and AtivarIdentity.
 */
#region [using]

using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.SqlTypes;
using System.Diagnostics;
using System.Linq;
using System.Text;

#endregion

namespace Classes
{
    public class CopiaDadosWs
    {
        /// <summary>
        /// Handler types for the progress and status events; each receives the shared argument
        /// instance held in the fields below.
        /// </summary>
        public delegate void OnChange(EventArgsProgressChanged e);
        public delegate void OnStatus(EventArgsCopiaDadosWS e);


        #region [Declarations]

        public event OnStatus OnStatusChanged;
        public event OnChange OnProgressChange;

        /// <summary>
        /// A single argument object is reused for every status raise, so a handler that keeps the
        /// reference sees its status text overwritten by later calls.
        /// </summary>
        EventArgsCopiaDadosWS _events;
        /// <summary>
        /// Reused the same way for every progress raise; maximum and progress are overwritten on
        /// each SetProgress call.
        /// </summary>
        EventArgsProgressChanged _eventProgress;
        DateTime? _dataAtualizacaoSelecionada = null;

        #endregion

        #region [Constructor]

        /// <summary>
        /// Construtor
        /// </summary>
        public CopiaDadosWs()
        {
            _events = new EventArgsCopiaDadosWS();
            _eventProgress = new EventArgsProgressChanged();
        }
        #endregion

        #region [Methods]

        /// <summary>
        /// Stores both values in the shared progress arguments before raising, so a handler always
        /// reads a consistent pair.
        /// </summary>
        private void SetProgress(int value, int max)
        {
            _eventProgress.maximum = max;
            _eventProgress.progress = value;
            // executar o evento
            OnProgressChange(_eventProgress);
        }
        /// <summary>
        /// Raises the status event only when a handler is attached; otherwise the text is not even
        /// stored.
        /// </summary>
        private void SetStatus(string status)
        {
            if (OnStatusChanged != null)
            {
                _events.status = status;
                OnStatusChanged(_events);
            }
        }

        /// <summary>
        /// Retorna o termo de consulta
        /// </summary>
        /// <param name="codigoBase">Codigo base</param>
        /// <param name="CodigoChave">Cdigo Chave</param>
        /// <param name="tabela">Tabela</param>
        /// <returns>String</returns>
        private string RetornaTermoConsulta(string codigoBase, string CodigoChave, string tabela, DataRow linhaDataSet, string lojaSelecionada)
        {
            // Builds a filter that serves two purposes: DataTable.Select on the local copy and the
            // WHERE clause of the generated UPDATE. CodigoChave goes in verbatim, so callers pass
            // it already formatted by Funcoes.FormatByType. For example, codigoBase "Código", key
            // 15, table "Estoque" and store 3 give "[Código] = 15 AND [LOJA]=3".
            string var_return = "";
            // The table name is compared in upper case, so "Estoque" and "ESTOQUE" take the same
            // branch.
            switch (tabela.ToUpper())
            {
                case "ESTOQUE":
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [LOJA]=" + lojaSelecionada;
                    break;
                case "GRUPO SUBGRUPO":
                    // Group rows are not unique by key alone, so the description at position 3 of
                    // the row also filters, with single quotes doubled to keep the literal valid.
                    var descricao = linhaDataSet.ItemArray[3].ToString();
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND GRUPO ='" + descricao.Replace("'", "''") + "' AND [LOJA]=" + lojaSelecionada;
                    break;
                case "ADICIONAIS":
                    // The product code at position 1 is inserted without quotes, so it must
                    // already be numeric text.
                    var codigoProduto = linhaDataSet.ItemArray[1].ToString();
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [Código Produto] = " + codigoProduto + " AND [LOJA]=" + lojaSelecionada;
                    break;
                case "COMPOSIÇÕES":
                    // Composition code is read from position 0 and likewise written unquoted.
                    var codigoComposicao = linhaDataSet.ItemArray[0].ToString();
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [Código Composição] = " + codigoComposicao + " AND [LOJA]=" + lojaSelecionada;
                    break;
                case "COMBO":
                    // The combo tables identify the store through CODIGOLOJA instead of LOJA.
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [CODIGOLOJA]=" + lojaSelecionada;
                    break;
                case "COMBOSUBGRUPO":
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [CODIGOLOJA]=" + lojaSelecionada;
                    break;
                case "COMBOESTOQUE":
                    var_return = "[" + codigoBase + "] = " + CodigoChave + " AND [CODIGOLOJA]=" + lojaSelecionada;
                    break;
                default:
                    // Any other table is matched on the key alone, with no store restriction.
                    var_return = "[" + codigoBase + "] = " + CodigoChave;
                    break;
            }
            return var_return;
        }

        /// <summary>
        /// Consulta os dados da tabela na central
        /// </summary>
        /// <param name="objTabela">Tabela a ser copiada</param>
        public DataSet CopiaDadoWS(Common.Tabela objTabela, DateTime? dataCardapio, string condicaoLoja)
        {
            // If anything below fails, the error is logged and this empty DataSet is returned, so
            // callers get no exception.
            DataSet dsLocalRetorno = new DataSet();

            bool exlcuirProdutosDesativados = false;
            try
            {

                SetStatus("Consultando " + objTabela.Nome + " da central...");

                StringBuilder sql = new StringBuilder();



                // Se cardapio confiurado para atualizar apenas alterações
                if (dataCardapio != null
                    && dataCardapio.HasValue
                   && !String.IsNullOrEmpty(objTabela.CampoFiltroData))
                {
                    //Prepara o sql
                    sql.Append(" SELECT ");
                    sql.Append(Funcoes.getCamposTabela(objTabela.Nome, objTabela.Colunas));

                    sql.Append(" FROM ");
                    sql.Append(" [" + objTabela.Nome + "] ");

                    sql.Append(" WHERE ");
                    // condicaoLoja is appended as raw SQL and followed by AND, so it must be a
                    // complete boolean predicate.
                    sql.Append(condicaoLoja);
                    sql.Append(" AND ");
                    sql.Append(" [" + objTabela.CampoChave + "] ");
                    sql.Append(" IS NOT NULL AND ");
                    // The date is written as a yyyy-MM-dd literal and compared with >=, so rows
                    // changed on that day are included.
                    sql.Append(objTabela.CampoFiltroData + " >= '" + dataCardapio.Value.ToString("yyyy-MM-dd") + "'");

                    // Parsed with the current culture, but either day/month order yields January
                    // 1, 2000.
                    var dataSelecionadaMultiIdioma = DateTime.Parse("01/01/2000 00:00:00");
                    // The product list is built only for the ESTOQUE table and only when the
                    // chosen date differs from the value parsed above.
                    exlcuirProdutosDesativados = ((objTabela.Nome.ToUpper() == "ESTOQUE") && (dataCardapio.Value != dataSelecionadaMultiIdioma));
                }
                else
                {
                    //Prepara o sql
                    sql.Append("SELECT ");
                    sql.Append(Funcoes.getCamposTabela(objTabela.Nome, objTabela.Colunas));
                    sql.Append(" FROM ");
                    sql.Append(" [" + objTabela.Nome + "] ");
                    sql.Append(" WHERE ");
                    sql.Append(condicaoLoja);
                    sql.Append(" AND [" + objTabela.CampoChave + "] ");
                    sql.Append(" IS NOT NULL ");
                }

                // Combo child tables are further restricted to combos updated since the date. This
                // depends only on dataCardapio, even when the table has no CampoFiltroData.
                if ((dataCardapio != null && dataCardapio.HasValue) && (objTabela.Nome.ToLower() == "comboestoque" || objTabela.Nome.ToLower() == "combosubgrupo"))
                {
                    sql.Append(" AND codigocombo in(SELECT codigo FROM combo WHERE DataAtualizacao >= '");
                    sql.Append(dataCardapio.Value.ToString("yyyy-MM-dd"));
                    sql.Append("')");
                }

                dsLocalRetorno = DataBaseManager.RetornaDataSetMaster(sql.ToString(), true, objTabela.Nome);

                if (exlcuirProdutosDesativados)
                {
                    // Replaces the shared list in Parametros on every qualifying call, so it holds
                    // only the products from this query.
                    Parametros._produtosAtualizados = new listProdutosAtualizados();
                    foreach (DataRow row in dsLocalRetorno.Tables[0].Rows)
                    {
                        var produto = new ProdutosAtualizado();
                        // Reads the code and description by position (22 and 95), so these values
                        // depend on the column order produced by getCamposTabela.
                        produto.codigoProduto = row.ItemArray[22].ToString();
                        produto.descricao = row.ItemArray[95].ToString();
                        Parametros._produtosAtualizados.Add(produto);
                    }
                }


            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
            }
            return dsLocalRetorno;
        }


        /// <summary>
        /// Retorna a versão do sistema registrada na base de dados
        /// </summary>
        /// <returns>object</returns>
        public object RetornaVersaoBase()
        {
            // Monta SQL Necessário
            var sql = "SELECT [Versão Sistema] FROM [Configurações Geral]";
            // The scalar is returned untyped; the caller converts or compares it.
            return DataBaseManager.RetornScalar(sql);
        }
        /// <summary>
        /// Insere e Atualiza dados na tabela
        /// </summary>
        /// <param name="tab">Tabela</param>
        /// <param name="dsLocal">Dados locais da tabela</param>
        /// <param name="lojaSelecionada">Loja</param>
        /// <param name="todasColunasTabela">Colunas da tabela</param>
        /// <param name="camposTabela">Campos do INSERT</param>
        /// <param name="atualizacaoTotal">Atualização total</param>
        public void InsereValoresDataSet(Common.Tabela tab, DataSet dsLocal, string lojaSelecionada, ListDataBaseFields todasColunasTabela, string camposTabela, bool atualizacaoTotal)
        {
            // Rows to write come from the table object; dsLocal only holds the existing local rows
            // used for the existence test and the group order lookup.
            var dt = tab.DataTable;
            var tabela = tab.Nome;
            var codigoBase = tab.CampoChave;

            Boolean existRow = false;

            // Spaces are stripped to form the settings key, e.g. "Grupo Subgrupo" becomes
            // "CamposUpdateGrupoSubgrupo".
            string chaveCamposUpdate = "CamposUpdate" + tabela.Replace(" ", "");

            var campos = ConfigurationManager.AppSettings[chaveCamposUpdate];



            string[] camposArray = new string[0];

            //Obter o array de colunas para o UPDATE

            var result = System.Configuration.ConfigurationManager.AppSettings[chaveCamposUpdate];

            // The setting is required: a missing key leaves result null and ToString throws before
            // any row is processed. Entries are split on commas without trimming, and each is
            // later written verbatim as a SET target.
            camposArray = result.ToString().Split(',');

            //Se for atualização total deve 
            if (atualizacaoTotal && tab.LimparAntesDeInserir)
            {
                LimparDadosTabelaLocal(tab, lojaSelecionada);
            }
            if (dt.Rows.Count > 0)
            {
                // Normalizes column names so bracketed and bare forms compare equal, e.g.
                // "[Preço]" and "preço" both become "PREÇO".
                Func<string, string> formataNomeCampo = campo =>
                {
                    return campo.TrimStart('[').TrimEnd(']').ToUpper();
                };

                foreach (DataRow rowOrigem in dt.Rows)
                {


                    //Acerto pois quando importa da versao 3 o ID muda para DESC
                    if (tabela == "Grupo Subgrupo")
                        codigoBase = "Descrição";

                    //Descobrir se o produto precisa ser  atualizado
                    var temChaveIndentificacao = todasColunasTabela.Exists(a => a.columnName == ("[" + codigoBase + "]"));

                    var codigoChaveValue = "";
                    DataBaseFields fieldChave = null;
                    if (temChaveIndentificacao)
                    {
                        fieldChave = todasColunasTabela.Find(a => a.columnName == ("[" + codigoBase + "]"));
                        if (null != fieldChave)
                            codigoChaveValue = rowOrigem.ItemArray[fieldChave.index].ToString();
                    }

                    //Verifica se já existe a informação na base Local
                    if (!(tab.LimparAntesDeInserir && atualizacaoTotal) && temChaveIndentificacao && (dt.Rows.Count > 0))
                    {
                        // The formatted key is what both the local Select filter and the UPDATE
                        // WHERE clause embed.
                        codigoChaveValue = Funcoes.FormatByType(fieldChave.dataType, codigoChaveValue);
                        //Prepara a query usando o código chave
                        var query = RetornaTermoConsulta(codigoBase, codigoChaveValue, tabela, rowOrigem, lojaSelecionada.ToString());
                        // Requires dsLocal to contain at least one table; any matching row counts
                        // as existing.
                        var select = dsLocal.Tables[0].Select(query);

                        existRow = select.Count() > 0;
                    }
                    if (existRow)
                    {
                        // For an existing combo, its child rows in both child tables are deleted
                        // for this store before the combo row itself is updated.
                        if (tabela.ToUpper() == "COMBO")
                        {
                            //Quando for combo apagar os seus filhos antes
                            StringBuilder sqlCombo = new StringBuilder();
                            sqlCombo.Append("BEGIN\n");
                            sqlCombo.Append(" DELETE FROM ComboSubgrupo WHERE [CODIGOCOMBO] = " + codigoChaveValue + " AND [CODIGOLOJA]=" + lojaSelecionada);
                            sqlCombo.Append(" \n");
                            sqlCombo.Append(" DELETE FROM ComboEstoque WHERE [CODIGOCOMBO] = " + codigoChaveValue + " AND [CODIGOLOJA]=" + lojaSelecionada);
                            sqlCombo.Append("\nEND");
                            DataBaseManager.ExecutaComando(sqlCombo.ToString());
                        }

                        StringBuilder sql = new StringBuilder();
                        // Updates run only when the setting lists more than one entry. A single
                        // column, or an empty setting (which splits into one empty string), skips
                        // the UPDATE for existing rows.
                        if (camposArray.Count() > 1)
                        {
                            //Quando o registro existe, executa SQL de Atualização
                            //Escrevendo o Update

                            if (tab.InserirChave == true)
                            {
                                // The identity toggle prefix and suffix travel in the same command
                                // as the UPDATE.
                                sql.Append(
                                    DesativarIdentity(tab.Nome)
                                    );
                            }
                            sql.Append("UPDATE [" + tabela + "] SET ");
                            foreach (string item in camposArray)
                            {
                                // Each configured entry is matched to a table column ignoring
                                // brackets and case; entries with no match are only reported to
                                // the debug output.
                                Predicate<DataBaseFields> reMatch = tableCol => formataNomeCampo(tableCol.columnName) == formataNomeCampo(item);
                                var crtColumInTabel = todasColunasTabela.Find(reMatch);

                                if (crtColumInTabel != null)
                                {
                                    var valorUpdate = Funcoes.FormatByType(crtColumInTabel.dataType, rowOrigem.ItemArray[crtColumInTabel.index].ToString());
                                    sql.Append(item + "=" + valorUpdate + ",");
                                }
                                //A coluna origem tem que existir , se não terá lá um problema
                                else
                                {
                                    Debug.Print(
                                        String.Format(
                                            "O campo {0} da tabela {1} não serão atualizados", item, tabela));
                                }
                            }
                            //remover a última ( , )
                            sql.Remove(sql.Length - 1, 1);


                            var query = RetornaTermoConsulta(codigoBase, codigoChaveValue, tabela, rowOrigem, lojaSelecionada.ToString());
                            sql.Append(" WHERE " + query);

                            if (tab.InserirChave == true)
                            {
                                sql.Append(
                                    AtivarIdentity(tab.Nome)
                                    );
                            }

                            Debug.Print(sql.ToString());

                            //Conferir se existe alguma exceção de update na tabela em questão
                            var excessaoUpdate = new string[0];
                            // Unlike the update-columns key, the table name is used with its
                            // spaces here, e.g. "ExcluirCodigosDoUpdateGrupo Subgrupo".
                            var resultExecao = System.Configuration.ConfigurationManager.AppSettings["ExcluirCodigosDoUpdate" + tabela];
                            if (null != resultExecao)
                            {

                                // Spaces are removed from the list before splitting, so "1, 2" and
                                // "1,2" give the same codes.
                                resultExecao = resultExecao.ToString().Trim().Replace(" ", "");
                                excessaoUpdate = resultExecao.ToString().Split(',');
                            }

                            // Codes are compared with the formatted key value, so list entries
                            // must match that text exactly.
                            if (excessaoUpdate.Count() > 0)
                            {
                                //conferir se o cod produto atual esta na lista de exceções
                                if (!excessaoUpdate.Contains(codigoChaveValue))
                                    //Se tiver executar o sql
                                    if (!sql.ToString().Contains("SET WHERE")) DataBaseManager.ExecutaComando(sql.ToString());
                                    else
                                        Debug.Print("Query inválida+ " + sql.ToString());
                                //Se não só n executar
                                else
                                    Debug.Print("Exclue o código {0} da atualizacao que seria a query: '" + sql.ToString() + "'");
                            }
                            //caso nao exista nenhum caso de excessao executar o sql
                            else
                            {
                                if (!sql.ToString().Contains("SET WHERE")) DataBaseManager.ExecutaComando(sql.ToString());
                                else
                                    Debug.Print("Query inválida+ " + sql.ToString());
                            }
                            sql.Remove(0, sql.Length);
                        }
                    }
                    else
                    {
                        //Quando o registro não existe, executa SQL de Inserção

                        var valorCol = "";
                        var rowsCol = new StringBuilder();
                        // Values are produced in the order of todasColunasTabela, so camposTabela
                        // must list the same columns in the same order.
                        foreach (var tableField in todasColunasTabela)
                        {
                            // A source row whose item count differs from the column count throws.
                            // This method has no catch, so the loop stops and rows already
                            // inserted stay in place.
                            if (rowOrigem.ItemArray.Count() == todasColunasTabela.Count)
                            {
                                valorCol = rowOrigem.ItemArray[tableField.index].ToString();

                                valorCol = Funcoes.FormatByType(tableField.dataType.ToUpper(), valorCol);

                                //Ajustar caso de loja, se for %CODIGO%
                                if (formataNomeCampo(tableField.columnName) == formataNomeCampo(tab.CampoLoja))
                                {
                                    valorCol = lojaSelecionada.ToString();
                                }

                                // For groups, the display order is kept from a local row with the
                                // same description, group and store; without one it becomes 0.
                                if (tabela.ToUpper() == "GRUPO SUBGRUPO" && tableField.columnName.ToUpper() == "[ORDEM]")
                                {
                                    valorCol = "0";
                                    if (dsLocal != null && dsLocal.Tables.Count > 0)
                                    {
                                        var existLocal = dsLocal.Tables[0].Select("[Descrição] = '" + rowOrigem["Descrição"].ToString().Replace("'", "''") + "' AND [grupo] = '" + rowOrigem["grupo"].ToString().Replace("'", "''") + "' AND [LOJA] = " + lojaSelecionada.ToString());
                                        if (existLocal.Count() > 0)
                                        {
                                            valorCol = existLocal[0]["ORDEM"].ToString();
                                        }
                                    }
                                }
                            }
                            else
                                throw new Exception("Erro na contagem dos valores do Dataset: " + tableField.columnName);

                            rowsCol.Append(valorCol + ",");
                        }
                        //Montar o INSERT INTO INSERT
                        StringBuilder sql = new StringBuilder();

                        //Montar o SQL de insert
                        if (tab.InserirChave == true)
                        {
                            sql.Append(
                                DesativarIdentity(tab.Nome)
                                );
                        }

                        // Builds the INSERT over the prepared column list; the line after the
                        // values removes the trailing comma left by the value loop.
                        sql.Append("INSERT INTO [" + tabela + "]");

                        sql.Append("(" + camposTabela + ")");
                        sql.Append(" VALUES ");
                        sql.Append("(");
                        sql.Append(rowsCol.ToString());
                        sql.Remove(sql.Length - 1, 1);
                        sql.Append(");");

                        if (tab.InserirChave == true)
                        {
                            sql.Append(
                                AtivarIdentity(tab.Nome)
                                );
                        }



                        // Each row is written in its own command, so a failure in one row does not
                        // undo earlier rows.
                        DataBaseManager.ExecutaComando(sql.ToString());
                        sql.Remove(0, sql.Length);
                    }
                }
            }
        }
        /// <summary>
        /// Deletes only the given store's rows when the table is store-scoped, and the whole table
        /// otherwise. The store value goes in unquoted, so it must be numeric text.
        /// </summary>
        public void LimparDadosTabelaLocal(Common.Tabela tb, string loja)
        {
            StringBuilder sql = new StringBuilder();
            //Apaga os registros antigos da loja sinalizada

            sql.Append(" DELETE FROM [" + tb.Nome + "]");

            if (tb.FlagLoja)
            {
                sql.Append(" WHERE ");

                sql.Append(tb.CampoLoja);
                sql.Append(" = ");
                sql.Append(loja);
            }

            DataBaseManager.ExecutaComando(sql.ToString());
        }


        /// <summary>
        /// Returns a T-SQL fragment that enables IDENTITY_INSERT only when the table has an
        /// identity column, so explicit key values can be written. SQL Server allows this on one
        /// table per session at a time, which is why it is paired with AtivarIdentity in the same
        /// command.
        /// </summary>
        public string DesativarIdentity(string tabela)
        {
            StringBuilder sql = new StringBuilder();
            sql.Append("\n IF (SELECT OBJECTPROPERTY(OBJECT_ID('[" + tabela + "]'),'TableHasIdentity')) = 1");
            sql.Append(" BEGIN");
            sql.Append("  SET IDENTITY_INSERT [" + tabela + "] ON ");
            sql.Append(" END\n");

            return sql.ToString();
        }

        /// <summary>
        /// Counterpart fragment that switches IDENTITY_INSERT back off, appended after the
        /// statement that needed explicit keys.
        /// </summary>
        public string AtivarIdentity(string tabela)
        {
            StringBuilder sql = new StringBuilder();
            sql.Append("\n IF (SELECT OBJECTPROPERTY(OBJECT_ID('[" + tabela + "]'),'TableHasIdentity')) = 1");
            sql.Append(" BEGIN");
            sql.Append("  SET IDENTITY_INSERT [" + tabela + "] OFF ");
            sql.Append(" END\n");

            return sql.ToString();
        }
        #endregion

    }
}

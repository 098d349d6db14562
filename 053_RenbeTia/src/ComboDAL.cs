/*
 * Saves sold combos and their items to the tables [CombosVendidos Local] and [CombosVendidosItens
 * Local], deletes or updates those rows by ECF serial, COO, store and NSU, and reads a table's
 * products from [Movimentação]. Every method except GetProdutosMovimentacao uses one
 * ConnectionManager held by the instance. The write and cancel methods open that connection and
 * start a transaction before they run commands. Each combo row is written before its item rows,
 * and the items point back to it through the Guid assigned in the same pass.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Text;
using GerenciadorDeConexoes;
using System.Data.SqlClient;
using Util.Conversoes;
using ClassesMisterChefNet.Configuracoes;
using UteisExtensions;

namespace RenbeTia
{
    public class ComboDAL
    {
        /// <summary>
        /// Built from Config.ConexaoDadosLocal when the DAL is constructed. Every method uses it
        /// except GetProdutosMovimentacao, which builds its own connection from a string the caller
        /// passes in.
        /// </summary>
        private ConnectionManager _conn = new ConnectionManager(Config.ConexaoDadosLocal);

        /// <summary>
        /// Writes every combo and its items inside one transaction, and changes the objects passed
        /// in. After return each combo carries its new ID and ControleCombo, and each item its
        /// ComboVendidoId, NumItem and ChaveCombo. An empty list runs no inserts.
        /// </summary>
        public void GravarCombosVendidos(List<ComboVendido> lista)
        {
            _conn.AbrirConexao();
            _conn.IniciarTrancacao();
            try
            {
                // Numbering starts at 1 on every call and follows list order, so three combos get
                // ControleCombo 1, 2 and 3. The value is not read from the table, so it repeats
                // across calls.
                int idComboVEndido = 1;
                foreach (ComboVendido combo in lista)
                {

                    // A new Guid for each combo becomes the row's [ID] and the ComboVendidoId that
                    // links each item row written below.
                    combo.ID = Guid.NewGuid();
                    combo.ControleCombo = idComboVEndido;
                   
                    StringBuilder SQL = new StringBuilder();
                    SQL.AppendLine(" INSERT INTO [CombosVendidos Local] ");
                    SQL.AppendLine("        ([ID] ");
                    SQL.AppendLine("        ,[ControleCombo] ");
                    SQL.AppendLine("        ,[NSU] ");
                    SQL.AppendLine("        ,[NumLoja] ");
                    SQL.AppendLine("        ,[NumSerieECF] ");
                    SQL.AppendLine("        ,[COO] ");
                    SQL.AppendLine("        ,[CupomFiscal] ");
                    SQL.AppendLine("        ,[NFe] ");
                    SQL.AppendLine("        ,[PED] ");
                    SQL.AppendLine("        ,[CNFM] ");
                    SQL.AppendLine("        ,[DataVenda] ");
                    SQL.AppendLine("        ,[CodigoCombo] ");
                    SQL.AppendLine("        ,[ValorDesconto] ");
                    SQL.AppendLine("        ,[NomeCaixa] ");
                    SQL.AppendLine("        ,[NumCaixa] ");
                    SQL.AppendLine("        ,[Setor] ");
                    SQL.AppendLine("        ,[Gravar em Moviment] ");
                    SQL.AppendLine("        ,[GuidVenda]) ");
                    SQL.AppendLine("  VALUES ");
                    // Each value is turned into text by a Converters helper and joined into the
                    // statement in the same order as the column list above. Adding a column means
                    // adding its value at the matching position.
                    SQL.AppendLine("        (" + Converters.crtTexto(combo.ID.ToString()));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.ControleCombo.ToString()));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.NSU.ToString()));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.NumLoja.ToString()));
                    SQL.AppendLine("        ," + Converters.crtTexto(combo.NumSerieECF));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.COO.ToString()));
                    SQL.AppendLine("        ," + Converters.crtBooleano(combo.CupomFiscal));
                    SQL.AppendLine("        ," + Converters.crtBooleano(combo.NFe));
                    SQL.AppendLine("        ," + Converters.crtBooleano(combo.PED));
                    SQL.AppendLine("        ," + Converters.crtBooleano(combo.CNFM));
                    SQL.AppendLine("        ," + Converters.crtdtHora(combo.DataVenda));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.CodigoCombo.ToString()));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.ValorDesconto.ToString()));
                    SQL.AppendLine("        ," + Converters.crtTexto(combo.NomeCaixa));
                    SQL.AppendLine("        ," + Converters.crtNumero(combo.NumCaixa.ToString()));
                    SQL.AppendLine("        ," + Converters.crtTexto(combo.Setor));
                    // [Gravar em Moviment] is written as 1 for every combo row, and the same is
                    // done for every item row below.
                    SQL.AppendLine("        ," + Converters.crtNumero("1"));
                    SQL.AppendLine("        ," + Converters.crtTexto(combo.GuidVenda.ToString()));
                    SQL.AppendLine("  ) ");
                    _conn.ExecutarComando(SQL.ToString(), null, false);

                    // Item numbering starts again at 1 for each combo, so a second combo with two
                    // items also gets NumItem 1 and 2.
                    int itemNum = 1;
                    foreach (CombosVendidosItem item in combo.Itens)
                    {
                        item.ComboVendidoId = combo.ID;
                        item.NumItem = itemNum;
                        // ChaveCombo copies the combo's ControleCombo, and that value goes into
                        // the item's [ControleCombo] column. The [ChaveCombo] column itself
                        // receives the literal 0 in the statement.
                        item.ChaveCombo = combo.ControleCombo;
                        SQL = new StringBuilder();
                        SQL.AppendLine(" INSERT INTO [CombosVendidosItens Local] ");
                        SQL.AppendLine("        ([ComboVendidoId] ");
                        SQL.AppendLine("        ,[NumItem] ");
                        SQL.AppendLine("        ,[ComboId] ");
                        SQL.AppendLine("        ,[CodigoProduto] ");
                        SQL.AppendLine("        ,[Valor] ");
                        SQL.AppendLine("        ,[Quantidade] ");
                        SQL.AppendLine("        ,[CodigoSubgrupo] ");
                        SQL.AppendLine("        ,[ControleCombo] ");
                        SQL.AppendLine("        ,[Gravar em Moviment], [NumLoja], [NumCaixa], [ChaveCombo], [GuidVenda]) ");
                        SQL.AppendLine("  VALUES ");
                        SQL.AppendLine("        (" + Converters.crtTexto(item.ComboVendidoId.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.NumItem.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.ComboId.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.CodigoProduto.ToString()));
                        // The [Valor] column takes the item's Preco.
                        SQL.AppendLine("        ," + Converters.crtNumero(item.Preco.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.Quantidade.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.CodigoSubgrupo.ToString()));
                        SQL.AppendLine("        ," + Converters.crtNumero(item.ChaveCombo.ToString()));
                        // NumLoja, NumCaixa and GuidVenda are taken from the parent combo rather
                        // than the item, so every item row matches its combo on these columns
                        // whatever the item's own GuidVenda holds.
                        SQL.AppendLine("        ," + Converters.crtNumero("1") + ", " + Converters.crtNumero(combo.NumLoja.ToString()) + ", " + Converters.crtNumero(combo.NumCaixa.ToString()) + " ,0, " + Converters.crtTexto(combo.GuidVenda.ToString()));
                        SQL.AppendLine("  ) ");
                        _conn.ExecutarComando(SQL.ToString(), null, false);
                        itemNum += 1;
                    }

                    idComboVEndido += 1;
                }
                
            }
            catch (Exception ex)
            {
                // A failing insert rolls back the rows written so far in this call. The error is
                // logged through Uteis.GravarLogErro and not rethrown, so the caller gets no
                // exception.
                _conn.RollbackTransacao();
                Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
            _conn.CommitTransacao();
            _conn.FecharConexao();
        }

        /// <summary>
        /// The query returns a single row. MAX over no rows is NULL, ISNULL turns it into 0 and
        /// adding 1 gives 1, so an empty table yields 1. That row's Id field is converted to int.
        /// </summary>
        public int GetNovoIdComboVendido()
        {
            int id = 0;
            string cmdText = "SELECT ISNULL(MAX(ID), 0) + 1 AS ID FROM [CombosVendidos Local] ";
            DataTable arquivoResultado = this._conn.GetDataTable(cmdText, null, false);
            id = arquivoResultado.Rows[0]["Id"].ToInt32();
            return id;
        }

        /// <summary>
        /// Does the same computation on the item table: the Id of the single result row, which is 1
        /// when the table has no rows.
        /// </summary>
        public int GetNovoIdComboVendidoItem()
        {
            int id = 0;
            string cmdText = "SELECT ISNULL(MAX(ID), 0) + 1 AS Id FROM [CombosVendidosItens Local] ";
            var arquivoResultado = this._conn.GetDataTable(cmdText, null, false);
            id = arquivoResultado.Rows[0]["Id"].ToInt32();
            return id;
        }

        /// <summary>
        /// Deletes every combo, together with its items, recorded for the given ECF serial, COO and
        /// store, in one transaction. A null serial is matched as an empty string.
        /// </summary>
        public void CancelaComboVendido(string numSerieEcf, int coo, int numLoja)
        {
            this._conn.AbrirConexao();
            this._conn.IniciarTrancacao();
            try
            {
                StringBuilder SQL = new StringBuilder();
                // Item rows are deleted first because they are found by joining them to their
                // combo row on Id = ComboVendidoId. If the combos were deleted first, the join
                // would find nothing and the items would stay.
                SQL.AppendLine(" DELETE cvi FROM [CombosVendidos local] cv ");
                SQL.AppendLine(" INNER JOIN [CombosVendidositens local] cvi ON cv.[Id] = cvi.[ComboVendidoId] ");
                // Only the serial is sent as a parameter; coo and numLoja are ints formatted
                // directly into the command text.
                SQL.AppendFormat(" WHERE cv.[NumSerieECF] = @NumSerieECF AND cv.[COO] = {0} and cv.[NumLoja] = {1} ", coo, numLoja);
                this._conn.ExecutarComando(SQL.ToString(), new List<SqlParameter> { new SqlParameter("@NumSerieECF", numSerieEcf ?? string.Empty) }, false);

                SQL = new StringBuilder();
                SQL.AppendLine(" DELETE [CombosVendidos local] ");
                SQL.AppendFormat(" WHERE [NumSerieECF] = @NumSerieECF AND [COO] = {0} and [NumLoja] = {1} ", coo, numLoja);
                this._conn.ExecutarComando(SQL.ToString(), new List<SqlParameter> { new SqlParameter("@NumSerieECF", numSerieEcf ?? string.Empty) }, false);

                this._conn.CommitTransacao();
            }
            catch (Exception ex)
            {
                // A failure rolls back both deletes and is logged rather than rethrown.
                this._conn.RollbackTransacao();
                Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        /// <summary>
        /// Selects a store's combo rows by NSU, writes the ECF serial and COO into them, sets
        /// CupomFiscal to 1 and resets NSU to 0. After that, a repeat call with the same nonzero
        /// nsu matches no rows. The method itself neither opens the shared connection nor starts a
        /// transaction.
        /// </summary>
        public void AtualizarCooGecf(string numSerieEcf, int coo, int numLoja,int nsu)
        {
            StringBuilder SQL = new StringBuilder();
            SQL.AppendFormat(" UPDATE [CombosVendidos local] SET [NumSerieECF] = @NumSerieECF, [COO] = {0}, [CupomFiscal] = 1, [NSU] = 0  ", coo);
            SQL.AppendLine();
            SQL.AppendFormat(" WHERE [NumLoja] = {0} AND [nsu] = {1} ", numLoja, nsu);
            this._conn.ExecutarComando(SQL.ToString(), new List<SqlParameter> { new SqlParameter("@NumSerieECF", numSerieEcf ?? string.Empty) }, false);
        }

        public DataTable GetProdutosMovimentacao(string strCon, string mesa, string loja)
        {
            var SQL = "";
            SQL = "SELECT ";
            SQL += "\tm.[Mesa], ";
            SQL += "\tm.[Mesa Antes Tranferencia], ";
            SQL += "\tm.[Código Produto], ";
            SQL += "\tm.[Nome Produto], ";
            SQL += "\tm.[Contador Inteiros], ";
            SQL += "\tm.[Preço], ";
            SQL += "\tm.Quantidade, ";
            SQL += "\tm.[Cobrar Serviço], ";
            SQL += "    e.[Subgrupo], ";
            SQL += "    m.[Observação], ";
            // A missing descontoSocioTorcedor comes back as 0 instead of NULL.
            SQL += "    IsNull(m.[descontoSocioTorcedor],0) AS [descontoSocioTorcedor] ";
            SQL += "FROM ";
            SQL += "\t[Movimentação] m ";
            SQL += "INNER JOIN  Estoque e ON m.[Código Produto] = e.[Código Produto] and e.Loja = @Loja ";
            SQL += "WHERE ";
            // Keeps only whole quantities. For example, 2.0 equals CAST(2.0 AS INTEGER) and is
            // kept, while 1.5 casts to 1 and is dropped.
            SQL += "\tm.[Mesa] = @Mesa AND m.Quantidade = CAST(m.Quantidade As Integer) ";
            SQL += "ORDER BY ";
            SQL += "\tm.[Contador Inteiros] ";

            // A null mesa or loja is sent as DBNull. An equality test against NULL is not true in
            // SQL, so such a call returns no rows.
            var parametros = new List<SqlParameter>
            {
                new SqlParameter("@Loja", (object)loja ?? DBNull.Value),
                new SqlParameter("@Mesa", (object)mesa ?? DBNull.Value)
            };

            // Opens its own ConnectionManager on strCon rather than using the instance's
            // connection, so the query runs against whatever database strCon names.
            var conn = new ConnectionManager(strCon);
            return conn.GetDataTable(SQL, parametros, true);
        }

    }
}

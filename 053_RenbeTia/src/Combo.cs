/*
 * Finds promotional combos among the items of a sale held in a ListView, works out their discount,
 * highlights the grid and keeps the matches as ComboVendido objects to be saved.
 * IniciaDataTableCombos must run first: it loads the combo rules through four stored procedures
 * and builds the in-memory table schemas. MontarCombo then expands each list line into one row per
 * unit and keeps the units whose product and subgroup appear in the combo stock. It groups those
 * units greedily into combo instances numbered by ControleCombo, writes counts back into the
 * list's subitems, and turns the instances into discount rows, ComboVendido objects, a ComboResumo
 * total and row colours. SetCabecalhoCombo and GravarCombosVendidos then stamp and persist that
 * list, while MontarComboBanco runs the same pipeline on items read through ComboDAL instead of a
 * screen grid.
 */
using ClassesMisterChefNet;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using UteisExtensions;

namespace RenbeTia {
    /// <summary>
    /// Each instance holds both the combo rules loaded by IniciaDataTableCombos and the outcome of
    /// the latest MontarCombo run, so the header and save calls act on whatever that run last
    /// produced.
    /// </summary>
    public class Combo {
        /// <summary>
        /// Combos found by the latest MontarCombo run; null until IniciaDataTableCombos or
        /// MontarCombo creates the list, so SetCabecalhoCombo and GravarCombosVendidos need one of
        /// them first.
        /// </summary>
        List<ComboVendido> _combos;

        // Se tem combos ou não. Flag para não ter que realizar esforço de processamento sempre
        bool _possuiCombos = false;

        // Contador para saber se os itens pertencem ao mesmo combo
        int _controleCombo = 0;

        /// <summary>
        /// _qtdeCombo and _valorDesconto are zeroed whenever the sale list is reloaded; otherwise
        /// they change only through their properties.
        /// </summary>
        int _qtdeCombo;
        decimal _valorDesconto = 0;

        /// <summary>
        /// Combo rules from getCombos, one row per combo; the code reads CodigoCombo,
        /// DescricaoCombo, TotalItens, TotalSubgrupos and ValorDesconto from it, and the order of
        /// its rows is the order in which combos are tried.
        /// </summary>
        DataTable _dtCombos;
        /// <summary>
        /// One row per sold unit, keyed by (Id, Linha); rebuilt from the grid on every MontarCombo.
        /// </summary>
        DataTable _dtProdutosLista;
        /// <summary>
        /// Subgroups each combo requires, with QuantidadeItens as the number of units needed to
        /// fill that subgroup.
        /// </summary>
        DataTable _dtCombosSubgrupo;
        /// <summary>
        /// Products allowed in each combo subgroup, matched to sale units by comparing
        /// CodigoEstoque with the product code.
        /// </summary>
        DataTable _dtCombosEstoque;
        /// <summary>
        /// Loaded from GetCombosItensPorCombo together with the other rule tables.
        /// </summary>
        DataTable _dtCombosTotalItensPorSubgrupo;
        /// <summary>
        /// One row per combo instance found, keyed by ControleCombo, with its discount and the
        /// dash-joined lines it took.
        /// </summary>
        DataTable _dtValorDesconto;
        /// <summary>
        /// Instance-to-line pairs expanded from DtValorDesconto by SetLinhasAfetadas; its
        /// CodigoCombo column holds the ControleCombo instance number.
        /// </summary>
        DataTable _dtControleComboLinha;

        /// <summary>
        /// Replaced by a new ComboResumo in IniciaDataTableCombos and MontarCombo; MontarCombo adds
        /// one to QtdeCombo and the discount to ValorCombos per instance, and MontarComboBanco
        /// returns that total.
        /// </summary>
        public ComboResumo Resumo { get; set; }

        #region Properties
        public List<ComboVendido> Combos { get { return _combos; } }
        /// <summary>
        /// Set true by IniciaDataTableCombos when getCombos returns at least one row; MontarCombo
        /// does not consult it.
        /// </summary>
        public bool PossuiCombos { get { return _possuiCombos; } set { _possuiCombos = value; } }
        /// <summary>
        /// ControleCombo is the running instance number: CarregarDataTableListaProdutos sets it to
        /// 0 and ProcessaCombo adds one per attempt, so ListaECombo reads the number of the attempt
        /// that just succeeded.
        /// </summary>
        public int ControleCombo { get { return _controleCombo; } set { _controleCombo = value; } }
        public int QtdeCombo { get { return _qtdeCombo; } set { _qtdeCombo = value; } }
        public decimal ValorDesconto { get { return _valorDesconto; } set { _valorDesconto = value; } }

        public DataTable DtCombos {
            get { return _dtCombos; }
            set { _dtCombos = value; }
        }

        public DataTable DtProdutosLista {
            get { return _dtProdutosLista; }
            set { _dtProdutosLista = value; }
        }

        public DataTable DtCombosSubgrupo {
            get { return _dtCombosSubgrupo; }
            set { _dtCombosSubgrupo = value; }
        }

        public DataTable DtCombosEstoque {
            get { return _dtCombosEstoque; }
            set { _dtCombosEstoque = value; }
        }

        public DataTable DtCombosTotalItensPorSubgrupo {
            get { return _dtCombosTotalItensPorSubgrupo; }
            set { _dtCombosTotalItensPorSubgrupo = value; }
        }

        public DataTable DtValorDesconto {
            get { return _dtValorDesconto; }
            set { _dtValorDesconto = value; }
        }

        public DataTable DtControleComboLinha {
            get { return _dtControleComboLinha; }
            set { _dtControleComboLinha = value; }
        }
        #endregion

        #region Métodos Privados
        /// <summary>
        /// Maps a combo instance number to a highlight colour; 1 to 35 each have their own colour,
        /// and any other value, including 0 or 36, falls to Snow, so instances past 35 share one
        /// colour.
        /// </summary>
        public Color GetCorLinhaCombo(int indice) {
            switch (indice) {
                case 1:
                    return Color.LightGreen;
                case 2:
                    return Color.LightSalmon;
                case 3:
                    return Color.LightBlue;
                case 4:
                    return Color.LightGoldenrodYellow;
                case 5:
                    return Color.LightPink;
                case 6:
                    return Color.Orange;
                case 7:
                    return Color.Yellow;
                case 8:
                    return Color.LightCyan;
                case 9:
                    return Color.LemonChiffon;
                case 10:
                    return Color.LightSlateGray;
                case 11:
                    return Color.Salmon;
                case 12:
                    return Color.YellowGreen;
                case 13:
                    return Color.OrangeRed;
                case 14:
                    return Color.PaleGreen;
                case 15:
                    return Color.Orchid;
                case 16:
                    return Color.Silver;
                case 17:
                    return Color.MediumSeaGreen;
                case 18:
                    return Color.MediumVioletRed;
                case 19:
                    return Color.DarkCyan;
                case 20:
                    return Color.Maroon;
                case 21:
                    return Color.Magenta;
                case 22:
                    return Color.PowderBlue;
                case 23:
                    return Color.Lime;
                case 24:
                    return Color.Brown;
                case 25:
                    return Color.Gray;
                case 26:
                    return Color.Gold;
                case 27:
                    return Color.SpringGreen;
                case 28:
                    return Color.Firebrick;
                case 29:
                    return Color.Coral;
                case 30:
                    return Color.Chocolate;
                case 31:
                    return Color.Tan;
                case 32:
                    return Color.Violet;
                case 33:
                    return Color.Tomato;
                case 34:
                    return Color.BurlyWood;
                case 35:
                    return Color.Wheat;

                default:
                    return Color.Snow;
            }
        }

        // Carrega um DataTable com os itens da grade de itens
        DataTable CarregarDataTableListaProdutos(ListView pListaProdutos, DataTable dtProdutoLista) {
            // Expands each grid line into one DataTable row per whole unit with Quantidade 1,
            // numbering rows with a running Id across the whole sale while Linha keeps the grid
            // item number. For example, a line with item number 4 and quantity 3 that follows two
            // single-unit lines gives rows with Id 3, 4 and 5, all with Linha 4. Separator lines
            // starting with "----" or ">", excluded items and cancelled combos produce no rows.
            try {
                // Restarting the instance counter here makes ControleCombo numbers start from 1 on
                // every run.
                ControleCombo = 0;
                // Clone keeps the columns and the (Id, Linha) key of the table built by
                // IniciaDataTableCombos; if that table has no columns, the first row assignment
                // throws and the catch returns an empty table.
                DataTable dt = dtProdutoLista.Clone();
                int idTemp = 1;

                for (int i = 0; i <= pListaProdutos.Items.Count - 1; i++) {
                    ListViewItem item = (ListViewItem)pListaProdutos.Items[i];

                    if (item.SubItems[0] != null) {
                        if (!item.SubItems[0].Text.StartsWith("----") && !item.SubItems[0].Text.StartsWith(">")) {
                            bool itemExcluido = Convert.ToBoolean(item.SubItems[ColunasLista.Col_ItemExcluido].Text);
                            bool comboCancelado = Convert.ToBoolean(item.SubItems[ColunasLista.Col_ComboCancelado].Text);

                            if (!itemExcluido && !comboCancelado) {
                                // Clearing the combo mark first means every line starts unmatched;
                                // ListaECombo sets it again for lines that end up in a combo.
                                item.SubItems[ColunasLista.Col_ComboAdicionado].Text = "false";
                                bool comboAdicionado = Convert.ToBoolean(item.SubItems[ColunasLista.Col_ComboAdicionado].Text);

                                int qtde = 0;
                                // Int32.TryParse rejects fractional text such as 2.5, and values
                                // below 1 are also refused, so only whole quantities of at least
                                // one unit can take part in a combo.
                                if (Int32.TryParse(item.SubItems[ColunasLista.Col_Qtde].Text, out qtde) && qtde >= 1) {
                                    if (qtde < 1) qtde = 1;

                                    int itemQtdeCombo = Convert.ToInt32(item.SubItems[ColunasLista.Col_QtdeCombo].Text);

                                    // Subtrai a quantidade além dos itens que já bateram em combo
                                    int qtdeRestante = qtde - itemQtdeCombo;
                                    // Example: quantity 3 with 1 already in combo gives 2;
                                    // quantity 2 with 2 in combo gives 0, which is raised to 1.
                                    if (qtdeRestante < 1) qtdeRestante = 1;

                                    item.SubItems[ColunasLista.Col_QtdeRestante].Text = qtdeRestante.ToString();
                                    // Each pass adds a single unit, which is what lets
                                    // ProcessaCombo count units against a subgroup's
                                    // QuantidadeItens.
                                    for (int j = 1; j <= qtde; j++) {
                                        if (!comboAdicionado || (Convert.ToInt32(item.SubItems[ColunasLista.Col_QtdeRestante].Text) > 0)) {
                                            DataRow rowLista = dt.NewRow();
                                            rowLista["Id"] = idTemp;
                                            rowLista["CodigoProduto"] = item.SubItems[ColunasLista.ColCodigo].Text;
                                            rowLista["DescricaoProduto"] = item.SubItems[ColunasLista.Col_Produto].Text;
                                            rowLista["Linha"] = item.SubItems[ColunasLista.Col_Item].Text;
                                            rowLista["ProdutoDeCombo"] = false;
                                            rowLista["ControleCombo"] = 0;
                                            rowLista["ComboJaAdicionado"] = false;
                                            rowLista["Preco"] = Convert.ToDecimal(item.SubItems[ColunasLista.Col_Preco].Text);
                                            rowLista["Quantidade"] = 1m;
                                            rowLista["Subgrupo"] = item.SubItems[ColunasLista.Col_Subgrupo].Text;
                                            // Placeholder; CarregarDataTableItensCombo fills the
                                            // real subgroup code for units that match the combo
                                            // stock.
                                            rowLista["CodigoSubgrupo"] = 0;
                                            rowLista["CodigoCombo"] = Convert.ToInt32(item.SubItems[ColunasLista.Col_CodigoCombo].Text);
                                            rowLista["DescricaoCombo"] = "";
                                            rowLista["QtdeItensSubgrupo"] = 0;
                                            rowLista["ItemCancelado"] = Convert.ToBoolean(item.SubItems[ColunasLista.Col_ItemExcluido].Text);
                                            rowLista["QtdeRestante"] = Convert.ToInt32(item.SubItems[ColunasLista.Col_QtdeRestante].Text);
                                            rowLista["QtdeCombo"] = Convert.ToInt32(item.SubItems[ColunasLista.Col_QtdeCombo].Text);
                                            rowLista["ControleCombo"] = Convert.ToInt32(item.SubItems[ColunasLista.Col_ControleCombo].Text);
                                            dt.Rows.Add(rowLista);
                                            idTemp++;
                                        }
                                    }
                                }
                            }
                        }
                    }
                }

                QtdeCombo = 0;
                ValorDesconto = 0;

                return dt;
            } catch (Exception ex) {
                // Errors are logged and an empty table with no columns comes back; MontarCombo
                // stores it as DtProdutosLista, so later runs need IniciaDataTableCombos to
                // rebuild the schema.
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
                return new DataTable();
            }
        }

        // Carrega um DataTable com os itens dos produtos que estão em um combo
        private DataTable CarregarDataTableItensCombo(DataTable dtProdutosDoCombo) {
            // Keeps the units that can belong to some combo: a unit qualifies when a
            // DtCombosEstoque row has the same product code and the same subgroup text. The match
            // also writes subgroup and combo data into the DtProdutosLista row itself, so that
            // table changes as a side effect, while the returned copy has CodigoCombo reset to 0.
            try {
                // Clone carries the (Id, Linha) primary key that ProcessaCombo's Rows.Find relies
                // on.
                DataTable dt = DtProdutosLista.Clone();

                foreach (DataRow rowProdutos in DtProdutosLista.Rows) {

                    long codigoProduto = Convert.ToInt64(rowProdutos["CodigoProduto"]);
                    string subgrupo = Convert.ToString(rowProdutos["Subgrupo"]);
                    bool produtoDeCombo = Convert.ToBoolean(rowProdutos["ProdutoDeCombo"]);
                    bool itemCancelado = Convert.ToBoolean(rowProdutos["ItemCancelado"]);

                    foreach (DataRow rowCombosEstoque in DtCombosEstoque.Rows) {

                        long codigoEstoque = Convert.ToInt64(rowCombosEstoque["CodigoEstoque"]);
                        string subGrupoCombo = Convert.ToString(rowCombosEstoque["DescricaoSubGrupo"]);
                        int linha = Convert.ToInt32(rowProdutos["Linha"]);

                        // Only the first matching stock row is taken because of the break below.
                        // When a product is listed under the same subgroup text for several
                        // combos, that first row's CodigoSubgrupo decides which combo subgroup the
                        // unit can later fill.
                        if (codigoProduto == codigoEstoque &&
                            subgrupo == subGrupoCombo &&
                            produtoDeCombo == false &&
                            itemCancelado == false) {
                            rowProdutos["ProdutoDeCombo"] = true;
                            rowProdutos["ControleCombo"] = 0;
                            rowProdutos["CodigoSubgrupo"] = Convert.ToInt32(rowCombosEstoque["CodigoSubgrupo"]);
                            rowProdutos["CodigoCombo"] = Convert.ToInt32(rowCombosEstoque["CodigoCombo"]);
                            rowProdutos["DescricaoCombo"] = Convert.ToString(rowCombosEstoque["DescricaoCombo"]);
                            string qtdeStr = rowProdutos["Quantidade"].ToString();
                            string[] arr = qtdeStr.Split(',');
                            // A quantity whose text contains a comma is treated as fractional: the
                            // unit is left out of the result and the stock scan for it ends.
                            if (arr.Length >= 2) break; // Se tiver fração não poderá compor combo

                            DataRow newRowProduto = dt.NewRow();
                            newRowProduto["Id"] = rowProdutos["Id"];
                            newRowProduto["CodigoProduto"] = rowProdutos["CodigoProduto"];
                            newRowProduto["DescricaoProduto"] = rowProdutos["DescricaoProduto"];
                            newRowProduto["Linha"] = rowProdutos["Linha"];
                            newRowProduto["ProdutoDeCombo"] = rowProdutos["ProdutoDeCombo"];
                            newRowProduto["ControleCombo"] = rowProdutos["ControleCombo"];
                            newRowProduto["ComboJaAdicionado"] = rowProdutos["ComboJaAdicionado"];
                            newRowProduto["Preco"] = rowProdutos["Preco"];
                            newRowProduto["Quantidade"] = rowProdutos["Quantidade"];
                            newRowProduto["Subgrupo"] = rowProdutos["Subgrupo"];
                            newRowProduto["CodigoSubgrupo"] = rowProdutos["CodigoSubgrupo"];
                            // The copy starts with CodigoCombo 0; ProcessaCombo decides the actual
                            // combo and writes it into its own rows.
                            newRowProduto["CodigoCombo"] = 0;
                            newRowProduto["DescricaoCombo"] = "";
                            newRowProduto["QtdeItensSubgrupo"] = 0;
                            newRowProduto["ItemCancelado"] = rowProdutos["ItemCancelado"];
                            newRowProduto["QtdeRestante"] = rowProdutos["QtdeRestante"];
                            newRowProduto["QtdeCombo"] = rowProdutos["QtdeCombo"];

                            dt.Rows.Add(newRowProduto);
                            break;
                        }
                    }
                }

                // Rows are already added in ascending Id because DtProdutosLista is walked in
                // order; this sort affects only views of the table.
                dt.DefaultView.Sort = "Id ASC, Linha ASC";

                return dt;
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
                return new DataTable();
            }
        }

        // Verifica os subgrupos de produtos para ver se estão completos. Cria Lista de Subgrupos Completos
        bool ProcessaCombo(bool produtoJaAdicionado, ref DataTable dtComboTemp, ref DataTable dtProdutosCombo, ref ListView ListaProdutos, ref DataTable dtSubgruposCompletos) {
            // Makes one attempt to build a single combo instance from units not yet taken, and
            // returns true when one is formed. Combos are tried in DtCombos order, and the first
            // whose every subgroup fills wins; the unit that triggers the call need not be part of
            // the combo found. Taken units are flagged ComboJaAdicionado in dtProdutosCombo, found
            // through Rows.Find on (Id, Linha) because FiltrarDataTable hands back copies.
            try {
                // Units already taken by an earlier instance trigger no attempt and leave the
                // counter unchanged.
                if (!produtoJaAdicionado) {
                    // Incrementa o controle do Combo (caso seja o primeiro item)
                    ControleCombo++;

                    // The counter has just risen once for this attempt, successful or not, so
                    // instance numbers can skip. Example: unit 1 forms instance 1 by taking units
                    // 1 to 3, units 2 and 3 are skipped, unit 4 fails as attempt 2, and unit 5
                    // then forms instance 3.
                    foreach (DataRow rowComboTotalItens in DtCombos.Rows) {
                        int qtdePorCombo = Convert.ToInt32(rowComboTotalItens["TotalItens"]);
                        int totalSubgrupos = Convert.ToInt32(rowComboTotalItens["TotalSubgrupos"]);
                        bool qtdeSubgruposCompleta = false;

                        using (DataTable dtComboSubgrupos = FiltrarDataTable("CodigoCombo = " + rowComboTotalItens["CodigoCombo"].ToString(), DtCombosSubgrupo)) {

                            // The extra flag column exists only on this filtered copy and is
                            // dropped with it at the end of the using block.
                            dtComboSubgrupos.Columns.Add("SubgrupoCompleto", typeof(bool));
                            // Emptying the temporary table for each combo keeps units gathered for
                            // a combo that failed out of the next combo's candidates.
                            dtComboTemp.Clear();

                            foreach (DataRow rowSubgrupos in dtComboSubgrupos.Rows) {
                                // flag para saber se os itens deste subgrupo foram todos encontrados
                                rowSubgrupos["SubgrupoCompleto"] = false;

                                // Procura os produtos por subgrupo na venda
                                string filtroSubgrupo = "CodigoSubgrupo = " + rowSubgrupos["CodigoSubgrupo"].ToString();
                                // Units from every product in this subgroup are scanned, and
                                // qtdeItensAchados counts across them, so a subgroup needing 2
                                // units can be filled by one unit each of two different products.
                                DataTable dtProdutosPorSubgrupo = FiltrarDataTable(filtroSubgrupo, dtProdutosCombo);

                                int qtdeItensAchados = 0;
                                foreach (DataRow rowProdutosPorSubgrupo in dtProdutosPorSubgrupo.Rows) {
                                    // Procura o mesmo item pelo mesmo subgrupo
                                    string filtro = "CodigoSubgrupo = " + rowSubgrupos["CodigoSubgrupo"].ToString() + " and CodigoProduto = '" + Convert.ToInt64(rowProdutosPorSubgrupo["CodigoProduto"]).ToString() + "'";
                                    // Filtering again by product on each pass picks up flags set
                                    // by earlier passes, since each filter copies the current
                                    // state of dtProdutosCombo.
                                    DataTable dtProdutosPorSubgrupoTemp = FiltrarDataTable(filtro, dtProdutosCombo);
                                    int qtdeItensSubgrupo = Convert.ToInt32(rowSubgrupos["QuantidadeItens"]);

                                    // Para cada item no subgrupo
                                    foreach (DataRow rowProduto in dtProdutosPorSubgrupoTemp.Rows) {
                                        string filtroCombo = "CodigoSubgrupo = " + rowSubgrupos["CodigoSubgrupo"].ToString() + " AND CodigoEstoque = " + Convert.ToInt64(rowProdutosPorSubgrupo["CodigoProduto"]).ToString() + " AND CodigoCombo = " + rowComboTotalItens["CodigoCombo"].ToString();
                                        // The unit counts only if this combo, not just some combo,
                                        // lists the product under this subgroup.
                                        DataTable dt = FiltrarDataTable(filtroCombo, DtCombosEstoque);

                                        if (dt.Rows.Count > 0 && Convert.ToBoolean(rowProduto["ComboJaAdicionado"]) == false) {
                                            DataRow row = dtComboTemp.NewRow();
                                            row["Id"] = rowProduto["Id"];
                                            row["CodigoProduto"] = rowProduto["CodigoProduto"];
                                            row["DescricaoProduto"] = rowProduto["DescricaoProduto"];
                                            row["Linha"] = rowProduto["Linha"];
                                            row["ProdutoDeCombo"] = true;
                                            row["ControleCombo"] = ControleCombo;
                                            row["ComboJaAdicionado"] = true;
                                            row["Preco"] = rowProduto["Preco"];
                                            row["Quantidade"] = 1;
                                            row["Subgrupo"] = rowProduto["Subgrupo"];
                                            row["CodigoSubgrupo"] = rowProduto["CodigoSubgrupo"];
                                            row["CodigoCombo"] = rowComboTotalItens["CodigoCombo"];
                                            row["DescricaoCombo"] = rowComboTotalItens["DescricaoCombo"];
                                            row["QtdeItensSubgrupo"] = qtdeItensSubgrupo;
                                            row["ItemCancelado"] = false;
                                            row["QtdeRestante"] = rowProduto["QtdeRestante"];
                                            row["QtdeCombo"] = rowProduto["QtdeCombo"];
                                            dtComboTemp.Rows.Add(row);

                                            // Atualiza os itens que foram encontrados em combo
                                            DataRow rowProdutosCombo = dtProdutosCombo.Rows.Find(new object[] { rowProduto["Id"], rowProduto["Linha"] });
                                            // Marking the original row keeps the same unit from
                                            // being counted twice in this combo and from being
                                            // offered to later attempts.
                                            rowProdutosCombo["ComboJaAdicionado"] = true;

                                            // Gravar combinação na memória
                                            qtdeItensAchados++;
                                            // Reaching QuantidadeItens completes the subgroup; any
                                            // further units of that subgroup stay free for other
                                            // instances.
                                            if (qtdeItensAchados == qtdeItensSubgrupo) {
                                                rowSubgrupos["SubgrupoCompleto"] = true;
                                                break;
                                            }
                                        }
                                    }

                                    if (Convert.ToBoolean(rowSubgrupos["SubgrupoCompleto"])) break;
                                }
                            }

                            // A combo counts as complete only if every one of its subgroups is
                            // flagged; a combo with no subgroup rows stays incomplete.
                            qtdeSubgruposCompleta = false;
                            foreach (DataRow dr in dtComboSubgrupos.Rows) {
                                qtdeSubgruposCompleta = Convert.ToBoolean(dr["SubgrupoCompleto"]);
                                if (qtdeSubgruposCompleta == false) break;
                            }
                        }

                        // Se completou, adiciona à lista de combos
                        if (qtdeSubgruposCompleta) {
                            // Zera todos os combos adicionados e adiciona o combo em questão a grade
                            foreach (DataRow rowTemp in dtComboTemp.Rows) {
                                // Rows added here carry the ControleCombo, CodigoCombo and
                                // DescricaoCombo of this instance; DefinirCombos and MontarCombo
                                // group them by ControleCombo.
                                dtSubgruposCompletos.ImportRow(rowTemp);
                            }

                            // Writes the in-combo and remaining counts for each affected line back
                            // to the grid before returning, so only one instance is formed per
                            // call.
                            SetQtdeEmAVer(dtComboTemp, ref ListaProdutos, false);

                            return true;
                        } else {
                            // Não completou o combo. Limpa a flag de inserido
                            foreach (DataRow rowTemp in dtComboTemp.Rows) {
                                // Releases the units gathered for the failed combo so the next
                                // combo in DtCombos can claim them.
                                DataRow rowProdutosCombo = dtProdutosCombo.Rows.Find(new object[] { rowTemp["Id"], rowTemp["Linha"] });
                                rowProdutosCombo["ComboJaAdicionado"] = false;
                                SetQtdeEmAVer(dtComboTemp, ref ListaProdutos, true);
                            }
                        }
                    }
                }
                // Reached when the unit was already taken or when no combo completed.
                return false;
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
                return false;
            }
        }

        // Itera cada produto na lista de subgrupos e chama processar combo para determinar se está completo ou não o combo
        void ProcurarProdutosPorSubGrupo(ref DataTable dtProdutosCombo, ref DataTable dtSubgruposCompletos, ref ListView ListaProdutos) {
            // Gives every unit a turn to trigger ProcessaCombo; the flag is read at the time of
            // each call, so units taken by an earlier call are skipped. At most one instance is
            // formed per call, so the number of instances cannot exceed the number of units.
            try {
                // The temporary table shares the schema and (Id, Linha) key of the result table,
                // which lets ImportRow move rows across unchanged.
                DataTable dtComboTemp = dtSubgruposCompletos.Clone();

                foreach (DataRow rowProdutoLista in dtProdutosCombo.Rows) {
                    ProcessaCombo(Convert.ToBoolean(rowProdutoLista["ComboJaAdicionado"]), ref dtComboTemp, ref dtProdutosCombo, ref ListaProdutos, ref dtSubgruposCompletos);
                }
                DataView dv = new DataView(dtSubgruposCompletos);
                dv.Sort = "CodigoCombo ASC,ControleCombo ASC, Linha ASC,  Subgrupo ASC";

            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Seta o label "Em Combo" (Qtde dos itens que compõe combo) e "Em Aberto" (qtde dos itens que não precisam de combo
        void SetQtdeEmAVer(DataTable dtComboTemp, ref ListView listaProdutos, bool qtdeZerada) {
            // Writes the in-combo count and the remaining count of each grid line touched by one
            // instance. Each temporary row is one unit, so summing Quantidade gives units per
            // line; for example, a line of 3 units with 2 in the instance gets in-combo 2 and
            // remaining 1. Only the completed-combo call, with qtdeZerada false, reaches
            // ListaECombo.
            try {
                // Distinct (Linha, CodigoProduto) pairs give one grid update per line and product.
                DataTable distinctCodigo = dtComboTemp.DefaultView.ToTable(true, new string[] { "Linha", "CodigoProduto" });

                foreach (DataRow rowLinha in distinctCodigo.Rows) {
                    int qtdeCombo = 0;
                    int controleCombo = 0;
                    if (!qtdeZerada) {
                        qtdeCombo = Convert.ToInt32(dtComboTemp.Compute("sum(Quantidade)", "Linha = " + rowLinha["Linha"].ToString() + " and CodigoProduto = " + rowLinha["CodigoProduto"].ToString()));

                        // All rows in the temporary table belong to one combo, so the first
                        // distinct row's CodigoCombo is that combo's code.
                        DataTable distinctControleCombo = dtComboTemp.DefaultView.ToTable(true, new string[] { "CodigoCombo", "Linha" });
                        if (distinctControleCombo.Rows.Count > 0) controleCombo = Convert.ToInt32(distinctControleCombo.Rows[0]["CodigoCombo"]);
                    }

                    // Counts the units of the line across the whole sale, not only the
                    // combo-eligible ones.
                    int qtdeLista = Convert.ToInt32(DtProdutosLista.Compute("sum(Quantidade)", "Linha = " + rowLinha["Linha"].ToString()));
                    int qtdeRestante = qtdeLista - qtdeCombo; ;
                    if (!qtdeZerada) ListaECombo(ref listaProdutos, Convert.ToInt32(rowLinha["Linha"]), qtdeCombo.ToString(), qtdeRestante.ToString(), !qtdeZerada, controleCombo);
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        /// <summary>
        /// Updates the first non-separator grid item whose item number equals indice; later items
        /// with the same number are left alone. Col_QtdeCombo is added to rather than replaced, so
        /// it keeps counts from earlier writes until RemoveLinhaDataTable sets it to 0, while
        /// Col_QtdeRestante is overwritten. Col_ControleCombo takes the current ControleCombo
        /// property, which is the instance ProcessaCombo has just numbered.
        /// </summary>
        void ListaECombo(ref ListView listaProdutos, int indice, string qtdeCombo, string qtdeRestante, bool comboAdicionado, int codigoCombo) {
            try {
                foreach (ListViewItem item in listaProdutos.Items) {
                    if (!item.SubItems[0].Text.StartsWith("----") && !item.SubItems[0].Text.StartsWith(">")) {
                        if (item.SubItems[ColunasLista.Col_Item].Text.Trim().Length > 0) {
                            if (Convert.ToInt32(item.SubItems[ColunasLista.Col_Item].Text) == indice) {
                                item.SubItems[ColunasLista.Col_QtdeCombo].Text = (Convert.ToInt32(item.SubItems[ColunasLista.Col_QtdeCombo].Text) + Convert.ToInt32(qtdeCombo)).ToString();
                                item.SubItems[ColunasLista.Col_QtdeRestante].Text = qtdeRestante.ToString();

                                if (comboAdicionado) {
                                    item.SubItems[ColunasLista.Col_ControleCombo].Text = ControleCombo.ToString();
                                    item.SubItems[ColunasLista.Col_CodigoCombo].Text = codigoCombo.ToString();
                                } else {
                                    item.SubItems[ColunasLista.Col_ControleCombo].Text = "0";
                                    item.SubItems[ColunasLista.Col_CodigoCombo].Text = "0";
                                }
                                // bool.ToString writes "True" or "False"; Convert.ToBoolean reads
                                // either case, so CarregarDataTableListaProdutos can parse it
                                // back.
                                item.SubItems[ColunasLista.Col_ComboAdicionado].Text = comboAdicionado.ToString();
                                break;
                            }
                        }
                    }
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Determina quais são os combos que foram encontrados
        void DefinirCombos(DataTable dtSubgrupos, DataTable dtRetorno) {
            // Turns unit rows into one discount row per instance. Every member row of an instance
            // builds the same key, so the filter on CodigoCombo, ControleCombo and LinhasAfetadas
            // lets only the first one through, which also avoids a duplicate on the ControleCombo
            // primary key.
            try {
                foreach (DataRow rowSubgrupo in dtSubgrupos.Rows) {
                    // FiltrarDataTable keeps source order, so the lines of an instance are joined
                    // in the order its units were taken.
                    DataTable dtSubgruposTemp = FiltrarDataTable("ControleCombo = " + rowSubgrupo["ControleCombo"].ToString(), dtSubgrupos);

                    DataRow row = dtRetorno.NewRow();
                    row["CodigoCombo"] = Convert.ToInt32(rowSubgrupo["CodigoCombo"]);
                    row["ControleCombo"] = Convert.ToInt32(rowSubgrupo["ControleCombo"]);
                    row["DescricaoCombo"] = rowSubgrupo["DescricaoCombo"].ToStringDBNull();
                    // Placeholder; CalcularDesconto fills the discount from DtCombos.
                    row["ValorDesconto"] = 0;

                    // Cria string a respeito das linhas afetadas
                    string linhasAfetadas = "";
                    for (int i = 0; i <= dtSubgruposTemp.Rows.Count - 1; i++) {
                        if (i > 0) linhasAfetadas += "-";
                        linhasAfetadas += dtSubgruposTemp.Rows[i]["Linha"].ToString();
                    }
                    row["LinhasAfetadas"] = linhasAfetadas;

                    string filtro = "CodigoCombo = " + row["CodigoCombo"].ToString() +
                                    " and ControleCombo = " + row["ControleCombo"].ToString() +
                                    " and LinhasAfetadas = '" + linhasAfetadas + "'";

                    DataTable dtComboJaAdicionado = FiltrarDataTable(filtro, dtRetorno);

                    if (dtComboJaAdicionado.Rows.Count == 0) dtRetorno.Rows.Add(row);
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Destaca as linhas que fazem parte de combos
        void DestacarLinhas(ref ListView listaProdutos, DataTable dtSubgrupo) {
            // Colours the first non-excluded grid item on each unit row's line with the colour of
            // its instance; a line used by two instances keeps the colour of the later row.
            try {
                foreach (DataRow rowSubgrupo in dtSubgrupo.Rows) {
                    for (int i = 0; i <= listaProdutos.Items.Count - 1; i++) {
                        ListViewItem item = (ListViewItem)listaProdutos.Items[i];
                        if (!item.SubItems[0].Text.StartsWith("----") && !item.SubItems[0].Text.StartsWith(">")) {
                            if (item.SubItems[ColunasLista.Col_Item].Text.Trim().Length > 0) {
                                if ((Convert.ToInt32(item.SubItems[ColunasLista.Col_Item].Text) == Convert.ToInt32(rowSubgrupo["Linha"]))
                                   & (Convert.ToBoolean(item.SubItems[ColunasLista.Col_ItemExcluido].Text) == false)) {
                                    item.BackColor = GetCorLinhaCombo(Convert.ToInt32(rowSubgrupo["ControleCombo"]));
                                    break;
                                }
                            }
                        }
                    }
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Localiza as linhas que são afetadas e insere no dtControleCombo
        void SetLinhasAfetadas() {
            try {
                DtControleComboLinha.Clear();
                string[] arrayLinhas;

                foreach (DataRow rowDesconto in DtValorDesconto.Rows) {
                    arrayLinhas = rowDesconto["LinhasAfetadas"].ToString().Split('-');

                    foreach (string linha in arrayLinhas) {
                        DataRow rowControle = DtControleComboLinha.NewRow();
                        rowControle["CodigoCombo"] = rowDesconto["ControleCombo"];
                        rowControle["LinhaAfetada"] = Convert.ToInt32(linha);
                        DtControleComboLinha.Rows.Add(rowControle);
                    }
                }

            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        /// <summary>
        /// Copies each combo's ValorDesconto from DtCombos onto every instance of that combo, then
        /// totals them. Example: two instances of a combo worth 5.00 and one of a combo worth 3.50
        /// give 13.50. An instance whose CodigoCombo has no DtCombos row keeps the 0 set by
        /// DefinirCombos.
        /// </summary>
        decimal CalcularDesconto(DataTable dtValorDesconto) {
            try {
                // Popula o valor do desconto
                foreach (DataRow rowCombo in DtCombos.Rows) {
                    foreach (DataRow row in dtValorDesconto.Rows) {
                        if (Convert.ToInt32(rowCombo["CodigoCombo"]) == Convert.ToInt32(row["CodigoCombo"])) {
                            row["ValorDesconto"] = Convert.ToDecimal(rowCombo["ValorDesconto"]);
                        }
                    }
                }

                // Descobre o valor a ser abatido na venda
                decimal temRetorno = 0;
                foreach (DataRow row in dtValorDesconto.Rows) {
                    temRetorno += Convert.ToDecimal(row["ValorDesconto"]);
                }

                return temRetorno;

            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
                return 0;
            }
        }
        #endregion

        #region Métodos Públicos
        /// <summary>
        /// Builds an off-screen ListView from the items ComboDAL returns for mesa and loja, runs
        /// the full pipeline on it and returns the total combo discount. IniciaDataTableCombos is
        /// called here, so the rules are reloaded on every call. strCon, mesa and loja go only to
        /// the DAL query; the rule tables use the configured connection.
        /// </summary>
        public decimal MontarComboBanco(string strCon, string mesa, string loja) {
            ComboDAL dal = new ComboDAL();
            DataTable dt = dal.GetProdutosMovimentacao(strCon, mesa, loja);
            ListView lv = new ListView();
            // Each row becomes one item whose subitems are added in a fixed sequence. The text
            // defaults for the excluded, cancelled, combo count, combo code and control columns
            // are the values CarregarDataTableListaProdutos parses, so they must stay valid
            // booleans or integers.
            for (int i = 0; i <= dt.Rows.Count - 1; i++) {
                ListViewItem _LV = new ListViewItem(new ListViewItem.ListViewSubItem[] {
                                        new ListViewItem.ListViewSubItem() { Name = "Col_Produto", Text = dt.Rows[i]["Nome Produto"].ToString() }},
                                        0);
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "", Text = "" });
                // Quantity is formatted with up to four decimals, so a fractional quantity such as
                // 1.5 fails the whole-number parse and never joins a combo.
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Qtde", Text = dt.Rows[i]["Quantidade"].ToDecimal().ToString("0.####") });
                // Line value is quantity times price less descontoSocioTorcedor, for example 2 x
                // 10.00 - 1.00 = 19.00.
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Valor", Text = ((dt.Rows[i]["Quantidade"].ToDecimal() * dt.Rows[i]["Preço"].ToDecimal()) - dt.Rows[i]["descontoSocioTorcedor"].ToDecimal()).ToString() });
                // The same counter fills the item number and Col_ItemECF; the item number is the
                // Linha that ties units, instances and colours back to this item.
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Item", Text = dt.Rows[i]["Contador Inteiros"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_ItemECF", Text = dt.Rows[i]["Contador Inteiros"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Fracionado", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "ColCodigo", Text = dt.Rows[i]["Código Produto"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_QtdeDecimal", Text = dt.Rows[i]["Quantidade"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Preco", Text = dt.Rows[i]["Preço"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Unidade", Text = "UN" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Adicional", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_AdicionalMin", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_DiferencaFracionado", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_ItemExcluido", Text = "false" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Subgrupo", Text = dt.Rows[i]["Subgrupo"].ToString() });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_QtdeCombo", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_QtdeRestante", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_ControleCombo", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_ComboAdicionado", Text = "false" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_CodigoCombo", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Atendente", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Data", Text = "" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Promotor", Text = "0" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Observacao", Text = "" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_Hora", Text = "" });
                _LV.SubItems.Add(new ListViewItem.ListViewSubItem() { Name = "Col_ComboCancelado", Text = "false" });
                lv.Items.Add(_LV);
            }

            IniciaDataTableCombos();
            MontarCombo(ref lv);
            return Resumo.ValorCombos;
        }

        // Monta combo e atualiza a grade de itens
        public void MontarCombo(ref ListView pListaProdutos) {
            // Runs the whole detection on the grid and leaves the results in Combos, Resumo,
            // DtValorDesconto and DtControleComboLinha. The steps depend on each other in this
            // order: unit rows, eligible units, greedy grouping into instances, one discount row
            // per instance, discount values, line pairs, then ComboVendido objects and colours.
            // IniciaDataTableCombos must run first; without it the null tables throw and the catch
            // only logs.
            try {
                // Every item goes back to the base colour first, so highlights from a previous run
                // do not remain.
                foreach (ListViewItem item in pListaProdutos.Items) item.BackColor = Color.LightCyan;

                // Results of a previous run are dropped, including any header data set by
                // SetCabecalhoCombo.
                _combos = new List<ComboVendido>();
                Resumo = new ComboResumo();

                DtProdutosLista = CarregarDataTableListaProdutos(pListaProdutos, DtProdutosLista);

                DataTable dtItensEmCombo = CarregarDataTableItensCombo(DtProdutosLista);
                DataTable dtSubgruposCompletos = DtProdutosLista.Clone();

                ProcurarProdutosPorSubGrupo(ref dtItensEmCombo, ref dtSubgruposCompletos, ref pListaProdutos);

                Resumo.QtdeCombo = 0;
                DtValorDesconto.Clear();

                // DefinirCombos is skipped when no instance formed, which leaves DtValorDesconto
                // empty.
                if (dtSubgruposCompletos.Rows.Count > 0) DefinirCombos(dtSubgruposCompletos, DtValorDesconto);

                CalcularDesconto(DtValorDesconto);

                SetLinhasAfetadas();

                if (DtValorDesconto != null)
                {
                    if (DtValorDesconto.Rows.Count > 0)
                    {
                        // Combos
                        foreach (DataRow valorDescontoRow in DtValorDesconto.Rows)
                        {
                            ComboVendido combo = new ComboVendido();
                            combo.NumLoja = Configuracoes.Config.NumeroLojaIni.ToInt32();
                            combo.CodigoCombo = valorDescontoRow["CodigoCombo"].ToInt32();
                            // DataVenda is the current local time as text in the current culture's
                            // format.
                            combo.DataVenda = DateTime.Now.ToString();
                            combo.ValorDesconto = valorDescontoRow["ValorDesconto"].ToDecimal();
                            combo.DescricaoCombo = valorDescontoRow["DescricaoCombo"].ToStringDBNull();

                            // All unit rows of this instance become its items, one per unit with
                            // Quantidade 1, so a product taken twice appears as two items.
                            DataTable dtSubgrupercodigoCombo = FiltrarDataTable("ControleCombo = " + valorDescontoRow["ControleCombo"].ToStringDBNull(), dtSubgruposCompletos);
                            foreach (DataRow rowSubgrupos in dtSubgrupercodigoCombo.Rows)
                            {
                                CombosVendidosItem cmbItem = new CombosVendidosItem();
                                cmbItem.ComboId = rowSubgrupos["CodigoCombo"].ToInt32();
                                cmbItem.CodigoProduto = rowSubgrupos["CodigoProduto"].ToInt64();
                                cmbItem.NomeProduto = rowSubgrupos["DescricaoProduto"].ToStringDBNull();
                                // DataRow lookup by column name falls back to a case-insensitive
                                // match, so "preco" finds the Preco column.
                                cmbItem.Preco = rowSubgrupos["preco"].ToDecimal();
                                cmbItem.Quantidade = rowSubgrupos["Quantidade"].ToDecimal();
                                cmbItem.DescricaoSubGrupo = rowSubgrupos["Subgrupo"].ToStringDBNull();
                                cmbItem.CodigoSubgrupo = rowSubgrupos["CodigoSubgrupo"].ToInt32();
                                cmbItem.ChaveCombo = rowSubgrupos["ControleCombo"].ToInt32();

                                combo.Itens.Add(cmbItem);
                            }

                            _combos.Add(combo);
                            Resumo.QtdeCombo += 1;
                            Resumo.ValorCombos += valorDescontoRow["ValorDesconto"].ToDecimal();
                        }
                        // Colouring runs only when at least one instance was found; otherwise
                        // items keep the base colour set at the start.
                        DestacarLinhas(ref pListaProdutos, dtSubgruposCompletos);
                    }
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Grava os dados do cabeçalho do combo
        public void SetCabecalhoCombo(string numSerieEcf, int coo, string setor, int numCaixa,
                                        string nomeCaixa, bool cupomFiscal, bool nfe, bool ped, bool cnfm, int nsu, Guid guidVenda) {
            // Stamps the sale header onto every combo from the latest MontarCombo. Call it after
            // MontarCombo and before GravarCombosVendidos, because a new MontarCombo replaces the
            // list and loses these values.
            try {
                foreach (ComboVendido combo in _combos) {
                    combo.NumSerieECF = numSerieEcf;
                    combo.COO = coo;
                    combo.Setor = setor;
                    combo.NumCaixa = numCaixa;
                    combo.NomeCaixa = nomeCaixa;
                    combo.CupomFiscal = cupomFiscal;
                    combo.NFe = nfe;
                    combo.PED = ped;
                    combo.CNFM = cnfm;
                    combo.NSU = nsu;
                    combo.GuidVenda = guidVenda;
                }
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Grava relação de combos vendido de uma venda
        public void GravarCombosVendidos() {
            // Saves the current list through ComboDAL; failures are logged and not rethrown, so
            // the caller gets no signal.
            try {
                ComboDAL dal = new ComboDAL();
                dal.GravarCombosVendidos(_combos);
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // No caso de exclusão de venda, marca todos os combos daquela venda como excluídos
        public void CancelarComboVendido(string numSerieEcf, int coo, int numLoja) {
            // Delegates to ComboDAL using the ECF serial, COO and store number as the key; errors
            // are only logged.
            try {
                ComboDAL dal = new ComboDAL();
                dal.CancelaComboVendido(numSerieEcf, coo, numLoja);
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Atualiza o COO e NSU na venda dos combos por motivo de encerramento da venda
        public void AtualizarCooGecf(string numSerieEcf, int coo, int numLoja, int nsu) {
            // Uses the same key as CancelarComboVendido, with nsu passed along; errors are only
            // logged.
            try {
                ComboDAL dal = new ComboDAL();
                dal.AtualizarCooGecf(numSerieEcf, coo, numLoja, nsu);
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), true);
            }
        }

        // Remove uma linha do DataTable passada como parâmetro
        public void RemoveLinhaDataTable(int item, ref ListView ListaProdutos) {
            // Clears the combo state on every non-separator grid item: counts and codes go to 0,
            // the remaining count is reset to the full quantity text, and the background returns
            // to LightCyan. The next MontarCombo then rebuilds combos from scratch.
            try {
                for (int i = 0; i <= ListaProdutos.Items.Count - 1; i++) {
                    ListViewItem _item = (ListViewItem)ListaProdutos.Items[i];

                    if (!_item.SubItems[0].Text.StartsWith("----")) {
                        if (!_item.SubItems[0].Text.StartsWith(">")) {
                            _item.SubItems[ColunasLista.Col_ControleCombo].Text = "0";
                            _item.SubItems[ColunasLista.Col_CodigoCombo].Text = "0";
                            _item.SubItems[ColunasLista.Col_QtdeCombo].Text = "0";
                            _item.SubItems[ColunasLista.Col_QtdeRestante].Text = ListaProdutos.Items[i].SubItems[ColunasLista.Col_Qtde].Text;
                            _item.SubItems[ColunasLista.Col_ComboAdicionado].Text = "false";
                            _item.BackColor = Color.LightCyan;
                        }
                    }
                }

            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), false);
            }
        }

        // Inicializa os DataTables necessários para a Classe existir e trabalhar com os combos existentes no Banco
        public void IniciaDataTableCombos() {

            // Combos do banco de dados
            try {
                // Loads the combo rules and creates empty working tables, and must run before
                // MontarCombo. The store number from configuration is passed to each stored
                // procedure as @NumeroLoja.
                _combos = new List<ComboVendido>();
                Resumo = new ComboResumo();

                // Pega o estoque de combos:
                string connectionString = Configuracoes.Config.ConexaoDados;
                // If the main connection cannot be opened, the local connection string is used for
                // all four queries.
                if (this.TerminalOffLine()) connectionString = Configuracoes.Config.ConexaoDadosLocal;

                GerenciadorDeConexoes.ConnectionManager smConnection = new GerenciadorDeConexoes.ConnectionManager(connectionString);
                string strSql = null;

                // Combos
                strSql = "EXECUTE getCombos @NumeroLoja";

                DtCombos = smConnection.GetDataTable(strSql, ParametrosLoja(), true);

                PossuiCombos = false;
                // PossuiCombos reflects whether getCombos returned any rows; a null result counts
                // as none.
                if (DtCombos != null) PossuiCombos = DtCombos.Rows.Count > 0;

                // Combo por subgrupo
                strSql = "EXECUTE getCombosSubgrupo @NumeroLoja";
                DtCombosSubgrupo = smConnection.GetDataTable(strSql, ParametrosLoja(), true);
                if (DtCombosSubgrupo == null) DtCombosSubgrupo = new DataTable();

                // Códigos dos produtos em estoque
                strSql = "EXECUTE getCombosEstoque @NumeroLoja";
                DtCombosEstoque = smConnection.GetDataTable(strSql, ParametrosLoja(), true);
                if (DtCombosEstoque == null) DtCombosEstoque = new DataTable();

                // Total de itens em cada subgrupo
                strSql = "EXECUTE GetCombosItensPorCombo @NumeroLoja";
                DtCombosTotalItensPorSubgrupo = smConnection.GetDataTable(strSql, ParametrosLoja(), true);

                // Construir DataTables em memória
                DtProdutosLista = new DataTable();
                DtProdutosLista.Columns.Add("Id", typeof(int));
                DtProdutosLista.Columns.Add("CodigoProduto", typeof(long));
                DtProdutosLista.Columns.Add("DescricaoProduto", typeof(string));
                DtProdutosLista.Columns.Add("Linha", typeof(int));
                DtProdutosLista.Columns.Add("ProdutoDeCombo", typeof(bool));
                DtProdutosLista.Columns.Add("ComboJaAdicionado", typeof(bool));
                DtProdutosLista.Columns.Add("Preco", typeof(decimal));
                DtProdutosLista.Columns.Add("Quantidade", typeof(decimal));
                DtProdutosLista.Columns.Add("Subgrupo", typeof(string));
                DtProdutosLista.Columns.Add("CodigoSubgrupo", typeof(int));
                DtProdutosLista.Columns.Add("CodigoCombo", typeof(int));
                DtProdutosLista.Columns.Add("DescricaoCombo", typeof(string));
                DtProdutosLista.Columns.Add("QtdeItensSubgrupo", typeof(int));
                DtProdutosLista.Columns.Add("ItemCancelado", typeof(bool));
                DtProdutosLista.Columns.Add("QtdeRestante", typeof(int));
                DtProdutosLista.Columns.Add("QtdeCombo", typeof(int));
                DtProdutosLista.Columns.Add("ControleCombo", typeof(int));
                // The (Id, Linha) key is what Rows.Find in ProcessaCombo searches on, and every
                // Clone of this table carries it.
                DtProdutosLista.PrimaryKey = new DataColumn[] { DtProdutosLista.Columns["Id"], DtProdutosLista.Columns["Linha"] };

                DtValorDesconto = new DataTable("DescontoPorCombo");
                DtValorDesconto.Columns.Add("CodigoCombo", typeof(int));
                DtValorDesconto.Columns.Add("ControleCombo", typeof(int));
                DtValorDesconto.Columns.Add("ValorDesconto", typeof(decimal));
                DtValorDesconto.Columns.Add("LinhasAfetadas", typeof(string));
                DtValorDesconto.Columns.Add("DescricaoCombo", typeof(string));
                // Keyed by ControleCombo, so there is one row per combo instance.
                DtValorDesconto.PrimaryKey = new DataColumn[] { DtValorDesconto.Columns["ControleCombo"] };
                DtValorDesconto.PrimaryKey = new DataColumn[] { DtValorDesconto.Columns["ControleCombo"] };

                DtControleComboLinha = new DataTable("ControleComboLinha");
                DtControleComboLinha.Columns.Add("CodigoCombo", typeof(int));
                DtControleComboLinha.Columns.Add("LinhaAfetada", typeof(int));
            } catch (Exception ex) {
                UteisExtensions.Uteis.GravarLogErro(ex, this, ex.ToString(), false);
            }
        }

        /// <summary>
        /// Returns a new table with the same schema holding copies of the rows that match filtro.
        /// Editing those copies leaves dt unchanged, which is why ProcessaCombo writes flags back
        /// through Rows.Find. An invalid filter expression throws, and the calling method's catch
        /// logs it.
        /// </summary>
        public DataTable FiltrarDataTable(string filtro, DataTable dt) {
            DataTable retorno = null;
            DataRow[] rows = dt.Select(filtro);
            retorno = dt.Clone();

            foreach (DataRow row in rows) {
                retorno.ImportRow(row);
            }

            return retorno;
        }

        /// <summary>
        /// Unlike FiltrarDataTable, returns the matching rows of dt themselves, so changes to them
        /// apply to dt.
        /// </summary>
        public DataRow[] GetDataRows(string filtro, DataTable dt) {
            DataRow[] rows = dt.Select(filtro);

            return rows;
        }

        /// <summary>
        /// Probes the main connection by opening and closing it; any exception, such as an
        /// unreachable server, makes the terminal count as offline.
        /// </summary>
        private bool TerminalOffLine() {
            try {
                SqlConnection smConnection = new SqlConnection(Configuracoes.Config.ConexaoDados);
                smConnection.Open();
                smConnection.Close();
                return false;
            } catch (Exception) {
                return true;
            }
        }

        /// <summary>
        /// A fresh list and parameter are built for each query, so no SqlParameter instance is
        /// reused across commands.
        /// </summary>
        private List<SqlParameter> ParametrosLoja() {
            return new List<SqlParameter> { new SqlParameter("@NumeroLoja", Configuracoes.Config.NumeroLojaIni) };
        }
        #endregion
    }
}

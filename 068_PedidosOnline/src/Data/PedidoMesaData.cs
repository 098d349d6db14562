/*
 * Records and reads table (mesa) orders in SQL Server through stored procedures, all run via the
 * Conexao singleton. SalvarDados loads the table's open-sale data (movement sequence, item counter
 * and sale GUID) or starts new data, then SalvarItens and SalvarItem insert each order item, its
 * fractions and its additionals, and return the internal codes linked to the external codes. The
 * query methods turn procedure result sets back into DTOs, rebuilding the fraction groups and
 * additionals for the items of a table. Most commands are attached to the inherited m_Trans
 * transaction, so writes and later reads made through one instance share it.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using PedidosOnline.Common;
using System.Data.SqlClient;
using System.Data;
using PedidosOnline.Extensions;

using RenroNex.Extensions;
using PedidosOnline.Enum;
using ClassesMisterChefNet.Configuracoes;
using System.Globalization;
using ClassesMisterChefNet;

namespace PedidosOnline.Data
{
    /// <summary>
    /// Uses m_Trans, m_CadastroData, GerarSequenciaMesa and AtualizarIdFracao without declaring
    /// them, and the class is not partial, so they come from PedidoDataBase.
    /// </summary>
    class PedidoMesaData : PedidoDataBase
    {
        #region Métodos Públicos

        /// <summary>
        /// Insere ou atualiza os itens do pedido
        /// </summary>
        /// <param name="codigoIntegracao"></param>
        /// <param name="pedido"></param>
        /// <param name="numeroMesa"></param>
        /// <returns></returns>
        public SalvarDadosMesaResultado SalvarDados(int codigoIntegracao, PedidoMesaDTO pedido, int numeroMesa)
        {
            var resultado = new SalvarDadosMesaResultado();

            // Returns null when the procedure finds no row for the table, which is the case
            // handled just below.
            var dadosMesa = ObterDadosMesaAberta(numeroMesa);

            if (dadosMesa == null)
            {
                // The new data is not stored on its own here; the sequence, the starting counter
                // of 1 and the new sale GUID reach the database only as parameters of every item
                // row inserted by SalvarItem.
                dadosMesa = new DadosMesaAbertaDTO
                {
                    SequenciaMovimentacao = GerarSequenciaMesa(),
                    ContadorInteiros = 1,
                    GuidVenda = Guid.NewGuid()
                };
            }

            // SalvarItens advances its own copy of the item counter, so dadosMesa.ContadorInteiros
            // keeps the value it was read or created with.
            resultado.CodigosItens = SalvarItens(codigoIntegracao, pedido, numeroMesa, dadosMesa);
            // The sale GUID and sequence are returned so the caller can tell which sale the
            // inserted items were added to, including when a new one was just started.
            resultado.GuidVenda = dadosMesa.GuidVenda;
            resultado.SequenciaMovimentacao = dadosMesa.SequenciaMovimentacao;

            return resultado;
        }

        /// <summary>
        /// Realiza atualização de cabeçalho para encerrar dados do pedido
        /// </summary>
        /// <param name="mesa"></param>
        /// <param name="terminal"></param>
        public void EncerrarPedido(int mesa, int terminal)
        {
            // Unlike the other commands, this one does not set command.Transaction; m_Trans is
            // passed to ExecutaComando instead.
            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "MovimentaçãoEncerraPedido";

                // Table and terminal are the only inputs; the procedure works out which rows to
                // close from them.
                command.Parameters.AdicionarParametro("@Mesa_1", mesa);
                command.Parameters.AdicionarParametro("@Terminal_2", terminal);

                Conexao.GetInstance().ExecutaComando(command, m_Trans);
            }            
        }

        /// <summary>
        /// Obtém o número da mesa que foi agrupada em uma outra mesa
        /// </summary>
        /// <param name="numeroMesa"></param>
        /// <returns></returns>
        public int? ObterNumeroMesaAgrupada(int numeroMesa)
        {
            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "MesasAgrupadasSelect";

                command.Parameters.AdicionarParametro("@Mesa_Agrupada_1", numeroMesa);

                int resultado = 0;
                // Null means either no value came back, a DBNull (whose ToString is empty and
                // fails TryParse) or text that is not an integer.
                object obj = Conexao.GetInstance().ExecuteScalar(command);
                if (obj != null && int.TryParse(obj.ToString(), out resultado))
                {
                    return resultado;
                }
                else
                {
                    return null;
                }
                
            }
        }

        /// <summary>
        /// Obtém o status da mesa
        /// </summary>
        /// <param name="numeroMesa"></param>
        public StatusPedidoMesaEnum ConsultarStatusMesa(int numeroMesa)
        {
            // The starting value is always replaced by the procedure's result below.
            StatusPedidoMesaEnum status = StatusPedidoMesaEnum.Disponivel;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Status_Mesa";

                command.Parameters.AdicionarParametro("@Mesa", numeroMesa);

                // The scalar is converted to text and then to StatusPedidoMesaEnum by the ToEnum
                // extension, so the procedure must return something that extension can map.
                status = Conexao.GetInstance().ExecuteScalar(command).ToString().ToEnum<StatusPedidoMesaEnum>();
            }

            return status;
        }
        
        /// <summary>
        /// Consulta o código de integração de um item pelo código externo
        /// </summary>
        /// <param name="codigoIntegracao"></param>
        /// <param name="codigoExterno"></param>
        /// <returns></returns>
        public int? ObterItemCodigoExterno(int codigoIntegracao, string codigoExterno)
        {
            int codigoInterno = 0;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Item_Codigo_Externo";

                command.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                command.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);

                // Same null rule as ObterNumeroMesaAgrupada: no value, DBNull or non-integer text
                // all give null rather than 0.
                object resultado = Conexao.GetInstance().ExecuteScalar(command);

                if (resultado != null && int.TryParse(resultado.ToString(), out codigoInterno))
                {
                    return codigoInterno;
                }
                else
                {
                    return null;
                }
            }
        }

        /// <summary>
        /// Consulta os itens de um pedido de venda
        /// </summary>
        /// <param name="numeroMesa"></param>
        /// <returns></returns>
        public List<ItemPedidoMesaConsultaDTO> ConsultarItensMesa(int numeroMesa)
        {
            // Stays null when the procedure returns no table; an empty table gives an empty list.
            List<ItemPedidoMesaConsultaDTO> listaItensPedido = null;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Movimentacao_Mesa";

                command.Parameters.AdicionarParametro("@Mesa", numeroMesa);

                DataSet dsTodosItens = Conexao.GetInstance().RetornaDataSet(command);

                if (dsTodosItens != null &&
                    dsTodosItens.Tables.Count > 0)
                {
                    var itens = (from dr in dsTodosItens.Tables[0].Rows.Cast<DataRow>()
                                 select new
                                 {
                                     // The "as" casts turn DBNull into null, so a missing fraction
                                     // id becomes 0 and a missing additional flag becomes false;
                                     // GuidAdicional must hold GUID text because the Guid
                                     // constructor throws on anything else.
                                     IdFracao = (dr["IdFracao"] as int?) ?? 0,
                                     ItemAdicional = (dr["Adicional"] as bool?) ?? false,
                                     GuidAdicional = new Guid(dr["GuidAdicional"].ToString()),
                                     Item = new ItemPedidoMesaConsultaDTO
                                     {
                                         TipoItem = TipoItemEnum.Normal,
                                         CodigoControle = dr["CodigoControle"].ToString(),
                                         Produto = new ProdutoVendaDTO
                                         {
                                             Codigo = dr["ProdutoCodigo"].ToString(),
                                             Descricao = dr["ProdutoDescricao"].ToString(),
                                             PrecoVenda = dr["ProdutoPreco"].ToString().ToDecimal()
                                         },
                                         Quantidade = dr["Quantidade"].ToString().ToDecimal(),
                                         Observacao = dr["Observacao"].ToString(),
                                         ValorTotal = dr["ValorTotal"].ToString().ToDecimal(),
                                         CodigoExterno = dr["CodigoExterno"].ToString()
                                     }
                                 }).ToList();
                    
                    // This works because SalvarItens inserts a parent and all its additionals with
                    // the same GuidAdicional, so every additional row carries its parent's GUID;
                    // the lists are set on the same Item objects that the grouping below returns.
                    itens.Where(a => !a.ItemAdicional).ToList().ForEach(item => 
                    {
                        // Os Itens adicionais de um Item são associados por o GUID do ItemAdicional
                        // Não podem ser associados pelo IdFracao, pois Itens sem fração possuem IdFração = 0
                        item.Item.ItensAdicionais = itens.Where(
                            adic => adic.ItemAdicional &&
                                    adic.GuidAdicional == item.GuidAdicional).Select(a => a.Item).
                                    ToList();
                    });


                    // Only parent rows are grouped, by fraction id when it is positive or else by
                    // the numeric CodigoControle. Example: rows A and B with IdFracao 101 and row
                    // C with IdFracao 0 and CodigoControle "57" form groups 101 {A, B} and 57 {C}.
                    listaItensPedido = (from x in itens.Where(a => !a.ItemAdicional)
                                                       .GroupBy(
                                                            a => a.IdFracao > 0
                                                                    ? a.IdFracao
                                                                    : a.Item.CodigoControle.ToInt())
                                        select
                                            (x.Count() != 1 ? new ItemPedidoMesaConsultaDTO
                                            {
                                                TipoItem = TipoItemEnum.Fracionado,
                                                ItensFracao = (from b in x
                                                               select b.Item).ToList()
                                            }
                                            : x.First().Item)).ToList();
                                     
                }
            }

            return listaItensPedido;
        }

        /// <summary>
        /// Consulta as mesas que estão abertas
        /// </summary>
        /// <returns></returns>
        public List<MesaDTO> ConsultarMesasAbertas()
        {
            // Null when no table comes back, as in the other queries.
            List<MesaDTO> mesasAbertas = null;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Mesas_Abertas";

                DataSet dsTodasMesas = Conexao.GetInstance().RetornaDataSet(command);

                if (dsTodasMesas != null &&
                    dsTodasMesas.Tables.Count > 0)
                {
                    mesasAbertas = (from dr in dsTodasMesas.Tables[0].Rows.Cast<DataRow>()
                                    select new MesaDTO
                                    {
                                        NumeroMesa = dr["Mesa"].ToString().ToInt(),
                                        StatusMesa = ConsultarStatusMesa(dr["Mesa"].ToString().ToInt())
                                    }).ToList();
                }
            }

            return mesasAbertas;              
        }

        /// <summary>
        /// Consulta os dados das transferências de itens
        /// </summary>
        /// <returns></returns>
        public List<TransferenciaDTO> ConsultarTransferenciasItens()
        {
            List<TransferenciaDTO> listaTransferencias = null;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Transferencias_Itens_Mesa";

                DataSet dsTodosItensTransferidos = Conexao.GetInstance().RetornaDataSet(command);

                if (dsTodosItensTransferidos != null &&
                    dsTodosItensTransferidos.Tables.Count > 0)
                {
                    // Each row maps straight to one TransferenciaDTO; numbers go through ToInt and
                    // ToDecimal on the column text.
                    listaTransferencias = (from dr in dsTodosItensTransferidos.Tables[0].Rows.Cast<DataRow>()
                                        select new TransferenciaDTO
                                        {
                                            MesaAtual = dr["MesaAtual"].ToString().ToInt(),
                                            MesaOriginal = dr["MesaOriginal"].ToString().ToInt(),
                                            CodigoControle = dr["CodigoControle"].ToString(),
                                            CodigoExterno = dr["CodigoExterno"].ToString(),
                                            Quantidade = dr["Quantidade"].ToString().ToDecimal()
                                        }).ToList();
             
                }
            }

            return listaTransferencias;
        }


        /// <summary>
        /// Consulta os dados dos itens cancelados
        /// </summary>
        /// <param name="numeroMesa"></param>
        /// <returns></returns>
        public List<ItemPedidoMesaConsultaDTO> ConsultarItensCanceladosMesa(int numeroMesa)
        {
            List<ItemPedidoMesaConsultaDTO> listaItensPedido = null;
            
            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Mesas_Cancelamentos_Itens";

                command.Parameters.AdicionarParametro("@Mesa", numeroMesa);

                DataSet dsTodosItens = Conexao.GetInstance().RetornaDataSet(command);

                if (dsTodosItens != null &&
                    dsTodosItens.Tables.Count > 0)
                {
                    // Cancelled items come back flat: no CodigoControle, no additionals and no
                    // fraction grouping, every row typed Normal.
                    listaItensPedido = (from dr in dsTodosItens.Tables[0].Rows.Cast<DataRow>()
                                        select new ItemPedidoMesaConsultaDTO
                                        {
                                            TipoItem = TipoItemEnum.Normal,
                                            Produto = new ProdutoVendaDTO
                                            {
                                                Codigo = dr["ProdutoCodigo"].ToString(),
                                                Descricao = dr["ProdutoDescricao"].ToString(),
                                                PrecoVenda = dr["ProdutoPreco"].ToString().ToDecimal()
                                            },
                                            Quantidade = dr["Quantidade"].ToString().ToDecimal(),
                                            Observacao = dr["Observacao"].ToString(),
                                            ValorTotal = dr["ValorTotal"].ToString().ToDecimal()
                                        }).ToList();
                }
            }

            return listaItensPedido;
        }

        #endregion

        #region Métodos Privados

        /// <summary>
        /// Faz o lançamento dos itens, e trata os itens fracionados/adicionais
        /// </summary>
        /// <param name="codigoIntegracao"></param>
        /// <param name="pedido"></param>
        /// <param name="numeroMesa"></param>
        /// <param name="dadosMesa"></param>
        private List<VinculoCodigoExternoDTO> SalvarItens(
            int codigoIntegracao,
            PedidoMesaDTO pedido,
            int numeroMesa,
            DadosMesaAbertaDTO dadosMesa)
        {
            // Filled in insertion order: each parent code, then the codes of its additionals, for
            // every item of the order.
            List<VinculoCodigoExternoDTO> codigosItens =
                new List<VinculoCodigoExternoDTO>();
                                   
            // Starts from the table's stored counter (1 for a new sale); each whole item and each
            // additional takes the next number.
            int contadorInteiros = dadosMesa.ContadorInteiros;
            // Number shared by every fraction of the current fractional item, set before its
            // fractions are inserted.
            int contadorInteirosFracoes = 0;

            // Inserts one item and its additionals and returns the parent's internal code; the
            // lambda captures both counters and codigosItens, so its increments carry over between
            // calls.
            Func<ItemPedidoMesaDTO, bool, int, int> funcaoInsertItem =
                (itemPedido, fracionado, idFracao) =>
                {
                    int codItem = 0;

                    ItemLancamentoMesaDTO itemLancamento = new ItemLancamentoMesaDTO
                    {
                        NumeroMesa = numeroMesa,
                        ItemPedido = itemPedido,
                        NumeroItem = fracionado ? contadorInteirosFracoes : contadorInteiros++,
                        GuidVenda = dadosMesa.GuidVenda,
                        NumeroSequenciaMovimentacao = dadosMesa.SequenciaMovimentacao,
                        CodigoIntegracao = codigoIntegracao,
                        CodigoExterno = itemPedido.CodigoExterno,
                        GuidAdicional = Guid.NewGuid(),
                        CodigoPaiAdicional = "0",
                        Fracionado = fracionado
                    };

                    // Recupera o código Interno retornado pena inserção do ItemPedido
                    codItem = this.SalvarItem(itemLancamento);

                    // Adiciona o código Interno e o Código Externo a lista de retorno
                    codigosItens.Add(new VinculoCodigoExternoDTO
                    {
                        CodigoExterno = itemPedido.CodigoExterno,
                        CodigoControle = codItem.ToString()
                    });

                    // The same itemLancamento is reused for each additional; it keeps the parent's
                    // table, sale, GUID and Fracionado flag, while the fields set below are
                    // replaced for each one.
                    if (itemLancamento.ItemPedido.ItensAdicionais != null)
                    {
                        foreach (var itemAdicional in itemLancamento.ItemPedido.ItensAdicionais)
                        {
                            itemLancamento.ItemAdicional = true;
                            // Additionals point at the parent's product code, not at its internal
                            // code.
                            itemLancamento.CodigoPaiAdicional = itemPedido.Produto.Codigo;
                            itemLancamento.CodigoExterno = itemAdicional.CodigoExterno;
                            itemLancamento.ItemPedido = itemAdicional;
                            // Each additional gets its own whole number even when its parent is a
                            // fraction.
                            itemLancamento.NumeroItem = contadorInteiros++;

                            // Recupera o código Interno retornado pena inserção do ItemPedido
                            int codigoAdicional = this.SalvarItem(itemLancamento);

                            // Adiciona o código Interno e o Código Externo a lista de retorno
                            codigosItens.Add(new VinculoCodigoExternoDTO
                            {
                                CodigoExterno = itemAdicional.CodigoExterno,
                                CodigoControle = codigoAdicional.ToString()
                            });
                        }
                    }

                    // codItem was kept before the loop, so the parent's code is returned even
                    // though itemLancamento now holds the last additional.
                    return codItem;
                }; 

            foreach (ItemPedidoMesaDTO itemPedido in pedido.Itens)
            {
                // Tratamento valor fracionado
                if (itemPedido.ItensFracao != null &&
                    itemPedido.ItensFracao.Count > 0)
                {
                    int idFracao = 0;
                    int novoIdFracao = 0;
                    // The fraction group takes the current counter value and the counter moves
                    // past it once for the whole group.
                    contadorInteirosFracoes = contadorInteiros;

                    contadorInteiros++;

                    foreach (var itemPedidoFracionado in itemPedido.ItensFracao)
                    {
                        // The third argument is not read inside the lambda; the group link is made
                        // by AtualizarIdFracao below.
                        novoIdFracao = funcaoInsertItem(itemPedidoFracionado, true, idFracao);
                        // The first fraction's internal code becomes the group id. Example:
                        // fractions inserted as 101 and 102 lead to AtualizarIdFracao(mesa, 101,
                        // 101) and then (mesa, 102, 101).
                        if (idFracao <= 0)
                        {
                            idFracao = novoIdFracao;
                        }
                        AtualizarIdFracao(numeroMesa, novoIdFracao, idFracao);
                    }
                }
                else
                {
                    // An item without fractions is inserted once with Fracionado false.
                    funcaoInsertItem(itemPedido, false, 0);
                }
            }

            return codigosItens;
        }

        /// <summary>
        /// Procedimento onde insere os itens
        /// </summary>
        /// <param name="itemLancamento"></param>
        /// <returns></returns>
        private int SalvarItem(ItemLancamentoMesaDTO itemLancamento)
        {
            // Product data (code, name, print location, taxes, points, credits, stock flag,
            // catalog price) comes from the catalog, not from the order.
            ProdutoCompleto produtoCompleto = m_CadastroData.ObterProdutoCompleto(itemLancamento.ItemPedido.Produto.Codigo);

            int codigoItem;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;
                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "Vendas_Geral_Inserir_Produto";

                command.Parameters.AdicionarParametro("@Mesa_1", itemLancamento.NumeroMesa);
                command.Parameters.AdicionarParametro("@Garçom_2", "");
                command.Parameters.AdicionarParametro("@Código_Produto_3", produtoCompleto.Codigo);
                command.Parameters.AdicionarParametro("@Nome_Produto_4", produtoCompleto.Descricao);
                command.Parameters.AdicionarParametro("@Quantidade_5", itemLancamento.ItemPedido.Quantidade);
                // The unit price sent here is the order's price, while @Preco_Original_50 and
                // @SubTotalItem below use the catalog price.
                command.Parameters.AdicionarParametro("@Preço_6", itemLancamento.ItemPedido.Produto.PrecoVenda);
                command.Parameters.AdicionarParametro("@Comanda_7", "");
                command.Parameters.AdicionarParametro("@Situação_8", "MESA ABERTA");
                command.Parameters.AdicionarParametro("@Local_Impressão_9", produtoCompleto.LocalImpressao);
                command.Parameters.AdicionarParametro("@Observação_10", itemLancamento.ItemPedido.Observacao ?? "", false);
                command.Parameters.AdicionarParametro("@Período_11", Config.ConfigPeriodo);
                // Only the current hour, 0 to 23, is stored.
                command.Parameters.AdicionarParametro("@Hora_12", DateTime.Now.Hour);
                command.Parameters.AdicionarParametro("@Observação_Entrega_13", "");
                command.Parameters.AdicionarParametro("@Telefone_14", "");
                command.Parameters.AdicionarParametro("@Nome_Cliente_15", "");
                command.Parameters.AdicionarParametro("@Forma_Pagamento_16", "");
                command.Parameters.AdicionarParametro("@Operador_17", "");
                command.Parameters.AdicionarParametro("@Terminal_18", Config.TerminalNumero);
                command.Parameters.AdicionarParametro("@1_3_19", itemLancamento.Fracionado);
                command.Parameters.AdicionarParametro("@Composição_20", false);
                command.Parameters.AdicionarParametro("@Contador_Inteiros_21", itemLancamento.NumeroItem);
                command.Parameters.AdicionarParametro("@Cobrar_Serviço_22", Config.Config_Vendas_Cobrar_Servico);
                command.Parameters.AdicionarParametro("@Cobrar_Consumação_23", produtoCompleto.CobrarConsumacao);
                command.Parameters.AdicionarParametro("@Imposto_24", produtoCompleto.Imposto);
                command.Parameters.AdicionarParametro("@Pontos_25", produtoCompleto.Pontos);
                command.Parameters.AdicionarParametro("@Tributo_26", produtoCompleto.Tributo);
                command.Parameters.AdicionarParametro("@Setor_27", "");
                command.Parameters.AdicionarParametro("@Promotor_28", "");
                // Credits scale with quantity: 5 credits per unit with quantity 2 sends 10.
                command.Parameters.AdicionarParametro("@Créditos_29", produtoCompleto.Creditos * itemLancamento.ItemPedido.Quantidade);
                command.Parameters.AdicionarParametro("@Taxa_Entrega_30", 0);
                command.Parameters.AdicionarParametro("@Impresso_Fiscal_31", false);
                command.Parameters.AdicionarParametro("@Serie_Fiscal_32", "");
                command.Parameters.AdicionarParametro<string>("@Código_Cliente_33", null);
                command.Parameters.AdicionarParametro("@Controle_34", "");
                command.Parameters.AdicionarParametro("@Troco_35", "");
                command.Parameters.AdicionarParametro("@Valor_Desconto_36", 0);
                command.Parameters.AdicionarParametro("@Retirada_Balcão_37", false);
                command.Parameters.AdicionarParametro<DateTime?>("@Horario_Previsto_38", null);
                command.Parameters.AdicionarParametro("@Baixa_de_Estoque_39", produtoCompleto.EstoqueOnline);
                command.Parameters.AdicionarParametro("@Tablita_40", 0);
                command.Parameters.AdicionarParametro("@MesaOriginal_41", itemLancamento.NumeroMesa);
                command.Parameters.AdicionarParametro("@Numero_Sequencia_42", itemLancamento.NumeroSequenciaMovimentacao);
                command.Parameters.AdicionarParametro("@Gerado", false);
                command.Parameters.AdicionarParametro("@Loja_Cliente_44", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja);
                command.Parameters.AdicionarParametro("@ECF_45", false);
                command.Parameters.AdicionarParametro("@Impresso_Pendente_46", false);
                // The configured movement date must be in exact dd/MM/yyyy form, or ParseExact
                // throws FormatException and no item is inserted.
                command.Parameters.AdicionarParametro("@Data_Movimento_ECF_47", DateTime.ParseExact(Config.Config_Data_Movimento_ECF, "dd/MM/yyyy", CultureInfo.CurrentCulture));
                command.Parameters.AdicionarParametro("@Mesa_Antes_Tranferencia_48", itemLancamento.NumeroMesa);
                command.Parameters.AdicionarParametro("@Capturado_49", false);
                command.Parameters.AdicionarParametro("@Preco_Original_50", produtoCompleto.PrecoVenda);
                command.Parameters.AdicionarParametro("@Quantidade_Original_51", itemLancamento.ItemPedido.Quantidade);
                command.Parameters.AdicionarParametro("@Adicional_52", itemLancamento.ItemAdicional);
                command.Parameters.AdicionarParametro("@Código_Adicional_53", itemLancamento.CodigoPaiAdicional);
                command.Parameters.AdicionarParametro("@AdicionalMinimol_54", 0);
                command.Parameters.AdicionarParametro("@cpfSocioTorcedor_55", 0);
                command.Parameters.AdicionarParametro("@descontoSocioTorcedor_56", 0);
                command.Parameters.AdicionarParametro("@eIngresso_57", 0);
                command.Parameters.AdicionarParametro("@cpfCnpj_58", "");
                command.Parameters.AdicionarParametro("@nomeCliente_59", "");
                command.Parameters.AdicionarParametro<int?>("@numPedido_62", null);
                command.Parameters.AdicionarParametro("@Encerrado_63", 0);
                command.Parameters.AdicionarParametro<string>("@nomeClientePendente_64", null);
                command.Parameters.AdicionarParametro("@StatusPedido_65", -1);
                command.Parameters.AdicionarParametro<Guid?>("@GuidNfe_60", null);
                command.Parameters.AdicionarParametro("@GuidAdicional", itemLancamento.GuidAdicional);
                command.Parameters.AdicionarParametro<double?>("@Cod_ProdutoHappyHour", null);
                command.Parameters.AdicionarParametro("@Formulario", "MESA");
                command.Parameters.AdicionarParametro("@GuidVenda", itemLancamento.GuidVenda);
                command.Parameters.AdicionarParametro("@AcrescimoFracionado", itemLancamento.ItemPedido.AcrescimoDiferencaFracionada);
                // Catalog price times quantity, plus surcharge, minus discount. Example: quantity
                // 2 at 10.00 with 1.50 surcharge and 0.50 discount sends 21.00.
                command.Parameters.AdicionarParametro("@SubTotalItem", (itemLancamento.ItemPedido.Quantidade * produtoCompleto.PrecoVenda) + itemLancamento.ItemPedido.Acrescimo - itemLancamento.ItemPedido.Desconto);
                command.Parameters.AdicionarParametro("@TaxaServicoItem", 0);
                // Rows are always inserted with fraction id 0; SalvarItens links fractions
                // afterwards through AtualizarIdFracao.
                command.Parameters.AdicionarParametro("@IdFracao", 0);
                command.Parameters.AdicionarParametro("@PrecoPromocional", 0);
                command.Parameters.AdicionarParametro("@CpfNoCupomFiscal", false);
                command.Parameters.AdicionarParametro("@CodigoIntegracao", itemLancamento.CodigoIntegracao);
                command.Parameters.AdicionarParametro("@CodigoExterno", itemLancamento.CodigoExterno);
                command.Parameters.AdicionarParametro("@PagoOnline", false);
                command.Parameters.AdicionarParametro("@ImprimirItem", true);

                // The procedure's scalar, converted to int, is the item's internal code that
                // SalvarItens returns as CodigoControle.
                codigoItem = Conexao.GetInstance().ExecuteScalar(command).ToString().ToInt();
            }

            return codigoItem;
        }

        /// <summary>
        /// Onbtém os dados da mesa aberta
        /// </summary>
        /// <param name="numeroMesa"></param>
        /// <returns></returns>
        private DadosMesaAbertaDTO ObterDadosMesaAberta(int numeroMesa)
        {
            // Null tells SalvarDados to start a new sale for the table.
            DadosMesaAbertaDTO dadosMesa = null;

            using (SqlCommand command = Conexao.GetInstance().CreateCommand(false))
            {
                command.Transaction = m_Trans;

                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "PedidosOnline_Consulta_Dados_Mesa_Aberta";

                command.Parameters.AdicionarParametro("@Mesa", numeroMesa);

                DataSet dados = Conexao.GetInstance().RetornaDataSet(command);

                // Only the first row is read; any others are ignored.
                if (dados != null &&
                    dados.Tables[0].Rows.Count > 0)
                {
                    dadosMesa = new DadosMesaAbertaDTO
                    {
                        SequenciaMovimentacao = dados.Tables[0].Rows[0]["Numero Sequencia"].ToString().ToInt(),
                        ContadorInteiros = dados.Tables[0].Rows[0]["Contador"].ToString().ToInt(),
                        GuidVenda = new Guid(dados.Tables[0].Rows[0]["GuidVenda"].ToString())
                    };

                }
            }

            return dadosMesa;
        }
        #endregion
    }
}

/*
 * Records an online delivery order in the sales tables and answers a few follow-up queries about
 * such orders, with most commands passing the transaction m_Trans inherited from PedidoDataBase.
 * SalvarDados is the write path: it resolves or creates the customer, inserts every item (plus
 * fraction parts and add-ons) through Vendas_Geral_Inserir_Produto, closes the table's account,
 * marks the table as a closed delivery, finalizes the delivery with per-type payment totals,
 * stores grouped payments and registers the external order. A sale GUID and a movement sequence
 * are created once per order and stamped on every item row, while the caller's numeroPedido is the
 * coupon number used by the closing, finalizing and payment steps. The other public methods fetch
 * a coupon number, move a coupon to a fixed table, count open deliveries, delete a coupon's rows
 * and look up an order's status by external code.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using PedidosOnline.Common;
using ClassesMisterChefNet;
using System.Data.SqlClient;
using System.Data;
using RenroNex.Extensions;
using ClassesMisterChefNet.Configuracoes;
using PedidosOnline.Extensions;
using System.Globalization;
using PedidosOnline.Enum;

namespace PedidosOnline.Data
{
    /// <summary>
    /// Data access for delivery orders; m_CadastroData and m_Trans are not declared here, so they
    /// come from the base class and are shared by every method below.
    /// </summary>
    class PedidoDeliveryData : PedidoDataBase
    {
        /// <summary>
        /// Runs the whole save in a fixed order: customer first, because each item row needs the
        /// customer code; items next; then the account is closed and the table and delivery are
        /// finalized, all keyed by numeroMesa and numeroPedido. Returns the GUID and sequence
        /// number that tie the item rows together.
        /// </summary>
        public SalvarDadosDeliveryResultado SalvarDados(int codigoIntegracao, PedidoDeliveryDTO pedido, int numeroMesa, 
                                                        DateTime previsaoEntrega, int numeroPedido, DescontoDTO desconto)
        {
            // One GUID for the whole sale, copied into both @GuidNfe_60 and @GuidVenda of every
            // item row.
            var _resultado = new SalvarDadosDeliveryResultado();
            _resultado.GuidVenda = Guid.NewGuid();
            // The sequence is generated before any item is inserted, since each item row and the
            // account closing carry it as @Numero_Sequencia.
            _resultado.SequenciaMovimentacao = this.GerarSequenciaMesa();

            // Looks the customer up with the phone as it arrived; the underscore cleanup below
            // affects only the update, insert and re-lookup.
            int? codigoCliente = m_CadastroData.ObterCodigoCliente(pedido.Cliente);

            // Underscores are stripped from the phone before the customer is written, e.g. "12_34"
            // becomes "1234"; an empty or whitespace phone is left unchanged.
            if (!string.IsNullOrWhiteSpace(pedido.Cliente.Endereco.Telefone))
            {
                pedido.Cliente.Endereco.Telefone = pedido.Cliente.Endereco.Telefone.Replace("_", "");
            }

            // Existing customers are updated with the current data and delivery fee, so a repeat
            // order refreshes the address.
            if (codigoCliente.HasValue)
            {
                m_CadastroData.AtualizarCliente(codigoCliente.Value, pedido.Cliente, pedido.TaxaDeEntrega);
            }
            else
            {
                // After inserting, the code is read back by a second lookup; the later .Value
                // calls on codigoCliente need that lookup to find the new row, or they throw
                // InvalidOperationException.
                m_CadastroData.InserirCliente(pedido.Cliente, pedido.TaxaDeEntrega);
                codigoCliente = m_CadastroData.ObterCodigoCliente(pedido.Cliente);
            }

            // The "how did you hear about us" text is saved only when filled in.
            if (!string.IsNullOrWhiteSpace(pedido.Cliente.ConheceuComo))
            {
                m_CadastroData.InserirTipoMidia(pedido.Cliente.ConheceuComo);
            }

            SalvarItens(codigoIntegracao, pedido, numeroMesa, _resultado, codigoCliente);

            // The discount is bound to the resolved customer before FecharConta writes it as
            // @Cliente_Desconto_12.
            if (desconto != null)
            {
                desconto.CodigoCliente = codigoCliente.Value;
            }

            // numeroPedido is passed as the coupon number here and in the next three calls, so the
            // closing, finalizing and payment rows share one key, the same key CancelarLancamento
            // deletes by.
            FecharConta(numeroMesa, numeroPedido, _resultado.SequenciaMovimentacao, pedido, desconto);

            AlterarSituacaoMesa(numeroMesa);

            FinalizarPedidoDelivery(numeroMesa, pedido.Pagamentos, pedido.Troco, numeroPedido, previsaoEntrega, pedido.RetirarNaLoja);

            SalvarFormasPagamentos(numeroPedido, pedido.Pagamentos);

            SalvarPedidosOnline(codigoIntegracao, pedido.CodigoExternoPedido, pedido.ValorTotal, pedido.PagamentoOnline);

            return _resultado;
        }

        /// <summary>
        /// Inserts one row per item, per fraction part and per add-on, numbering them through two
        /// counters captured by the lambda below.
        /// </summary>
        private void SalvarItens(int codigoIntegracao, PedidoDeliveryDTO pedido, int numeroMesa, SalvarDadosDeliveryResultado _resultado, int? codigoCliente)
        {
            // Next item number for whole items and add-ons; each use post-increments it.
            int _contadorInteiros = 1;
            // Item number shared by all parts of the fraction item being processed.
            int _contadorInteirosFracoes = 0;

            // Saves one item and its add-ons and returns the value SalvarItem reads back for the
            // main item; the add-on inserts discard theirs. The third argument is received as
            // idFracao.
            Func<ItemPedidoDeliveryDTO, bool, int, int> func = (ItemPedidoDeliveryDTO itemPedido, bool fracionado, int idFracao) =>
            {
                int ret = 0;
                var lancamento = new ItemLancamentoDeliveryDTO
                {
                    NumeroMesa = numeroMesa,
                    ItemPedido = itemPedido,
                    NumeroItem = (fracionado) ? _contadorInteirosFracoes : _contadorInteiros++,
                    GuidVenda = _resultado.GuidVenda,
                    Cliente = pedido.Cliente,
                    NumeroSequenciaMovimentacao = _resultado.SequenciaMovimentacao,
                    CodigoCliente = codigoCliente.Value,
                    CodigoIntegracao = codigoIntegracao,
                    CodigoExterno = pedido.CodigoExternoPedido,
                    IncluirCPFNaNota = pedido.IncluirCPFNaNota,
                    PagoOnline = pedido.PagamentoOnline,
                    RetirarNaLoja = pedido.RetirarNaLoja,
                    GuidAdicional = Guid.NewGuid(),
                    CodigoPaiAdicional = "0",
                    Fracionado = fracionado
                };

                // The main item is saved before its add-ons, using CodigoPaiAdicional "0" and
                // ItemAdicional left at its default.
                ret = this.SalvarItem(lancamento);

                // The same lancamento object is reused for each add-on, so NumeroMesa, GuidVenda,
                // GuidAdicional and Fracionado stay as on the parent. Only the flag, parent code,
                // item and number change.
                if (lancamento.ItemPedido.ItensAdicionais != null)
                {
                    foreach (var itemAdicional in lancamento.ItemPedido.ItensAdicionais)
                    {
                        lancamento.ItemAdicional = true;
                        lancamento.CodigoPaiAdicional = itemPedido.Produto.Codigo;
                        lancamento.ItemPedido = itemAdicional;
                        // Add-ons always take a fresh whole number, even under a fraction part.
                        // Example: item A with two add-ons gets 1, its add-ons 2 and 3, and the
                        // next item starts at 4.
                        lancamento.NumeroItem = _contadorInteiros++;

                        this.SalvarItem(lancamento);
                    }
                }

                return ret;
            };

            // Items with a non-empty ItensFracao are saved as their parts; the parent item itself
            // gets no row of its own.
            foreach (var itemPedido in pedido.Itens)
            {
                if (itemPedido.ItensFracao != null && itemPedido.ItensFracao.Count > 0)
                {
                    int idAtualFracao = 0;
                    int idFracao = 0;
                    // Every part of this fraction item shares the current whole number, and the
                    // counter skips past it. Example: with the counter at 2, a three-part item
                    // gives 2 to each part and the next item gets 3.
                    _contadorInteirosFracoes = _contadorInteiros;
                    _contadorInteiros += 1;

                    foreach (var itemFracao in itemPedido.ItensFracao)
                    {
                        // idAtualFracao is 0 for the first part, and the lambda returns the value
                        // read back for that part's insert.
                        idFracao = func(itemFracao, true, idAtualFracao);
                        
                        // Captures the first part's value once; later parts keep it, so all parts
                        // are linked to the first one.
                        if (idAtualFracao <= 0)
                            idAtualFracao = idFracao;
                        
                        // Called for every part with its own value and the first part's, e.g.
                        // parts returning 501, 502 and 503 give (501, 501), (502, 501) and (503,
                        // 501). This runs after the insert, which always sends @IdFracao as 0.
                        this.AtualizarIdFracao(numeroMesa, idFracao, idAtualFracao);
                    }
                }
                else
                {
                    // Plain items are numbered from the whole-item counter and pass 0 as the
                    // fraction argument.
                    func(itemPedido, false, 0);
                }
            }
        }

        /// <summary>
        /// Inserts one movement row through Vendas_Geral_Inserir_Produto and returns the
        /// procedure's scalar result parsed as int via ToString().ToInt().
        /// </summary>
        private int SalvarItem(ItemLancamentoDeliveryDTO itemLancamento)
        {
            // Description, print location, tax, points, credits and the registered sale price are
            // read from the product record by code, not from the incoming order.
            var produto = m_CadastroData.ObterProdutoCompleto(itemLancamento.ItemPedido.Produto.Codigo);
            int numeroCupom;

            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                // This command is bound to m_Trans directly, and the scalar is read inside that
                // transaction.
                cmd.Transaction = m_Trans;
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Vendas_Geral_Inserir_Produto";
                cmd.Parameters.AdicionarParametro("@Mesa_1", itemLancamento.NumeroMesa);
                cmd.Parameters.AdicionarParametro("@Garçom_2", "");
                cmd.Parameters.AdicionarParametro("@Código_Produto_3", produto.Codigo);
                cmd.Parameters.AdicionarParametro("@Nome_Produto_4", produto.Descricao);
                cmd.Parameters.AdicionarParametro("@Quantidade_5", itemLancamento.ItemPedido.Quantidade);
                cmd.Parameters.AdicionarParametro("@Preço_6", itemLancamento.ItemPedido.Produto.PrecoVenda);
                cmd.Parameters.AdicionarParametro("@Comanda_7", "");
                // Rows are written with situation "ENTREGA", which ObterQuantidadePedidosEmAberto
                // filters on with LIKE '%ENTREGA%'.
                cmd.Parameters.AdicionarParametro("@Situação_8", "ENTREGA");
                cmd.Parameters.AdicionarParametro("@Local_Impressão_9", produto.LocalImpressao);
                cmd.Parameters.AdicionarParametro("@Observação_10", itemLancamento.ItemPedido.Observacao ?? "", false);
                cmd.Parameters.AdicionarParametro("@Período_11", Config.ConfigPeriodo);
                // Only the current hour of the local clock is stored, as an integer from 0 to 23.
                cmd.Parameters.AdicionarParametro("@Hora_12", DateTime.Now.Hour);
                cmd.Parameters.AdicionarParametro("@Observação_Entrega_13", "");
                cmd.Parameters.AdicionarParametro("@Telefone_14", itemLancamento.Cliente.Endereco.Telefone);
                cmd.Parameters.AdicionarParametro("@Nome_Cliente_15", itemLancamento.Cliente.NomeCompleto);
                cmd.Parameters.AdicionarParametro("@Forma_Pagamento_16", "");
                cmd.Parameters.AdicionarParametro("@Operador_17", "");
                cmd.Parameters.AdicionarParametro("@Terminal_18", Config.TerminalNumero);
                // The fraction flag set by SalvarItens marks the row as part of a fraction item.
                cmd.Parameters.AdicionarParametro("@1_3_19", itemLancamento.Fracionado);
                cmd.Parameters.AdicionarParametro("@Composição_20", false);
                // The item number computed in SalvarItens; fraction parts share one number, whole
                // items and add-ons each have their own.
                cmd.Parameters.AdicionarParametro("@Contador_Inteiros_21", itemLancamento.NumeroItem);
                cmd.Parameters.AdicionarParametro("@Cobrar_Serviço_22", Config.Config_Vendas_Cobrar_Servico);
                cmd.Parameters.AdicionarParametro("@Cobrar_Consumação_23", produto.CobrarConsumacao);
                cmd.Parameters.AdicionarParametro("@Imposto_24", produto.Imposto);
                cmd.Parameters.AdicionarParametro("@Pontos_25", produto.Pontos);
                cmd.Parameters.AdicionarParametro("@Tributo_26", produto.Tributo);
                cmd.Parameters.AdicionarParametro("@Setor_27", "");
                cmd.Parameters.AdicionarParametro("@Promotor_28", "");
                // Credits scale with quantity, e.g. 5 credits per unit with a quantity of 2 sends
                // 10.
                cmd.Parameters.AdicionarParametro("@Créditos_29", produto.Creditos * itemLancamento.ItemPedido.Quantidade);
                cmd.Parameters.AdicionarParametro("@Taxa_Entrega_30", 0);
                cmd.Parameters.AdicionarParametro("@Impresso_Fiscal_31", false);
                cmd.Parameters.AdicionarParametro("@Serie_Fiscal_32", "");
                cmd.Parameters.AdicionarParametro("@Código_Cliente_33", itemLancamento.CodigoCliente);
                cmd.Parameters.AdicionarParametro("@Controle_34", "");
                cmd.Parameters.AdicionarParametro("@Troco_35", "");
                cmd.Parameters.AdicionarParametro("@Valor_Desconto_36", 0);
                cmd.Parameters.AdicionarParametro("@Retirada_Balcão_37", itemLancamento.RetirarNaLoja);
                cmd.Parameters.AdicionarParametro<DateTime?>("@Horario_Previsto_38", null);
                cmd.Parameters.AdicionarParametro("@Baixa_de_Estoque_39", false);
                cmd.Parameters.AdicionarParametro("@Tablita_40", 0);
                cmd.Parameters.AdicionarParametro("@MesaOriginal_41", itemLancamento.NumeroMesa);
                cmd.Parameters.AdicionarParametro("@Numero_Sequencia_42", itemLancamento.NumeroSequenciaMovimentacao);
                cmd.Parameters.AdicionarParametro("@Gerado", false);
                cmd.Parameters.AdicionarParametro("@Loja_Cliente_44", ClasseFuncoesGerais.ConfigLoja);
                cmd.Parameters.AdicionarParametro("@ECF_45", false);
                cmd.Parameters.AdicionarParametro("@Impresso_Pendente_46", false);
                // The configured movement date must be exactly in dd/MM/yyyy form, or ParseExact
                // throws FormatException and the insert is not run.
                cmd.Parameters.AdicionarParametro("@Data_Movimento_ECF_47", DateTime.ParseExact(Config.Config_Data_Movimento_ECF, "dd/MM/yyyy", CultureInfo.CurrentCulture));
                cmd.Parameters.AdicionarParametro("@Mesa_Antes_Tranferencia_48", itemLancamento.NumeroMesa);
                cmd.Parameters.AdicionarParametro("@Capturado_49", false);
                // The original price comes from the product record, whereas @Preço_6 above takes
                // the price carried on the order item.
                cmd.Parameters.AdicionarParametro("@Preco_Original_50", produto.PrecoVenda);
                cmd.Parameters.AdicionarParametro("@Quantidade_Original_51", itemLancamento.ItemPedido.Quantidade);
                cmd.Parameters.AdicionarParametro("@Adicional_52", itemLancamento.ItemAdicional);
                // "0" for main items and fraction parts; for add-ons, the parent product's code.
                cmd.Parameters.AdicionarParametro("@Código_Adicional_53", itemLancamento.CodigoPaiAdicional);
                cmd.Parameters.AdicionarParametro("@AdicionalMinimol_54", 0);
                cmd.Parameters.AdicionarParametro("@cpfSocioTorcedor_55", 0);
                cmd.Parameters.AdicionarParametro("@descontoSocioTorcedor_56", 0);
                cmd.Parameters.AdicionarParametro("@eIngresso_57", 0);
                cmd.Parameters.AdicionarParametro("@cpfCnpj_58", itemLancamento.Cliente.CpfCnpj);
                cmd.Parameters.AdicionarParametro("@nomeCliente_59", itemLancamento.Cliente.NomeCompleto);
                cmd.Parameters.AdicionarParametro<int?>("@numPedido_62", null);
                cmd.Parameters.AdicionarParametro("@Encerrado_63", 0);
                cmd.Parameters.AdicionarParametro("@nomeClientePendente_64", "");
                cmd.Parameters.AdicionarParametro("@StatusPedido_65", -1);
                cmd.Parameters.AdicionarParametro("@GuidNfe_60", itemLancamento.GuidVenda);
                // Add-ons carry the same GuidAdicional as the item they belong to, since the
                // lancamento object is reused for them.
                cmd.Parameters.AdicionarParametro("@GuidAdicional", itemLancamento.GuidAdicional);
                cmd.Parameters.AdicionarParametro<double?>("@Cod_ProdutoHappyHour", null);
                cmd.Parameters.AdicionarParametro("@Formulario", "ENTREGA");
                cmd.Parameters.AdicionarParametro("@GuidVenda", itemLancamento.GuidVenda);
                cmd.Parameters.AdicionarParametro("@AcrescimoFracionado", itemLancamento.ItemPedido.AcrescimoDiferencaFracionada);
                // Subtotal is quantity times the registered price plus surcharge minus discount,
                // e.g. 2 × 15.00 + 3.00 − 1.00 = 32.00.
                cmd.Parameters.AdicionarParametro("@SubTotalItem", (itemLancamento.ItemPedido.Quantidade * produto.PrecoVenda) + (itemLancamento.ItemPedido.Acrescimo) - (itemLancamento.ItemPedido.Desconto));
                cmd.Parameters.AdicionarParametro("@TaxaServicoItem", 0);
                cmd.Parameters.AdicionarParametro("@IdFracao", 0);
                cmd.Parameters.AdicionarParametro("@PrecoPromocional", 0);
                cmd.Parameters.AdicionarParametro("@CpfNoCupomFiscal", itemLancamento.IncluirCPFNaNota);
                cmd.Parameters.AdicionarParametro("@CodigoIntegracao", itemLancamento.CodigoIntegracao);
                cmd.Parameters.AdicionarParametro("@CodigoExterno", itemLancamento.CodigoExterno);
                cmd.Parameters.AdicionarParametro("@PagoOnline", itemLancamento.PagoOnline);

                numeroCupom = Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToInt();
            }

            return numeroCupom;
        }

        /// <summary>
        /// Closes the table's account under the order's coupon number, applying the delivery fee
        /// and the optional discount.
        /// </summary>
        private void FecharConta(int numeroMesa, int numeroCupom, int numeroSequencia, PedidoDeliveryDTO pedido, DescontoDTO desconto)
        {
            using (SqlCommand cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Fechamento_Conta_Mesa_Cartao";
                cmd.Parameters.AdicionarParametro("@Nº_Cupom_1", numeroCupom);
                cmd.Parameters.AdicionarParametro("@Mesa_2", numeroMesa);
                cmd.Parameters.AdicionarParametro("@Operador_3", "");
                cmd.Parameters.AdicionarParametro("@Período_4", Config.ConfigPeriodo);
                cmd.Parameters.AdicionarParametro("@Nº_Pessoas_6", 0);
                cmd.Parameters.AdicionarParametro("@Sem_Serviço_8", false);
                cmd.Parameters.AdicionarParametro("@Imprimir", true);
                cmd.Parameters.AdicionarParametro("@Numero_Sequencia_9", numeroSequencia);
                cmd.Parameters.AdicionarParametro("@Loja_Cliente_13", ClasseFuncoesGerais.ConfigLoja);
                cmd.Parameters.AdicionarParametro<int?>("@Nº_Cupom_Central_14", null);
                cmd.Parameters.AdicionarParametro("@Validador_Desconto_15", "");
                cmd.Parameters.AdicionarParametro("@Valor_Desconto_Combo", 0);
                // The delivery fee is charged here, on the account, while every item row sends
                // @Taxa_Entrega_30 as 0.
                cmd.Parameters.AdicionarParametro("@Valor_Taxa_Entrega", pedido.TaxaDeEntrega);

                // Without a discount, zero and empty strings are sent so the procedure still gets
                // all four discount parameters.
                if (desconto == null)
                {
                    cmd.Parameters.AdicionarParametro("@Valor_Desconto_7", 0);
                    cmd.Parameters.AdicionarParametro("@Operador_Desconto_10", "");
                    cmd.Parameters.AdicionarParametro("@Motivo_Desconto_11", "");
                    cmd.Parameters.AdicionarParametro("@Cliente_Desconto_12", "");
                }
                else
                {
                    cmd.Parameters.AdicionarParametro("@Valor_Desconto_7", desconto.Valor);
                    cmd.Parameters.AdicionarParametro("@Operador_Desconto_10", desconto.Operador);
                    cmd.Parameters.AdicionarParametro("@Motivo_Desconto_11", desconto.Motivo);
                    cmd.Parameters.AdicionarParametro("@Cliente_Desconto_12", desconto.CodigoCliente);
                }

                // Runs through ExecutaComando with m_Trans, like the other write commands that
                // don't set cmd.Transaction themselves.
                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Sets the table's situation to "ENTREGA FECHADA" once its account has been closed.
        /// </summary>
        private void AlterarSituacaoMesa(int numeroMesa)
        {
            using (SqlCommand cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Muda_Situacao_Mesa";
                cmd.Parameters.AdicionarParametro("@Situacao_1", "ENTREGA FECHADA");
                cmd.Parameters.AdicionarParametro("@Mesa_2", numeroMesa);
                cmd.Parameters.AdicionarParametro<int?>("@CooConferenciaConta_3", null);
                cmd.Parameters.AdicionarParametro("@NumeroSerieECFConferenciaConta_4", "");

                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Writes one Entrega_Pagamento_Inserir row per payment type, summing repeated types.
        /// Example: two cash entries of 20 and 30 become one row of 50; an empty list writes
        /// nothing.
        /// </summary>
        private void SalvarFormasPagamentos(int numeroCupom, List<FormaPagamentoDTO> pagamentos)
        {
            var _pagamentos = pagamentos.GroupBy(a => a.Tipo).Select(grp => new{ Tipo = grp.Key, Valor = grp.Sum(b => b.Valor)});

            foreach (var pagamento in _pagamentos)
            {
                using (var cmd = Conexao.GetInstance().CreateCommand())
                {
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "Entrega_Pagamento_Inserir";
                    cmd.Parameters.AdicionarParametro("@Nº_Pedido_1", numeroCupom);
                    // The type is stored twice, as its enum description text and as the int from
                    // GetEnumAmbientValue.
                    cmd.Parameters.AdicionarParametro("@Forma_de_Pagamento_2", pagamento.Tipo.GetEnumDescription());
                    cmd.Parameters.AdicionarParametro("@Valor_3", pagamento.Valor);
                    cmd.Parameters.AdicionarParametro("@Codigo_4", pagamento.Tipo.GetEnumAmbientValue<int>());

                    Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
                }
            }
        }

        /// <summary>
        /// Registers the external order with its total and online-paid flag, using the
        /// CreateCommand(true) overload that ConsultarStatusPedidoPorCodigoExterno falls back to.
        /// </summary>
        private void SalvarPedidosOnline(int codigoIntegracao, string codigoExterno, decimal valorTotal, bool PagoOnline)
        {
            using (var cmd = Conexao.GetInstance().CreateCommand(true))
            {
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "PedidosOnline_Insert";
                cmd.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                cmd.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);
                cmd.Parameters.AdicionarParametro("@ValorTotal", valorTotal);
                cmd.Parameters.AdicionarParametro("@PagoOnline", PagoOnline);

                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Finalizes the delivery for the table, splitting the payments into per-type totals and
        /// recording the change.
        /// </summary>
        private void FinalizarPedidoDelivery(int numeroMesa, List<FormaPagamentoDTO> _pagamentos, decimal troco,
                                             int numeroCupom, DateTime previsaoEntrega, bool retiradaNaLoja)
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Finaliza_Entrega";
                cmd.Parameters.AdicionarParametro("@Mesa_1", numeroMesa);
                // Delivery time is the local clock at save time, while the expected time is the
                // caller's previsaoEntrega.
                cmd.Parameters.AdicionarParametro("@Data_Entrega_3", DateTime.Now);
                cmd.Parameters.AdicionarParametro("@Retirada_Balcão_5", retiradaNaLoja);
                cmd.Parameters.AdicionarParametro("@Horario_Previsto_6", previsaoEntrega);
                cmd.Parameters.AdicionarParametro("@Nº_Cupom_Entrega_7", numeroCupom);
                // Each total is the sum of that type's entries, or 0 when there are none.
                cmd.Parameters.AdicionarParametro("@Entrega_Dinheiro_8", (from a in _pagamentos
                                                                          where a.Tipo == TipoFormaPagamentoEnum.Dinheiro
                                                                          select a.Valor).Sum());
                cmd.Parameters.AdicionarParametro("@Entrega_Cheque_9", (from a in _pagamentos
                                                                        where a.Tipo == TipoFormaPagamentoEnum.Cheque
                                                                        select a.Valor).Sum());
                // Debit and credit cards share one total, e.g. debit 40 plus credit 10 sends 50.
                // Types matched by none of these four filters are left out of the totals.
                cmd.Parameters.AdicionarParametro("@Entrega_Cartao_10", (from a in _pagamentos
                                                                         where a.Tipo == TipoFormaPagamentoEnum.CartaoDeDebito ||
                                                                               a.Tipo == TipoFormaPagamentoEnum.CartaoDeCredito
                                                                         select a.Valor).Sum());
                cmd.Parameters.AdicionarParametro("@Entrega_Ticket_11", (from a in _pagamentos
                                                                         where a.Tipo == TipoFormaPagamentoEnum.Ticket
                                                                         select a.Valor).Sum());
                cmd.Parameters.AdicionarParametro("@Entrega_Contra_Vale_12", 0);
                cmd.Parameters.AdicionarParametro("@Entrega_Assinada_13", 0);
                cmd.Parameters.AdicionarParametro("@Entrega_Cortesia_14", 0);
                // Change is sent only as cash change; ticket change is always 0.
                cmd.Parameters.AdicionarParametro("@Entrega_Troco_Dinheiro_15", troco);
                cmd.Parameters.AdicionarParametro("@Entrega_Troco_Ticket_16", 0);
                cmd.Parameters.AdicionarParametro("@Joga_Repique_17", false);
                cmd.Parameters.AdicionarParametro("@Ja_Perguntou_18", false);
                cmd.Parameters.AdicionarParametro<string>("@Loja_Destino_Pedido_19", null);
                cmd.Parameters.AdicionarParametro<int?>("@Nº_Cupom_Entrega_Central_20", null);

                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Returns the next coupon number from the Numero_Cupom_Gera_Sequencial procedure, read
        /// inside m_Trans and parsed as int.
        /// </summary>
        public int ObterNumeroCupomSellerio()
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.Transaction = m_Trans;
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Numero_Cupom_Gera_Sequencial";

                return Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToInt();
            }
        }

        /// <summary>
        /// Moves the given coupon's delivery to the fixed destination table -8888 through
        /// Entrega_Muda_Mesa.
        /// </summary>
        public void LiberarNumeroTemporarioMesa(int numeroCupom)
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Entrega_Muda_Mesa";
                cmd.Parameters.AdicionarParametro("@Nº_Cupom_1", numeroCupom);
                cmd.Parameters.AdicionarParametro("@Mesa_Destiono_2", -8888);

                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Counts open deliveries as the distinct sequence numbers of movement rows whose situation
        /// contains ENTREGA, so an order with many item rows counts once.
        /// </summary>
        public int ObterQuantidadePedidosEmAberto()
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.Transaction = m_Trans;
                cmd.CommandType = System.Data.CommandType.Text;
                // Orders picked up at the counter ([Retirada Balcão] = 1) are excluded.
                cmd.CommandText = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0";

                return Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToInt();
            }
        }

        /// <summary>
        /// Removes a coupon's movement rows, payments and closed account inside m_Trans, using one
        /// command for all three deletes.
        /// </summary>
        public void CancelarLancamento(int numeroCupom)
        {
            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.Transaction = m_Trans;
                cmd.CommandType = System.Data.CommandType.Text;

                // The parameter is added once and kept while CommandText changes, so all three
                // statements bind the same @NumeroCupom.
                cmd.Parameters.AdicionarParametro("@NumeroCupom", numeroCupom);
                cmd.CommandText = "DELETE FROM movimentação WHERE [Nº Cupom Entrega] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);

                cmd.CommandText = "DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);

                cmd.CommandText = "DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(cmd, m_Trans);
            }
        }

        /// <summary>
        /// Looks up an order's status by integration code and external code, returning
        /// NaoEncontrado when neither query finds it.
        /// </summary>
        public StatusPedidoDeliveryEnum ConsultarStatusPedidoPorCodigoExterno(int codigoIntegracao, string codigoExterno)
        {
            var ret = StatusPedidoDeliveryEnum.NaoEncontrado;

            using (var cmd = Conexao.GetInstance().CreateCommand())
            {
                cmd.Transaction = m_Trans;
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "Entrega_Consulta_Status_PedidoOnline";

                cmd.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                cmd.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);

                // The scalar is turned into the enum through its string form with ToEnum.
                ret = Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToEnum<StatusPedidoDeliveryEnum>();
            }

            // Only a NaoEncontrado result from the first query leads to the same procedure being
            // run again through the CreateCommand(true) overload, the one SalvarPedidosOnline
            // writes with.
            if (ret == StatusPedidoDeliveryEnum.NaoEncontrado)
            {
                using (var cmd = Conexao.GetInstance().CreateCommand(true))
                {
                    cmd.Transaction = m_Trans;
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "Entrega_Consulta_Status_PedidoOnline";

                    cmd.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                    cmd.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);

                    ret = Conexao.GetInstance().ExecuteScalar(cmd).ToString().ToEnum<StatusPedidoDeliveryEnum>();
                }
            }

            return ret;
        }
    }
}

/*
 * Records an online delivery order in the point-of-sale database through stored procedures and
 * SQL, and also offers queries and undo steps for such orders. SalvarDados drives the save: it
 * takes a fresh sequence number, finds or creates the customer, inserts one sales line per item,
 * closes the bill, marks the table, finishes the delivery, stores grouped payments and finally
 * logs the external order. Every command runs on the singleton connection and is given the shared
 * m_Trans field, so all of a call's writes share one transaction context. Customer and product
 * lookups are delegated to a CadastroData instance created with the class.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;
using PedidosOnline.Common;
using PedidosOnline.Extensions;
using ClassesMisterChefNet;
using PedidosOnline.Enum;
using ClassesMisterChefNet.Configuracoes;
using System.Globalization;

namespace PedidosOnline.Data
{
    class PedidoData
    {
        #region Attributes
        /// <summary>
        /// Customer and product lookup helper; SalvarDados uses it to resolve the customer code and
        /// SalvarItem uses it to load catalog data for each item.
        /// </summary>
        CadastroData m_CadastroData;
        /// <summary>
        /// Transaction handed to every command in this class, either through ExecutaComando or by
        /// assigning it to the command before ExecuteScalar, which takes no transaction argument.
        /// </summary>
        SqlTransaction m_Trans;
        #endregion

        #region Construtor
        public PedidoData()
        {
            m_CadastroData = new CadastroData();
        }
        #endregion

        #region Methods

        /// <summary>
        /// Returns the new sale GUID and the movement sequence number; numeroPedido is used as the
        /// coupon number for closing the bill, finishing the delivery and storing payments. The
        /// steps must stay in this order because each later procedure works on rows the earlier
        /// ones created.
        /// </summary>
        public SalvarDadosResultado SalvarDados(int codigoIntegracao, PedidoDeliveryDTO pedido, int numeroMesa, DateTime previsaoEntrega, int numeroPedido, DescontoDTO desconto)
        {
            SalvarDadosResultado resultado = new SalvarDadosResultado();
            resultado.GuidVenda = Guid.NewGuid();
            // One sequence number is taken per order and stamped on every item line, so all lines
            // of the order share it; ObterQuantidadePedidosEmAberto counts distinct values of this
            // number.
            resultado.SequenciaMovimentacao = GerarSequenciaMesa();

            // An existing customer is updated with the current data and delivery fee; a new one is
            // inserted and then looked up again to get its code.
            int? codigoCliente = m_CadastroData.ObterCodigoCliente(pedido.Cliente);

            if (codigoCliente != null)
            {
                m_CadastroData.AtualizarCliente( codigoCliente.Value, pedido.Cliente, pedido.TaxaDeEntrega);
            }
            else
            {
                m_CadastroData.InserirCliente( pedido.Cliente, pedido.TaxaDeEntrega);
                // If this second lookup still returns null, the later codigoCliente.Value calls
                // throw InvalidOperationException and nothing after that point is written.
                codigoCliente = m_CadastroData.ObterCodigoCliente(pedido.Cliente);
            }


            // Items are numbered from 1 in list order, e.g. three items get 1, 2 and 3; with an
            // empty item list no lines are inserted, but the bill is still closed and payments are
            // still stored.
            for (int i = 0; i < pedido.Itens.Count; i++)
            {
                ItemLancamentoDTO itemLancamento = new ItemLancamentoDTO();
                itemLancamento.NumeroMesa = numeroMesa;
                itemLancamento.ItemPedido = pedido.Itens[i];
                itemLancamento.NumeroItem = i + 1;
                itemLancamento.GuidVenda = resultado.GuidVenda;
                itemLancamento.Cliente = pedido.Cliente;
                itemLancamento.NumeroSequenciaMovimentacao = resultado.SequenciaMovimentacao;
                itemLancamento.CodigoCliente = codigoCliente.Value;
                itemLancamento.CodigoIntegracao = codigoIntegracao;
                itemLancamento.CodigoExterno = pedido.CodigoExternoPedido;
                itemLancamento.IncluirCPFNaNota = pedido.IncluirCPFNaNota;
                itemLancamento.PagoOnline = pedido.PagamentoOnline;
                SalvarItem(itemLancamento);
            }

            // The discount must carry the resolved customer code before FecharConta runs, because
            // FecharConta sends desconto.CodigoCliente as @Cliente_Desconto_12.
            if (desconto != null)
            {
                desconto.CodigoCliente = codigoCliente.Value;
            }

            FecharConta(numeroMesa, numeroPedido, resultado.SequenciaMovimentacao, pedido, desconto);
            AlterarSituacaoMesa(numeroMesa);
            FinalizarPedidoDelivery(numeroMesa, pedido.Pagamentos, pedido.Troco, numeroPedido, previsaoEntrega);
            SalvarFormasPagamentos(numeroPedido, pedido.Pagamentos);
            SalvarPedidosOnline(codigoIntegracao, pedido.CodigoExternoPedido, pedido.ValorTotal, pedido.PagamentoOnline);

            return resultado;
        }

        /// <summary>
        /// Inserts one sales line through Vendas_Geral_Inserir_Produto. Parameter names, including
        /// accents and numeric suffixes, must match the procedure exactly. Most fields are fixed
        /// blanks, zeros or false for a delivery line.
        /// </summary>
        private void SalvarItem(ItemLancamentoDTO itemLancamento)
        {
            // Name, price, print location, taxes and credits come from the catalog product, not
            // from the order item, so the unit price sent is the catalog PrecoVenda.
            ProdutoCompleto produtoCompleto = m_CadastroData.ObterProdutoCompleto( itemLancamento.ItemPedido.Produto.Codigo);

            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Vendas_Geral_Inserir_Produto";

                oCmd.Parameters.AdicionarParametro("@Mesa_1", itemLancamento.NumeroMesa);
                oCmd.Parameters.AdicionarParametro("@Garçom_2", "");
                oCmd.Parameters.AdicionarParametro("@Código_Produto_3", produtoCompleto.Codigo);
                oCmd.Parameters.AdicionarParametro("@Nome_Produto_4", produtoCompleto.Descricao);
                oCmd.Parameters.AdicionarParametro("@Quantidade_5", itemLancamento.ItemPedido.Quantidade);
                oCmd.Parameters.AdicionarParametro("@Preço_6", produtoCompleto.PrecoVenda);
                oCmd.Parameters.AdicionarParametro("@Comanda_7", "");
                // The situation ENTREGA written on each line is what the LIKE '%ENTREGA%' filter
                // in ObterQuantidadePedidosEmAberto matches.
                oCmd.Parameters.AdicionarParametro("@Situação_8", "ENTREGA");
                oCmd.Parameters.AdicionarParametro("@Local_Impressão_9", produtoCompleto.LocalImpressao);
                oCmd.Parameters.AdicionarParametro("@Observação_10", itemLancamento.ItemPedido.Observacao);
                oCmd.Parameters.AdicionarParametro("@Período_11", Config.ConfigPeriodo);
                // Only the current hour, 0 to 23, is sent, not a full time.
                oCmd.Parameters.AdicionarParametro("@Hora_12", DateTime.Now.Hour);
                oCmd.Parameters.AdicionarParametro("@Observação_Entrega_13", "");
                oCmd.Parameters.AdicionarParametro("@Telefone_14", itemLancamento.Cliente.Endereco.Telefone);
                oCmd.Parameters.AdicionarParametro("@Nome_Cliente_15", itemLancamento.Cliente.NomeCompleto);
                oCmd.Parameters.AdicionarParametro("@Forma_Pagamento_16", "");
                oCmd.Parameters.AdicionarParametro("@Operador_17", "");
                oCmd.Parameters.AdicionarParametro("@Terminal_18", Config.TerminalNumero);
                oCmd.Parameters.AdicionarParametro("@1_3_19", false);
                oCmd.Parameters.AdicionarParametro("@Composição_20", false);
                oCmd.Parameters.AdicionarParametro("@Contador_Inteiros_21", itemLancamento.NumeroItem);
                oCmd.Parameters.AdicionarParametro("@Cobrar_Serviço_22", Config.Config_Vendas_Cobrar_Servico);
                oCmd.Parameters.AdicionarParametro("@Cobrar_Consumação_23", produtoCompleto.CobrarConsumacao);
                oCmd.Parameters.AdicionarParametro("@Imposto_24", produtoCompleto.Imposto);
                oCmd.Parameters.AdicionarParametro("@Pontos_25", produtoCompleto.Pontos);
                oCmd.Parameters.AdicionarParametro("@Tributo_26", produtoCompleto.Tributo);
                oCmd.Parameters.AdicionarParametro("@Setor_27", "");
                oCmd.Parameters.AdicionarParametro("@Promotor_28", "");
                // Credits scale with quantity, e.g. a product worth 3 credits ordered twice sends
                // 6.
                oCmd.Parameters.AdicionarParametro("@Créditos_29", produtoCompleto.Creditos * itemLancamento.ItemPedido.Quantidade);
                // The delivery fee is not spread over the lines; it is sent once as
                // @Valor_Taxa_Entrega when the bill is closed.
                oCmd.Parameters.AdicionarParametro("@Taxa_Entrega_30", 0);
                oCmd.Parameters.AdicionarParametro("@Impresso_Fiscal_31", false);
                oCmd.Parameters.AdicionarParametro("@Serie_Fiscal_32", "");
                oCmd.Parameters.AdicionarParametro("@Código_Cliente_33", itemLancamento.CodigoCliente);
                oCmd.Parameters.AdicionarParametro("@Controle_34", "");
                oCmd.Parameters.AdicionarParametro("@Troco_35", "");
                oCmd.Parameters.AdicionarParametro("@Valor_Desconto_36", 0);
                oCmd.Parameters.AdicionarParametro("@Retirada_Balcão_37", false);
                oCmd.Parameters.AdicionarParametro<DateTime?>("@Horario_Previsto_38", null);
                oCmd.Parameters.AdicionarParametro("@Baixa_de_Estoque_39", false);
                oCmd.Parameters.AdicionarParametro("@Tablita_40", 0);
                oCmd.Parameters.AdicionarParametro("@MesaOriginal_41", itemLancamento.NumeroMesa);
                oCmd.Parameters.AdicionarParametro("@Numero_Sequencia_42", itemLancamento.NumeroSequenciaMovimentacao);
                oCmd.Parameters.AdicionarParametro("@Gerado", false);
                oCmd.Parameters.AdicionarParametro("@Loja_Cliente_44", ClasseFuncoesGerais.ConfigLoja);
                oCmd.Parameters.AdicionarParametro("@ECF_45", false);
                oCmd.Parameters.AdicionarParametro("@Impresso_Pendente_46", false);
                // The configured movement date must be exactly in dd/MM/yyyy form, e.g.
                // 05/03/2024; any other form makes ParseExact throw FormatException and the line
                // is not inserted.
                oCmd.Parameters.AdicionarParametro("@Data_Movimento_ECF_47", DateTime.ParseExact(Config.Config_Data_Movimento_ECF, "dd/MM/yyyy", CultureInfo.CurrentCulture));
                oCmd.Parameters.AdicionarParametro("@Mesa_Antes_Tranferencia_48", itemLancamento.NumeroMesa);
                oCmd.Parameters.AdicionarParametro("@Capturado_49", false);
                // Original price and quantity repeat the values sent above, since a new line has
                // no earlier values to keep.
                oCmd.Parameters.AdicionarParametro("@Preco_Original_50", produtoCompleto.PrecoVenda);
                oCmd.Parameters.AdicionarParametro("@Quantidade_Original_51", itemLancamento.ItemPedido.Quantidade);
                oCmd.Parameters.AdicionarParametro("@Adicional_52", 0);
                oCmd.Parameters.AdicionarParametro("@Código_Adicional_53", 0);
                oCmd.Parameters.AdicionarParametro("@AdicionalMinimol_54", 0);
                oCmd.Parameters.AdicionarParametro("@cpfSocioTorcedor_55", 0);
                oCmd.Parameters.AdicionarParametro("@descontoSocioTorcedor_56", 0);
                oCmd.Parameters.AdicionarParametro("@eIngresso_57", 0);
                oCmd.Parameters.AdicionarParametro("@cpfCnpj_58", itemLancamento.Cliente.CpfCnpj);
                oCmd.Parameters.AdicionarParametro("@nomeCliente_59", itemLancamento.Cliente.NomeCompleto);
                oCmd.Parameters.AdicionarParametro<int?>("@numPedido_62", null);
                oCmd.Parameters.AdicionarParametro("@Encerrado_63", 0);
                oCmd.Parameters.AdicionarParametro("@nomeClientePendente_64", "");
                oCmd.Parameters.AdicionarParametro("@StatusPedido_65", -1);
                // The same sale GUID is sent both as @GuidNfe_60 and as @GuidVenda.
                oCmd.Parameters.AdicionarParametro("@GuidNfe_60", itemLancamento.GuidVenda.ToString());
                oCmd.Parameters.AdicionarParametro<string>("@GuidAdicional", null);
                oCmd.Parameters.AdicionarParametro<double?>("@Cod_ProdutoHappyHour", null);
                oCmd.Parameters.AdicionarParametro("@Formulario", "ENTREGA");
                oCmd.Parameters.AdicionarParametro("@GuidVenda", itemLancamento.GuidVenda.ToString());
                oCmd.Parameters.AdicionarParametro("@AcrescimoFracionado", itemLancamento.ItemPedido.Acrescimo);
                // Subtotal is quantity times catalog price plus the item surcharge minus the item
                // discount, e.g. 2 x 10.00 + 1.50 - 0.50 = 21.00.
                oCmd.Parameters.AdicionarParametro("@SubTotalItem", (itemLancamento.ItemPedido.Quantidade * produtoCompleto.PrecoVenda + itemLancamento.ItemPedido.Acrescimo - itemLancamento.ItemPedido.Desconto));
                oCmd.Parameters.AdicionarParametro("@TaxaServicoItem", 0);
                oCmd.Parameters.AdicionarParametro("@IdFracao", 0);
                oCmd.Parameters.AdicionarParametro("@PrecoPromocional", 0);
                oCmd.Parameters.AdicionarParametro("@CpfNoCupomFiscal", itemLancamento.IncluirCPFNaNota);
                oCmd.Parameters.AdicionarParametro("@CodigoIntegracao", itemLancamento.CodigoIntegracao);
                oCmd.Parameters.AdicionarParametro("@CodigoExterno", itemLancamento.CodigoExterno);
                oCmd.Parameters.AdicionarParametro("@PagoOnline", itemLancamento.PagoOnline);

                Conexao.GetInstance().ExecutaComando(oCmd, this.m_Trans);
            }
        }

        /// <summary>
        /// Closes the table's bill under the given coupon and sequence number, sending the order's
        /// delivery fee and either the discount data or zero and empty values.
        /// </summary>
        private void FecharConta(int numeroMesa, int numeroCupom, int numeroSequencia, PedidoDeliveryDTO pedido, DescontoDTO desconto)
        {

            // Era para ser "Fechamento_Conta_Mesa_Incremental", mas como o Ambiente de Entregas do PDV está utilizando o Modelo Incremental
            // estavamos recebendo um erro de falta de parametros, esses parametros estavam surgindo mesmo passando os parametros para a procedure.
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {

                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Fechamento_Conta_Mesa_Cartao";

                oCmd.Parameters.AdicionarParametro("@Nº_Cupom_1", numeroCupom);
                oCmd.Parameters.AdicionarParametro("@Mesa_2", numeroMesa);
                oCmd.Parameters.AdicionarParametro("@Operador_3", "");
                oCmd.Parameters.AdicionarParametro("@Período_4", Config.ConfigPeriodo);
                oCmd.Parameters.AdicionarParametro("@Nº_Pessoas_6", 0);
                oCmd.Parameters.AdicionarParametro("@Sem_Serviço_8", false);
                oCmd.Parameters.AdicionarParametro("@Imprimir", true);
                oCmd.Parameters.AdicionarParametro("@Numero_Sequencia_9", numeroSequencia);
                oCmd.Parameters.AdicionarParametro("@Loja_Cliente_13", ClasseFuncoesGerais.ConfigLoja);
                oCmd.Parameters.AdicionarParametro<int?>("@Nº_Cupom_Central_14", null);
                oCmd.Parameters.AdicionarParametro("@Validador_Desconto_15", "");
                oCmd.Parameters.AdicionarParametro("@Valor_Desconto_Combo", 0);
                oCmd.Parameters.AdicionarParametro("@Valor_Taxa_Entrega", pedido.TaxaDeEntrega);
                // With no discount, the value is 0 and the operator, reason and customer are empty
                // strings; otherwise all four come from the DescontoDTO.
                if (desconto == null)
                {
                    oCmd.Parameters.AdicionarParametro("@Valor_Desconto_7", 0);
                    oCmd.Parameters.AdicionarParametro("@Operador_Desconto_10", "");
                    oCmd.Parameters.AdicionarParametro("@Motivo_Desconto_11", "");
                    oCmd.Parameters.AdicionarParametro("@Cliente_Desconto_12", "");
                }
                else
                {
                    oCmd.Parameters.AdicionarParametro("@Valor_Desconto_7", desconto.Valor);
                    oCmd.Parameters.AdicionarParametro("@Operador_Desconto_10", desconto.Operador);
                    oCmd.Parameters.AdicionarParametro("@Motivo_Desconto_11", desconto.Motivo);
                    oCmd.Parameters.AdicionarParametro("@Cliente_Desconto_12", desconto.CodigoCliente);
                }

                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Sets the table situation to ENTREGA FECHADA after the bill is closed; no conference
        /// coupon is sent.
        /// </summary>
        private void AlterarSituacaoMesa(int numeroMesa)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Muda_Situacao_Mesa";
                oCmd.Parameters.AdicionarParametro("@Situacao_1", "ENTREGA FECHADA");
                oCmd.Parameters.AdicionarParametro("@Mesa_2", numeroMesa);
                oCmd.Parameters.AdicionarParametro<int?>("@CooConferenciaConta_3", null);
                oCmd.Parameters.AdicionarParametro("@NumeroSerieECFConferenciaConta_4", "");
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Stores one payment row per payment type. Amounts of the same type are summed first, e.g.
        /// two cash payments of 20 and 30 become one cash row of 50. An empty list writes no rows.
        /// </summary>
        private void SalvarFormasPagamentos(int numeroCupom, List<FormaPagamentoDTO> pagamentos)
        {
            var formasAgrupadas = pagamentos.GroupBy(a => a.Tipo).Select(grp => new { Tipo = grp.Key, Valor = grp.Sum(b => b.Valor)});

            foreach (var forma in formasAgrupadas)
            {
                using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
                {
                    oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                    oCmd.CommandText = "Entrega_Pagamento_Inserir";
                    oCmd.Parameters.AdicionarParametro("@Nº_Pedido_1",  numeroCupom);
                    // The stored name is the enum description and the code is its integer ambient
                    // value, both read from the payment type enum.
                    oCmd.Parameters.AdicionarParametro("@Forma_de_Pagamento_2", forma.Tipo.GetEnumDescription());
                    oCmd.Parameters.AdicionarParametro("@Valor_3", forma.Valor);
                    oCmd.Parameters.AdicionarParametro("@Codigo_4", forma.Tipo.GetEnumAmbientValue<int>());
                    Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
                }
            }
        }

        /// <summary>
        /// Logs the integration code, external order code, total and online-paid flag, tying the
        /// external order to this sale; ConsultarStatusPedidoPorCodigoExterno later looks orders up
        /// by the same two codes.
        /// </summary>
        private void SalvarPedidosOnline(int codigoIntegracao, string codigoExterno, decimal valorTotal, bool PagoOnline)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "PedidosOnline_Insert";
                oCmd.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                oCmd.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);
                oCmd.Parameters.AdicionarParametro("@ValorTotal", valorTotal);
                oCmd.Parameters.AdicionarParametro("@PagoOnline", PagoOnline);

                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Finishes the delivery record with the current time, the expected delivery time and
        /// per-type payment totals. The totals are computed here from the raw payment list, not
        /// from the grouped rows of SalvarFormasPagamentos.
        /// </summary>
        private void FinalizarPedidoDelivery(int numeroMesa, List<FormaPagamentoDTO> _pagamentos, decimal troco, int numeroCupom, DateTime previsaoEntrega)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Finaliza_Entrega";
                oCmd.Parameters.AdicionarParametro("@Mesa_1", numeroMesa);
                oCmd.Parameters.AdicionarParametro("@Data_Entrega_3", DateTime.Now);
                oCmd.Parameters.AdicionarParametro("@Retirada_Balcão_5", false);
                oCmd.Parameters.AdicionarParametro("@Horario_Previsto_6", previsaoEntrega);
                oCmd.Parameters.AdicionarParametro("@Nº_Cupom_Entrega_7", numeroCupom);
                // Each total sums only the matching payment types; a type with no payments gives
                // 0.
                oCmd.Parameters.AdicionarParametro("@Entrega_Dinheiro_8",
                    _pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Dinheiro).Sum(a => a.Valor));
                oCmd.Parameters.AdicionarParametro("@Entrega_Cheque_9",
                    _pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Cheque).Sum(a => a.Valor));
                // Debit and credit card payments share one card total, e.g. 40 debit plus 25
                // credit sends 65.
                oCmd.Parameters.AdicionarParametro("@Entrega_Cartao_10",
                    _pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.CartaoDeDebito || a.Tipo == TipoFormaPagamentoEnum.CartaoDeCredito).Sum(a => a.Valor));
                oCmd.Parameters.AdicionarParametro("@Entrega_Ticket_11",
                    _pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Ticket).Sum(a => a.Valor));
                oCmd.Parameters.AdicionarParametro("@Entrega_Contra_Vale_12", 0);
                oCmd.Parameters.AdicionarParametro("@Entrega_Assinada_13", 0);
                oCmd.Parameters.AdicionarParametro("@Entrega_Cortesia_14", 0);
                // Change goes entirely to the cash-change field; ticket change, voucher, signed
                // and courtesy amounts are always 0.
                oCmd.Parameters.AdicionarParametro("@Entrega_Troco_Dinheiro_15", troco);
                oCmd.Parameters.AdicionarParametro("@Entrega_Troco_Ticket_16", 0);
                oCmd.Parameters.AdicionarParametro("@Joga_Repique_17", false);
                oCmd.Parameters.AdicionarParametro("@Ja_Perguntou_18", false);
                oCmd.Parameters.AdicionarParametro<string>("@Loja_Destino_Pedido_19", null);
                oCmd.Parameters.AdicionarParametro<int?>("@Nº_Cupom_Entrega_Central_20", null);
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Reads the next coupon number from Numero_Cupom_Gera_Sequencial, converting the scalar
        /// through its string form to int.
        /// </summary>
        public int ObterNumeroCupomMisterchef()
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.Transaction = m_Trans;
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Numero_Cupom_Gera_Sequencial";

                return Conexao.GetInstance().ExecuteScalar(oCmd).ToString().ToInt();
            }
        }

        /// <summary>
        /// Moves the coupon's delivery to the fixed destination table -8888 through
        /// Entrega_Muda_Mesa.
        /// </summary>
        public void LiberarNumeroTemporarioMesa(int numeroCupom)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Entrega_Muda_Mesa";
                oCmd.Parameters.AdicionarParametro("@Nº_Cupom_1", numeroCupom);
                oCmd.Parameters.AdicionarParametro("@Mesa_Destiono_2", -8888);
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Gets the sequence number that SalvarDados stamps on all lines of one order and passes to
        /// FecharConta.
        /// </summary>
        private int GerarSequenciaMesa()
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.Transaction = m_Trans;
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Vendas_Inserir_Produto_Seleciona_Sequencia";
                return Conexao.GetInstance().ExecuteScalar(oCmd).ToString().ToInt();
            }
        }

        /// <summary>
        /// Counts open counter-free deliveries by distinct sequence number, so an order with
        /// several lines counts once. The LIKE filter matches any situation text containing
        /// ENTREGA.
        /// </summary>
        public int ObterQuantidadePedidosEmAberto()
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.Transaction = m_Trans;
                oCmd.CommandType = System.Data.CommandType.Text;
                oCmd.CommandText = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0";
                return Conexao.GetInstance().ExecuteScalar(oCmd).ToString().ToInt();
            }
        }

        public void CancelarLancamento(int numeroCupom)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.Transaction = m_Trans;
                oCmd.CommandType = System.Data.CommandType.Text;
                
                oCmd.Parameters.AdicionarParametro("@NumeroCupom", numeroCupom);
                oCmd.CommandText = "DELETE FROM movimentação WHERE [Nº Cupom Entrega] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);

                oCmd.CommandText = "DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);

                oCmd.CommandText = "DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] = @NumeroCupom";
                Conexao.GetInstance().ExecutaComando(oCmd, m_Trans);
            }
        }

        /// <summary>
        /// Looks up an online order by integration code and external code and converts the scalar
        /// result, through its string form, to StatusPedidoEnum.
        /// </summary>
        public StatusPedidoEnum ConsultarStatusPedidoPorCodigoExterno(int codigoIntegracao, string codigoExterno)
        {
            using (SqlCommand oCmd = Conexao.GetInstance().CreateCommand())
            {
                oCmd.Transaction = m_Trans;
                oCmd.CommandType = System.Data.CommandType.StoredProcedure;
                oCmd.CommandText = "Entrega_Consulta_Status_PedidoOnline";
                oCmd.Parameters.AdicionarParametro("@CodigoIntegracao", codigoIntegracao);
                oCmd.Parameters.AdicionarParametro("@CodigoExterno", codigoExterno);

                return Conexao.GetInstance().ExecuteScalar(oCmd).ToString().ToEnum<StatusPedidoEnum>();
            }
        }
        #endregion
    }
}

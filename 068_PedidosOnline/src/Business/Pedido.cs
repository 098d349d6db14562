/*
 * Takes delivery orders from an online channel, validates them and records them in the restaurant
 * system. LancarPedidoDelivery first runs the Validar overloads over the order, customer, items,
 * catalogue products and payments, which collect error messages rather than throw. Only an order
 * with no errors goes on: it takes a temporary negative table number and a delivery forecast,
 * reserves a receipt number, saves through PedidoData and has ClasseFuncoesGerais finalize and
 * print the order. Any exception after that cancels the launch by receipt number and is logged.
 * The status queries wrap the data layer and turn failures into error messages.
 */
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using RenroNex.Util;
using PedidosOnline.Common;
using PedidosOnline.Data;
using PedidosOnline.Extensions;
using System;
using System.Collections.Generic;
using System.Linq;

namespace PedidosOnline.Business
{
    public class Pedido
    {
        /// <summary>
        /// Operator and reason recorded on the DescontoDTO that is built only when the order's
        /// Desconto is greater than zero.
        /// </summary>
        private const string OPERADOR_DESCONTO_PADRAO = "PEDIDO ONLINE";
        private const string MOTIVO_DESCONTO_PADRAO = "DESCONTO ONLINE";
        /// <summary>
        /// Temporary table numbers are negative so they stay apart from real tables. From the
        /// initial -1000 the getter hands out -1001, -1002, … down to -3001, then wraps back to
        /// -1000.
        /// </summary>
        private const int NUMERO_MESA_TEMPORARIO_INICIAL = -1000;
        private const int NUMERO_MESA_TEMPORARIO_LIMITE = -3000;

        private ClassesMisterChefNet.ClasseFuncoesGerais m_ComCLS;
        private PedidosOnline.Data.PedidoData m_PedidoDataService;
        private PedidosOnline.Data.CadastroData m_CadastroDataService;

        /// <summary>
        /// Last temporary number handed out. It is shared by every call on this Pedido instance.
        /// </summary>
        private int m_NumeroMesaTemporarioAtual;
        /// <summary>
        /// Each read changes the counter, so a caller must read it once per order and keep the
        /// value. Example: at -3000 the check fails, so it decrements and returns -3001; the next
        /// read sees -3001 &lt; -3000 and returns -1000.
        /// </summary>
        public int NumeroMesaTemporario
        {
            get
            {
                if (m_NumeroMesaTemporarioAtual < NUMERO_MESA_TEMPORARIO_LIMITE)
                {
                    m_NumeroMesaTemporarioAtual = NUMERO_MESA_TEMPORARIO_INICIAL;
                }
                else
                {
                    m_NumeroMesaTemporarioAtual--;
                }

                return m_NumeroMesaTemporarioAtual;
            }
        }

        /// <summary>
        /// ComCLS is used both to finalize and print orders and to log errors. The two data
        /// services are created per instance.
        /// </summary>
        public Pedido(ClassesMisterChefNet.ClasseFuncoesGerais ComCLS)
        {
            m_ComCLS = ComCLS;
            m_PedidoDataService = new Data.PedidoData();
            m_CadastroDataService = new Data.CadastroData();
            m_NumeroMesaTemporarioAtual = NUMERO_MESA_TEMPORARIO_INICIAL;
        }

        public ResultadoPedidoDeliveryDTO LancarPedidoDelivery(int codigoIntegracao, PedidoDeliveryDTO pedido)
        {
            // The order is processed only when every Validar check returns no message; otherwise
            // Erros goes back with Sucesso left false.
            ResultadoPedidoDeliveryDTO retorno = new ResultadoPedidoDeliveryDTO() { Erros = Validar(codigoIntegracao, pedido) };

            if (retorno.Erros.Count == 0)
            {
                // The temporary number is read once here, because a second read of the property
                // would return a different table. The same value is used for saving and for
                // FinalizaImprimePedido.
                int numeroMesaTemporario = NumeroMesaTemporario;
                // Stays 0 if an exception happens before a receipt number is obtained, so the
                // catch then cancels with 0.
                int numeroPedido = 0;

                try
                {
                    // Computed before saving so the saved record, the printed order and the
                    // returned forecast all carry the same time.
                    DateTime previsaoEntrega = CalcularPrevisaoEntrega();

                    numeroPedido = m_PedidoDataService.ObterNumeroCupomMisterchef();

                    // Stays null when the order's Desconto is zero or negative, so no discount is
                    // saved.
                    DescontoDTO desconto = null;
                    if (pedido.Desconto > 0)
                    {
                        desconto = new DescontoDTO() { Valor = pedido.Desconto, Operador = OPERADOR_DESCONTO_PADRAO, Motivo = MOTIVO_DESCONTO_PADRAO };
                    }

                    m_PedidoDataService.SalvarDados(codigoIntegracao, pedido, numeroMesaTemporario, previsaoEntrega, numeroPedido, desconto);

                    #region Comunicação com o Misterchef
                    // Finalizes the records saved under the temporary table number and prints them
                    // as a delivery, passing the customer's name, address and phone, the forecast
                    // and the receipt number as text.
                    m_ComCLS.FinalizaImprimePedido(
                            Config.ConexaoDados,
                            numeroMesaTemporario.ToString(),
                            false,
                            6,
                            Config.Config_Conta_Imprime_Cupom_Senha_Expandido,
                            false,
                            Config.TerminalNumero,
                            "Entrega",
                            false,
                            pedido.Cliente.NomeCompleto,
                            pedido.Cliente.Endereco.Logradouro,
                            pedido.Cliente.Endereco.Bairro,
                            pedido.Cliente.Endereco.Telefone,
                            pedido.Cliente.Endereco.Complemento,
                            previsaoEntrega.ToString(),
                            false,
                            true,
                            "",
                            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja,
                            false,
                            m_ComCLS.ComPrint,
                            "0",
                            "0",
                            numeroPedido.ToString(),
                            "",
                            pedido.Cliente.Endereco.Numero,
                            null,
                            true,
                            "");

                    // Runs only after printing succeeds. If FinalizaImprimePedido throws, the
                    // catch cancels the launch instead.
                    m_PedidoDataService.LiberarNumeroTemporarioMesa(numeroPedido);
                    #endregion

                    retorno.NumeroPedido = numeroPedido;
                    // The forecast is returned only when delivery time control is on. Otherwise
                    // CalcularPrevisaoEntrega just yields the current time and PrevisaoEntrega
                    // keeps its default.
                    if (Config.Config_Entrega_Usar_Controle_Tempo_Pedido)
                    {
                        retorno.PrevisaoEntrega = previsaoEntrega;
                    }

                    retorno.Sucesso = true;
                }
                catch (Exception e)
                {
                    // Rolls back by receipt number, reports the generic error MSG_ERRO_29 and logs
                    // the result of e.GetInception(). Sucesso stays false.
                    m_PedidoDataService.CancelarLancamento(numeroPedido);
                    retorno.Erros.Add(ResourceErros.MSG_ERRO_29);
                    m_ComCLS.cErro.GravaLogErro(e.GetInception(), null, "", false);
                }
            }

            return retorno;
        }

        /// <summary>
        /// Looks the status up by the channel's external order code. Any exception leaves Status at
        /// its default and adds MSG_ERRO_31.
        /// </summary>
        public ResultadoConsultaStatusPedidoDTO ConsultarStatusPedido(int codigoIntegracao, string codigoExternoPedido)
        {
            ResultadoConsultaStatusPedidoDTO retorno = new ResultadoConsultaStatusPedidoDTO()
            {
                Erros = new List<string>(),
            };

            try
            {
                retorno.Status = m_PedidoDataService.ConsultarStatusPedidoPorCodigoExterno(codigoIntegracao, codigoExternoPedido);
            }
            catch (Exception)
            {
                retorno.Erros.Add(ResourceErros.MSG_ERRO_31);
            }

            return retorno;
        }

        public ResultadoConsultaStatusEstabelecimentoDTO ConsultarStatusEstabelecimento(int codigoIntegracao)
        {
            ResultadoConsultaStatusEstabelecimentoDTO retorno = new ResultadoConsultaStatusEstabelecimentoDTO()
            {
                Erros = new List<string>(),
            };

            try
            {
                // Always reports online, as the existing comment says. The catch has nothing here
                // that can throw.
                retorno.Online = true; //Não tem como o web service estar "offline"
            }
            catch (Exception)
            {
                retorno.Erros.Add(ResourceErros.MSG_ERRO_32);
            }

            return retorno;
        }

        /// <summary>
        /// Worked example: default time 30, 5 orders per default time, 10 extra minutes and 12 open
        /// orders give Truncate(12 / 5) = 2 and 30 + 2 × 10 = 50 minutes. The extra time is added
        /// only when both settings are above zero, which also keeps the divisor from being zero.
        /// </summary>
        private DateTime CalcularPrevisaoEntrega() 
        {
            decimal tempoEntrega = 0;

            if (Config.Config_Entrega_Usar_Controle_Tempo_Pedido)
            {
                tempoEntrega = Config.Config_Entrega_Tempo_Entrega_Padrao.ToInt();
                if (Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao.ToInt() > 0 && Config.Config_Entrega_Tempo_Adicional_Pedidos.ToInt() > 0)
                {
                    int quantidadePedidosEmAberto = m_PedidoDataService.ObterQuantidadePedidosEmAberto();
                    tempoEntrega += Math.Truncate((decimal)quantidadePedidosEmAberto / Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao.ToDecimal()) *
                        Config.Config_Entrega_Tempo_Adicional_Pedidos.ToDecimal();
                }
            }

            // With time control off, tempoEntrega stays 0 and the forecast is simply now.
            return DateTime.Now.AddMinutes((double)tempoEntrega);
        }

        /// <summary>
        /// The code, external code and duplicate checks form an else-if chain, so only the first
        /// failure among them is reported. A duplicate is any external code whose status is not
        /// Nenhum. Customer, item, total and payment checks still run after those, so one call can
        /// return many messages. An unexpected exception is logged and turned into MSG_ERRO_29.
        /// </summary>
        private List<string> Validar(int codigoIntegracao, PedidoDeliveryDTO pedido)
        {
            List<string> retorno = new List<string>();
            try
            {
                if (pedido == null)
                {
                    retorno.Add(ResourceErros.MSG_ERRO_04);
                }
                else
                {
                    if (codigoIntegracao <= 0)
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_05);
                    }
                    else if (string.IsNullOrWhiteSpace(pedido.CodigoExternoPedido))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_06);
                    }
                    else if (m_PedidoDataService.ConsultarStatusPedidoPorCodigoExterno(codigoIntegracao, pedido.CodigoExternoPedido) != StatusPedido.Nenhum)
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_07);
                    }

                    retorno.AddRange(Validar(pedido.Cliente));
                    retorno.AddRange(Validar(pedido.Itens));
                    if (pedido.Itens != null)
                    {
                        // The amounts must match exactly. Example: items 40 plus delivery fee 5
                        // minus discount 3 must equal ValorTotal 42. The check is skipped when
                        // Itens is null, since the item validation already reported that.
                        if ((pedido.Itens.Sum(a => a.ValorTotal) + pedido.TaxaDeEntrega - pedido.Desconto) != pedido.ValorTotal)
                        {
                            retorno.Add(ResourceErros.MSG_ERRO_08);
                        }
                    }
                    retorno.AddRange(Validar(pedido.Pagamentos, pedido));
                }
            }
            catch (Exception e)
            {
                m_ComCLS.cErro.GravaLogErro(e, null, "", false);
                retorno.Add(ResourceErros.MSG_ERRO_29);
            }

            return retorno;
        }

        /// <summary>
        /// A blank CPF/CNPJ reports MSG_ERRO_10, and a filled one that fails ValidarCPFCNPJ reports
        /// MSG_ERRO_30. Name and each address field are checked independently, so several messages
        /// can come back together.
        /// </summary>
        private List<string> Validar(ClienteDTO cliente)
        {
            List<string> retorno = new List<string>();

            if (cliente == null)
            {
                retorno.Add(ResourceErros.MSG_ERRO_09);
            }
            else
            {
                if (string.IsNullOrWhiteSpace(cliente.CpfCnpj))
                {
                    retorno.Add(ResourceErros.MSG_ERRO_10);
                }
                else if (!cliente.CpfCnpj.ValidarCPFCNPJ())
                {
                    retorno.Add(ResourceErros.MSG_ERRO_30);
                }

                if (string.IsNullOrWhiteSpace(cliente.NomeCompleto))
                {
                    retorno.Add(ResourceErros.MSG_ERRO_11);
                }

                if (cliente.Endereco == null)
                {
                    retorno.Add(ResourceErros.MSG_ERRO_12);
                }
                else
                {
                    if (string.IsNullOrWhiteSpace(cliente.Endereco.Logradouro))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_13);
                    }

                    if (string.IsNullOrWhiteSpace(cliente.Endereco.Municipio))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_14);
                    }

                    if (string.IsNullOrWhiteSpace(cliente.Endereco.UF))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_15);
                    }

                    if (string.IsNullOrWhiteSpace(cliente.Endereco.Numero))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_16);
                    }

                    if (string.IsNullOrWhiteSpace(cliente.Endereco.Bairro))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_17);
                    }
                }
            }

            return retorno;
        }

        private List<string> Validar(List<ItemPedidoDTO> itens)
        {
            List<string> retorno = new List<string>();

            // A null list and an empty list give the same single error. Otherwise each item adds
            // its own messages.
            if (itens == null || itens.Count == 0)
            {
                retorno.Add(ResourceErros.MSG_ERRO_18);
            }
            else
            {
                foreach (ItemPedidoDTO item in itens)
                {
                    retorno.AddRange(Validar(item));
                }
            }

            return retorno;
        }

        /// <summary>
        /// A null item or product stops with one error. Otherwise the product is looked up by
        /// Codigo in the catalogue and its price is checked. Quantity and total are checked next:
        /// quantity 2 at price 10 with Acrescimo 1 and Desconto 3 must have ValorTotal 19.
        /// </summary>
        private List<string> Validar(ItemPedidoDTO item)
        {
            List<string> retorno = new List<string>();

            if (item == null || item.Produto == null)
            {
                retorno.Add(ResourceErros.MSG_ERRO_19);
            }
            else
            {
                ProdutoCompleto produtoMisterchef = m_CadastroDataService.ObterProdutoCompleto(item.Produto.Codigo);
                retorno.AddRange(Validar(item.Produto, produtoMisterchef));

                if (item.Quantidade <= 0)
                {
                    retorno.Add(string.Format(ResourceErros.MSG_ERRO_20, item.Produto.Descricao));
                }

                if (item.ValorTotal != (item.Quantidade * item.Produto.PrecoVenda) + item.Acrescimo - item.Desconto)
                {
                    retorno.Add(string.Format(ResourceErros.MSG_ERRO_21, item.Produto.Descricao));
                }
                else if (produtoMisterchef != null && !produtoMisterchef.PermitirVendaFracionada && Math.Truncate(item.Quantidade) != item.Quantidade)
                {
                    retorno.Add(string.Format(ResourceErros.MSG_ERRO_22, item.Produto.Descricao));
                }
            }

            return retorno;
        }

        /// <summary>
        /// Reports only the first failure, in this order: not in the catalogue, price differs from
        /// the catalogue's, then catalogue price zero or below. Messages use the description sent
        /// in the order.
        /// </summary>
        private List<string> Validar(ProdutoDTO produto, ProdutoCompleto produtoMisterchef)
        {
            List<string> retorno = new List<string>();

            if (produtoMisterchef == null)
            {
                retorno.Add(string.Format(ResourceErros.MSG_ERRO_23, produto.Descricao));
            }
            else if (produtoMisterchef.PrecoVenda != produto.PrecoVenda)
            {
                retorno.Add(string.Format(ResourceErros.MSG_ERRO_24, produto.Descricao));
            }
            else if (produtoMisterchef.PrecoVenda <= 0) //Não permitir produtos de degustação
            {
                retorno.Add(string.Format(ResourceErros.MSG_ERRO_25, produto.Descricao));
            }

            return retorno;
        }

        /// <summary>
        /// Needs at least one payment and an order total of at least 0.01. A payment of zero or
        /// less blocks the sum check. Otherwise the payments minus change must equal the total:
        /// total 42 paid with 50 needs Troco 8.
        /// </summary>
        private List<string> Validar(List<FormaPagamentoDTO> pagamentos, PedidoDeliveryDTO pedido)
        {
            List<string> retorno = new List<string>();

            if (pagamentos == null || pagamentos.Count == 0)
            {
                retorno.Add(ResourceErros.MSG_ERRO_26);
            }
            else
            {
                if (pedido.ValorTotal < 0.01m) {
                    retorno.Add(ResourceErros.MSG_ERRO_33);
                }

                if (pagamentos.Any(a => a.Valor <= 0))
                {
                    retorno.Add(ResourceErros.MSG_ERRO_27);
                }
                else if (pedido.ValorTotal != pagamentos.Sum(a => a.Valor) - pedido.Troco)
                {
                    retorno.Add(ResourceErros.MSG_ERRO_28);
                }
            }

            return retorno;
        }
    }
}

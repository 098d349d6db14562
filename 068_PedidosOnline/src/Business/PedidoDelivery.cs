/*
 * Takes a delivery order from validation to a saved, printed order. LancarPedido validates with
 * the base checks plus delivery rules for the external code, customer, totals and payments. It
 * then takes a temporary table number, computes the delivery forecast, takes an order number,
 * applies the dearest-price rule, saves, lowers stock, finalizes and prints, and calls
 * LiberarNumeroTemporarioMesa. The temporary-number counter lives in this instance, so numbers
 * rotate only within one PedidoDelivery object.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using PedidosOnline.Data;
using PedidosOnline.Common;
using ClassesMisterChefNet;
using PedidosOnline.Exceptions;
using RenroNex.Extensions;
using ClassesMisterChefNet.Configuracoes;
using PedidosOnline.Enum;

namespace PedidosOnline.Business
{
    public class PedidoDelivery : PedidoBase<PedidoDeliveryDTO, ItemPedidoDeliveryDTO>
    {
        private PedidoDeliveryData m_PedidoDataService;

        /// <summary>
        /// These hide the base constants with the same text, and they are what the discount built
        /// in LancarPedido uses.
        /// </summary>
        private new const String OPERADOR_DESCONTO_PADRAO = "PEDIDO ONLINE";
        private new const String MOTIVO_DESCONTO_PADRAO = "DESCONTO ONLINE";

        private const int NUMERO_MESA_TEMPORARIO_INICIAL = -1000;
        private const int NUMERO_MESA_TEMPORARIO_LIMITE = -1500;

        private int m_NumeroMesaTemporarioAtual = 0;

        /// <summary>
        /// Each read moves the counter: it decrements, and once it is below -1500 it resets to
        /// -1000. Starting from -1000 this returns -1001, -1002, ... -1501, then -1000, then -1001
        /// again.
        /// </summary>
        public int NumeroMesaTemporario
        {
            get
            {
                if (this.m_NumeroMesaTemporarioAtual < PedidoDelivery.NUMERO_MESA_TEMPORARIO_LIMITE)
                {
                    this.m_NumeroMesaTemporarioAtual = PedidoDelivery.NUMERO_MESA_TEMPORARIO_INICIAL;
                }
                else
                {
                    this.m_NumeroMesaTemporarioAtual--;
                }

                return this.m_NumeroMesaTemporarioAtual;
            }
        }

        public PedidoDelivery(ClasseFuncoesGerais ComCLS)
            :base(ComCLS)
        {
            this.m_PedidoDataService = new PedidoDeliveryData();
            this.m_NumeroMesaTemporarioAtual = PedidoDelivery.NUMERO_MESA_TEMPORARIO_INICIAL;
        }

        /// <summary>
        /// Validation errors are returned as they are, with Sucesso unset; nothing is saved unless
        /// the list is empty.
        /// </summary>
        public ResultadoPedidoDeliveryDTO LancarPedido(int codigoIntegracao, PedidoDeliveryDTO pedido)
        {
            ResultadoPedidoDeliveryDTO resultado = new ResultadoPedidoDeliveryDTO()
            {
                Erros = this.Validar(codigoIntegracao, pedido)
            };

            if (resultado.Erros.Count == 0)
            {
                // Taken before the try so the same temporary number is used for saving and for
                // FinalizaImprimePedido.
                int numeroMesaTemporario = this.NumeroMesaTemporario;
                int numeroPedido = 0;
                try
                {
                    DateTime previsaoEntrega = this.CalcularPrevisaoEntrega();
                    // If the forecast or this call throws, numeroPedido is still 0 when
                    // CancelarLancamento runs.
                    numeroPedido = this.m_PedidoDataService.ObterNumeroCupomSellerio();
                    DescontoDTO descontoPedido = null;
                    // The order-level discount is passed as a DescontoDTO only when it is
                    // positive; otherwise SalvarDados receives null.
                    if (pedido.Desconto > 0)
                    {
                        descontoPedido = new DescontoDTO()
                        {
                            Valor = pedido.Desconto,
                            Operador = OPERADOR_DESCONTO_PADRAO,
                            Motivo = MOTIVO_DESCONTO_PADRAO
                        };
                    }
                    // Applied after validation and before SalvarDados, so the per-part surcharges
                    // are saved with the order.
                    pedido = this.AlterarPrecoMaior(pedido);

                    this.m_PedidoDataService.SalvarDados(codigoIntegracao, pedido, numeroMesaTemporario, previsaoEntrega, numeroPedido, descontoPedido);
                    // Stock is lowered after the save; a stock failure throws and sends the order
                    // through the cancel path below.
                    this.BaixarEstoqueOnline(pedido);

                    // The forecast is printed even when delivery time control is off, in which
                    // case it is the time at which it was computed.
                    this.m_ComCLS.FinalizaImprimePedido(Config.ConexaoDados,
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
                                                        ClasseFuncoesGerais.ConfigLoja,
                                                        false,
                                                        this.m_ComCLS.ComPrint,
                                                        "0",
                                                        "0",
                                                        numeroPedido.ToString(),
                                                        "",
                                                        pedido.Cliente.Endereco.Numero);

                    this.m_PedidoDataService.LiberarNumeroTemporarioMesa(numeroPedido);
                    resultado.NumeroPedido = numeroPedido;
                    // The forecast is reported to the caller only when delivery time control is
                    // enabled.
                    if (Config.Config_Entrega_Usar_Controle_Tempo_Pedido)
                    {
                        resultado.PrevisaoEntrega = previsaoEntrega;
                    }
                    resultado.Sucesso = true;
                }
                catch (Exception ex)
                {
                    // Any failure from the forecast through printing cancels by order number, adds
                    // the generic MSG_ERRO_29 and logs the exception; Sucesso stays unset.
                    this.m_PedidoDataService.CancelarLancamento(numeroPedido);
                    resultado.Erros.Add(ResourceErros.MSG_ERRO_29);
                    this.m_ComCLS.cErro.GravaLogErro(ex.GetInception(), null);
                }
            }

            return resultado;
        }

        /// <summary>
        /// The lookup is by integration code plus the external order code. Failures leave Status at
        /// its default and add MSG_ERRO_31.
        /// </summary>
        public ResultadoConsultaStatusPedidoDTO ConsultarStatusPedido(int codigoIntegracao, string codigoExternoPedido)
        {
            ResultadoConsultaStatusPedidoDTO retorno = new ResultadoConsultaStatusPedidoDTO()
            {
                Erros = new List<String>()
            };

            try
            {
                retorno.Status = this.m_PedidoDataService.ConsultarStatusPedidoPorCodigoExterno(codigoIntegracao, codigoExternoPedido);
            }
            catch (Exception)
            {
                retorno.Erros.Add(ResourceErros.MSG_ERRO_31);
            }

            return retorno;
        }

        /// <summary>
        /// Returns now plus a delivery time in minutes. Without time control the time is 0. With
        /// it, the default time grows by one extra period per full block of open orders. Example:
        /// default 40, blocks of 5 orders, 10 extra minutes and 12 open orders give Truncate(12 /
        /// 5) = 2, so 40 + 2 * 10 = 60 minutes.
        /// </summary>
        private DateTime CalcularPrevisaoEntrega()
        {
            decimal tempoEntrega = 0;
            if (Config.Config_Entrega_Usar_Controle_Tempo_Pedido)
            {
                tempoEntrega = Config.Config_Entrega_Tempo_Entrega_Padrao.ToInt();
                // The extra time applies only when both the block size and the extra minutes are
                // positive, which also keeps the division from using a zero divisor.
                if (Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao.ToInt() > 0 &&
                    Config.Config_Entrega_Tempo_Adicional_Pedidos.ToInt() > 0)
                {
                    Int32 quantidadePedidosEmAberto = this.m_PedidoDataService.ObterQuantidadePedidosEmAberto();
                    tempoEntrega += Math.Truncate(quantidadePedidosEmAberto / Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao.ToDecimal()) * Config.Config_Entrega_Tempo_Adicional_Pedidos.ToDecimal();
                }
            }

            return DateTime.Now.AddMinutes((double)tempoEntrega);
        }

        /// <summary>
        /// Delivery checks run only when the base checks found nothing, so a null order or bad
        /// items never reach the Cliente or Pagamentos dereferences below.
        /// </summary>
        protected override List<String> Validar(int codigoIntegracao, PedidoDeliveryDTO pedido)
        {
            List<String> erros = base.Validar(codigoIntegracao, pedido);
            if (erros.Count == 0)
            {
                // The external code is required and must not already exist for this integration
                // code; any status other than NaoEncontrado counts as a duplicate and gives
                // MSG_ERRO_07.
                if (String.IsNullOrWhiteSpace(pedido.CodigoExternoPedido))
                {
                    erros.Add(ResourceErros.MSG_ERRO_06);
                }
                else if (this.m_PedidoDataService.ConsultarStatusPedidoPorCodigoExterno(codigoIntegracao, pedido.CodigoExternoPedido) != StatusPedidoDeliveryEnum.NaoEncontrado)
                {
                    erros.Add(ResourceErros.MSG_ERRO_07);
                }

                erros.AddRange(this.Validar(pedido.Cliente));

                if (pedido.TaxaDeEntrega < 0)
                {
                    erros.Add(ResourceErros.MSG_ERRO_35);
                }

                // Pickup orders may not carry a delivery fee.
                if (pedido.RetirarNaLoja && pedido.TaxaDeEntrega > 0)
                {
                    erros.Add(ResourceErros.MSG_ERRO_34);
                }

                if (pedido.Itens != null)
                {
                    // Example: items of 30.00 with 5.00 of adicionais, a fee of 7.00 and a
                    // discount of 2.00 require ValorTotal 40.00. The comparison is exact, with no
                    // rounding.
                    if (pedido.Itens.Sum(a => a.ValorTotal + this.CalcularTotalAdicionais(a)) + pedido.TaxaDeEntrega - pedido.Desconto != pedido.ValorTotal)
                    {
                        erros.Add(ResourceErros.MSG_ERRO_08);
                    }
                }

                erros.AddRange(this.Validar(pedido.Pagamentos, pedido));
            }

            return erros;
        }

        /// <summary>
        /// Customer rules: either a CPF/CNPJ or an address phone must be given, and a given
        /// CPF/CNPJ must pass ValidarCPFCNPJ. Name, street, city, state, number and neighbourhood
        /// are all required.
        /// </summary>
        private List<String> Validar(ClienteDTO cliente)
        {
            List<String> erros = new List<string>();
            if (cliente == null)
            {
                erros.Add(ResourceErros.MSG_ERRO_09);
            }
            else
            {
                if (String.IsNullOrWhiteSpace(cliente.CpfCnpj))
                {
                    if (cliente.Endereco == null || String.IsNullOrWhiteSpace(cliente.Endereco.Telefone))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_10);
                    }
                }

                if (!String.IsNullOrWhiteSpace(cliente.CpfCnpj) && !RenroNex.Util.ValidacaoDados.ValidarCPFCNPJ(cliente.CpfCnpj))
                {
                    erros.Add(ResourceErros.MSG_ERRO_30);
                }

                if (String.IsNullOrWhiteSpace(cliente.NomeCompleto))
                {
                    erros.Add(ResourceErros.MSG_ERRO_11);
                }

                // A missing address is reported here too, even if MSG_ERRO_10 was already added
                // for it above.
                if (cliente.Endereco == null)
                {
                    erros.Add(ResourceErros.MSG_ERRO_12);
                }
                else
                {
                    if (String.IsNullOrWhiteSpace(cliente.Endereco.Logradouro))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_13);
                    }

                    if (String.IsNullOrWhiteSpace(cliente.Endereco.Municipio))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_14);
                    }

                    if (String.IsNullOrWhiteSpace(cliente.Endereco.UF))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_15);
                    }

                    if (String.IsNullOrWhiteSpace(cliente.Endereco.Numero))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_16);
                    }

                    if (String.IsNullOrWhiteSpace(cliente.Endereco.Bairro))
                    {
                        erros.Add(ResourceErros.MSG_ERRO_17);
                    }
                }
            }

            return erros;
        }

        /// <summary>
        /// Payment rules: at least one payment, an order total of at least 0.01, every payment
        /// positive, and payments minus Troco equal to the total. Example: a total of 45.00 paid
        /// with 50.00 and Troco 5.00 passes.
        /// </summary>
        private List<String> Validar(List<FormaPagamentoDTO> pagamentos, PedidoDeliveryDTO pedido)
        {
            List<String> erros = new List<string>();
            if (pagamentos == null || pagamentos.Count == 0)
            {
                erros.Add(ResourceErros.MSG_ERRO_26);
            }
            else
            {
                if (pedido.ValorTotal < 0.01m)
                {
                    erros.Add(ResourceErros.MSG_ERRO_33);
                }

                // The sum is compared only when every payment is positive, so a bad amount yields
                // MSG_ERRO_27 alone.
                if (pagamentos.Any(a => a.Valor <= 0))
                {
                    erros.Add(ResourceErros.MSG_ERRO_27);
                }
                else if (pedido.ValorTotal != pagamentos.Sum(a => a.Valor) - pedido.Troco)
                {
                    erros.Add(ResourceErros.MSG_ERRO_28);
                }
            }

            return erros;
        }
    }
}

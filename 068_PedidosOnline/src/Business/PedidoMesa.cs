/*
 * Accepts online orders for a restaurant table and answers queries about tables. LancarPedido
 * first runs the overridden Validar checks. It then rewrites the order's prices and table number,
 * checks the table's status-control record, saves the items and lowers online stock. When printing
 * is enabled it also prints and closes the order, and it clears the status-control record in a
 * finally block once that check has passed. The query methods and SolicitarGarcom each wrap a few
 * data or helper calls and turn any exception into one fixed message in Erros. All of them share
 * the inherited helper m_ComCLS and the PedidoMesaData built in the constructor.
 */
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using RenroNex.Extensions;
using PedidosOnline.Common;
using PedidosOnline.Data;
using PedidosOnline.Enum;
using PedidosOnline.Exceptions;
using System;
using System.Collections.Generic;
using System.Linq;

namespace PedidosOnline.Business
{
    public class PedidoMesa : PedidoBase<PedidoMesaDTO, ItemPedidoMesaDTO>
    {
        /// <summary>
        /// Screen key passed to every status-control, validation and print call, so all of them
        /// address the same table record; the finally block deletes the entry under this same key.
        /// </summary>
        const string TELA_MOVIMENTACAO = "MESA";
        /// <summary>
        /// Printer name handed to SolicitarGarcomImprime.
        /// </summary>
        const string IMPRESSORA_SOLICITACAO_GARCOM = "CAIXA";

        /// <summary>
        /// Data access for tables, created once per instance by the constructor chain.
        /// </summary>
        PedidoMesaData m_PedidoDataService;

        /// <summary>
        /// Builds its own helper, configures it, and sets both system-mode settings to
        /// AutoAtendimento. The chained constructor runs first, so the data service already exists
        /// at this point.
        /// </summary>
        public PedidoMesa() : this(new ClasseFuncoesGerais())
        {
            m_ComCLS.ConfiguracaoMrCHEF(false, false);
            Config.ConfigModoSistema = ModoSistema.AutoAtendimento;
            Config.msMODO_SISTEMA = ModoSistema.AutoAtendimento;
        }

        /// <summary>
        /// Uses a helper supplied by the caller and does not configure it; the caller must
        /// configure it beforehand.
        /// </summary>
        public PedidoMesa(ClasseFuncoesGerais ComCLS) : base(ComCLS)
        {
            m_PedidoDataService = new PedidoMesaData();
        }

        /// <summary>
        /// Returns Erros and Sucesso rather than throwing. Sucesso stays false unless the whole
        /// save path, plus the print path when enabled, completes.
        /// </summary>
        public ResultadoPedidoMesaDTO LancarPedido(Int32 codigoIntegracao, PedidoMesaDTO pedido)
        {
            var resultado = new ResultadoPedidoMesaDTO();
            // Validation changes nothing, so an order with errors returns with no table, stock or
            // print side effects.
            resultado.Erros = Validar(codigoIntegracao, pedido);

            if (resultado.Erros.Count != 0)
                return resultado;

            try
            {
                // Status value passed unchanged to ScreenViewImpresso.
                String status_pedido = "0";
                // Both rewrites return the DTO used by every later step.
                pedido = AlterarPrecoMaior(pedido);
                // Validation ran on the original table number, but from here on saving, status
                // control and printing use the possibly redirected number.
                pedido = alterarNumeroMesaAgrupada(pedido);                
                               
                // Caso exista pendencia no controle de mesas, se estiver em digitacao evitará de alterar o pedido
                if (!m_ComCLS.ValidaStatusNumero(Config.ConexaoDados, pedido.NumeroMesa.ToString(), Config.TerminalNumero, TELA_MOVIMENTACAO, false, false))
                    throw new Exception(ResourceErros.MSG_ERRO_52);
                
                // The finally below runs only after the status check has passed, so a rejected
                // table keeps its status-control entry.
                try
                {
                    // Inclui os itens na mesa                    
                    var alteracoes = m_PedidoDataService.SalvarDados(codigoIntegracao, pedido, pedido.NumeroMesa);
                    // Links each external item code to the control code it was stored under, for
                    // the caller.
                    resultado.CodigosItens = alteracoes.CodigosItens;                   
                    // Stock is lowered after the save, so a failed save never lowers it.
                    BaixarEstoqueOnline(pedido);

                    // With ComPrint off, the order is saved but not printed or closed, and Sucesso
                    // is still set.
                    if (m_ComCLS.ComPrint)
                    {
                        // The print steps run in a fixed order: this check, then the table state
                        // change, then the coupon print. Each returns a bool, and the first false
                        // aborts the rest.
                        if (!m_ComCLS.ValidaImpressoBoqueta(Config.ConexaoDados, pedido.NumeroMesa.ToString(), Config.TerminalNumero, "Rot: Bqt", m_ComCLS.FrmVenda, "C:\\ms\\misterchefnet\\misterchefnet.ini", false, "", null))
                            throw new Exception(ResourceErros.MSG_ERRO_53);

                        // Mudar estado da mesa para aguardo
                        if (!m_ComCLS.ScreenViewImpresso(Config.ConexaoDados, pedido.NumeroMesa.ToString(), Config.TerminalNumero, TELA_MOVIMENTACAO, false, ClasseFuncoesGerais.ConfigLoja, "0", status_pedido, "0", false, ""))
                            throw new Exception(ResourceErros.MSG_ERRO_54);

                        // Imprimir Cupom(s)
                        if (!m_ComCLS.ImprimirPedidos(Config.ConexaoDados, "Rot: 5", pedido.NumeroMesa.ToString(), Config.TerminalNumero, TELA_MOVIMENTACAO, "C:\\ms\\misterchefnet\\misterchefnet.ini", Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", false, false, false, ""))
                            throw new Exception(ResourceErros.MSG_ERRO_55);
                        
                        // Reached only after all three print steps returned true.
                        m_PedidoDataService.EncerrarPedido(pedido.NumeroMesa, Config.TerminalNumero.ToInt());
                    }
                        
                    // Set before the finally runs; a throw in the finally would still land in the
                    // catches below.
                    resultado.Sucesso = true;
                }
                finally
                {
                    // Apaga da tabela de controle de status_numeros
                    m_ComCLS.StatusNumeroDelete(Config.ConexaoDados, pedido.NumeroMesa.ToString(), "0", TELA_MOVIMENTACAO, false, false);
                }
            }
            catch (PedidosOnlineException mce)
            {
                // Messages from PedidosOnlineException reach the caller as they are.
                resultado.Erros.Add(mce.Message);
            }
            catch (Exception e)
            {
                // Any other exception, including the plain Exceptions thrown above for messages 52
                // to 55, is reported only as MSG_ERRO_29, and the exception is not logged here.
                resultado.Erros.Add(ResourceErros.MSG_ERRO_29);
            }
            return resultado;
        }

        /// <summary>
        /// On success Erros stays null. If any of the three calls throws, fields filled before the
        /// throw remain set and Erros holds MSG_ERRO_56.
        /// </summary>
        public ResultadoConsultarMovimentacaoMesaDTO ConsultarMovimentacaoMesa(Int32 numeroMesa)
        {            
            var resultado = new ResultadoConsultarMovimentacaoMesaDTO();

            try
            {
                resultado.StatusMesa = m_PedidoDataService.ConsultarStatusMesa(numeroMesa);
                resultado.Itens = m_PedidoDataService.ConsultarItensMesa(numeroMesa);
                resultado.TotalConta = calcularTotalConta(resultado.Itens);               
            }
            catch (Exception e)
            {
                resultado.Erros = new List<String> { ResourceErros.MSG_ERRO_56 };                
            }

            return resultado;
        }

        /// <summary>
        /// Erros stays null on success; on any exception Mesas stays null and Erros holds
        /// MSG_ERRO_57.
        /// </summary>
        public ResultadoConsultarMesasAbertasDTO ConsultarMesasAbertas()
        {
            var resultado = new ResultadoConsultarMesasAbertasDTO();

            try
            {
                resultado.Mesas = m_PedidoDataService.ConsultarMesasAbertas();
            }
            catch (Exception e)
            {
                resultado.Erros = new List<String> { ResourceErros.MSG_ERRO_57 };
            }

            return resultado;
        }

        /// <summary>
        /// Same pattern as the other queries, with MSG_ERRO_58 as the only reported error.
        /// </summary>
        public ResultadoConsultarTransferenciasItensDTO ConsultarTransferenciasItens()
        {
            var resultado = new ResultadoConsultarTransferenciasItensDTO();

            try
            {
                resultado.Transferencias = m_PedidoDataService.ConsultarTransferenciasItens();
            }
            catch (Exception e)
            {
                resultado.Erros = new List<String> { ResourceErros.MSG_ERRO_58 };
            }

            return resultado;
        }

        /// <summary>
        /// Same pattern, with MSG_ERRO_59 reported on any exception.
        /// </summary>
        public ResultadoConsultarItensCanceladosMesaDTO ConsultarItensCanceladosMesa(Int32 numeroMesa)
        {
            var resultado = new ResultadoConsultarItensCanceladosMesaDTO();

            try
            {
                resultado.Itens = m_PedidoDataService.ConsultarItensCanceladosMesa(numeroMesa);
            }
            catch (Exception e)
            {
                resultado.Erros = new List<String> { ResourceErros.MSG_ERRO_59 };
            }

            return resultado;
        }

        /// <summary>
        /// Sucesso is whatever the print routine returns; a false result with no exception leaves
        /// Erros null.
        /// </summary>
        public ResultadoSolicitarGarcomDTO SolicitarGarcom(Int32 numeroMesa)
        {
            var resultado = new ResultadoSolicitarGarcomDTO();

            try
            {
                resultado.Sucesso = m_ComCLS.SolicitarGarcomImprime(Config.ConexaoDados, IMPRESSORA_SOLICITACAO_GARCOM, "C:\\ms\\misterchefnet\\misterchefnet.ini", numeroMesa.ToString());
            }
            catch(Exception e)
            {
                resultado.Erros = new List<String> { ResourceErros.MSG_ERRO_60 };
            }

            return resultado;
        }     
   
        /// <summary>
        /// Mutates the given DTO and returns the same instance. If the lookup returns 10 for table
        /// 12, the order moves to 10; a null keeps 12.
        /// </summary>
        private PedidoMesaDTO alterarNumeroMesaAgrupada(PedidoMesaDTO pedido)
        {
            pedido.NumeroMesa = m_PedidoDataService.ObterNumeroMesaAgrupada(pedido.NumeroMesa) ?? pedido.NumeroMesa;
            return pedido;
        }        

        /// <summary>
        /// Recursive sum of each item's ValorTotal plus the totals of its add-on and fraction
        /// lists, with a null list counting as 0. An item of 20 with add-ons of 3 and 2 gives 25.
        /// </summary>
        private decimal calcularTotalConta(List<ItemPedidoMesaConsultaDTO> itens)
        {
            if (itens == null)
                return 0;

            return itens.Sum(a => a.ValorTotal + calcularTotalConta(a.ItensAdicionais) + calcularTotalConta(a.ItensFracao));
        }

        /// <summary>
        /// Checks stop at the first failing stage: base rules, then a table number above zero, then
        /// ValidaNumeroMC, then the table status. Only EmDigitacao and Fechada are rejected; every
        /// other status passes.
        /// </summary>
        protected override List<String> Validar(Int32 codigoIntegracao, PedidoMesaDTO pedido)
        {
            var erros = base.Validar(codigoIntegracao, pedido);

            if (erros.Count != 0)
                return erros;

            if (pedido.NumeroMesa <= 0)
            {
                erros.Add(ResourceErros.MSG_ERRO_61);
                return erros;
            }

            if (!m_ComCLS.ValidaNumeroMC(pedido.NumeroMesa.ToString(), false, TELA_MOVIMENTACAO))
            {
                // The helper exposes its reason through MENSAGEM_ERRO after returning false, so
                // this is read right after the call.
                erros.Add(m_ComCLS.MENSAGEM_ERRO);
                return erros;
            }

            var status = m_PedidoDataService.ConsultarStatusMesa(pedido.NumeroMesa);

            switch (status)
            {
                case StatusPedidoMesaEnum.EmDigitacao:
                    erros.Add(ResourceErros.MSG_ERRO_52);
                    break;
                case StatusPedidoMesaEnum.Fechada:
                    erros.Add(ResourceErros.MSG_ERRO_62);
                    break;
            }            

            return erros;
        }

        /// <summary>
        /// After the base checks, reports each external code that appears more than once in this
        /// order, once per code. Codes A, A, B give one MSG_ERRO_63, for A. Blank codes are skipped
        /// here.
        /// </summary>
        protected override List<String> Validar(Int32 codigoIntegracao, List<ItemPedidoMesaDTO> itens)
        {
            var erros = base.Validar(codigoIntegracao, itens);

            if (itens == null)
                return erros;

            var grupoExternosROut = from item in itens
                                    where !String.IsNullOrWhiteSpace(item.CodigoExterno)
                                    group item by item.CodigoExterno into agr
                                    select new
                                    {
                                        CodigoExterno = agr.Key,
                                        Quantidade = agr.Count()
                                    };

            foreach (var agr in grupoExternosROut.Where(a => a.Quantidade > 1))
                erros.Add(String.Format(ResourceErros.MSG_ERRO_63, agr.CodigoExterno));

            return erros;
        }

        protected override List<String> Validar(Int32 codigoIntegracao, ItemPedidoMesaDTO item, Boolean validarTotal)
        {
            var erros = base.Validar(codigoIntegracao, item, validarTotal);

            if (item == null)
                return erros;

            // Items of any other TipoItem skip the external-code checks.
            if (item.TipoItem != TipoItemEnum.Normal)
                return erros;

            if (String.IsNullOrWhiteSpace(item.CodigoExterno))            
                erros.Add(ResourceErros.MSG_ERRO_64);            
            // Rejects a code already stored for this integration code, so resending an item that
            // was already saved is refused.
            if (m_PedidoDataService.ObterItemCodigoExterno(codigoIntegracao, item.CodigoExterno) != null)            
                erros.Add(String.Format(ResourceErros.MSG_ERRO_65, item.CodigoExterno));

            return erros;
        }
    }
}

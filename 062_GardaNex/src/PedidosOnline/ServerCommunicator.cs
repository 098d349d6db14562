/*
 * Sends results back to the online-order server as JSON. Each public method puts a request ID and
 * a result into the matching in-object, wraps it in an anonymous object under an input property,
 * and passes it to the one shared JsonWebRequest. The endpoint URI for each call is resolved
 * against URLServidor, which is rebuilt from the ini configuration every time it is read. The
 * methods share no state other than that JsonWebRequest, which the constructor creates, and they
 * can be called in any order.
 */
using System;
using System.Collections.Generic;
using RenroNex.Web;
using PedidosOnline.InObjects.Seguranca;
using PedidosOnline.InObjects.Cadastro;
using PedidosOnline.InObjects.Mesa;
using PedidosOnline.InObjects.Delivery;
using PedidosOnline.Common;
using PedidosOnline.InObjects.Loja;
using System.ServiceModel;
using System.Runtime.Serialization.Json;
using Util;

namespace GardaNex.PedidosOnline
{
    public class ServerCommunicator
    {
        /// <summary>
        /// Passed as the fallback value when the configuration is read. It ends with a slash, so
        /// relative endpoint paths are added to it rather than replacing its last segment.
        /// </summary>
        private const string SERVIDOR_PADRAO_MISTERCHEF = "http://pedidos-server.example/IntegracaoPedidosOnline/";

        /// <summary>
        /// A new Uri is built on each access, so every request uses whatever ConfigFile.Ler returns
        /// at that moment.
        /// </summary>
        public Uri URLServidor
        {
            get
            {
                // A configured value that is not an absolute URI makes this constructor throw, and
                // so does every method that reads the property. With no trailing slash, new
                // Uri(base, relative) drops the final path segment of the base, for example
                // /Integracao plus CadastroService.svc/X gives /CadastroService.svc/X.
                return new Uri(ConfigFile.Ler("PedidoOnline", "URLServidor", SERVIDOR_PADRAO_MISTERCHEF, @"C:\ms\misterchefnet\misterchefnet.ini"));
            }
        }

        /// <summary>
        /// Created once in the constructor and shared by every call. It is the only state this
        /// class holds.
        /// </summary>
        private JsonWebRequest m_JsonWeb;

        public ServerCommunicator()
        {
            this.m_JsonWeb = new JsonWebRequest();
        }

        public void ObterCarpadioCompleted(Guid requestID, List<ProdutoDTO> produtos)
        {
            // The path is resolved against URLServidor, so with a base ending in
            // /IntegracaoPedidosOnline/ the request goes to
            // /IntegracaoPedidosOnline/CadastroService.svc/ObterCardapioCompleted. The list of
            // products is passed unchanged.
            m_JsonWeb.Request(new Uri(this.URLServidor, "CadastroService.svc/ObterCardapioCompleted"), new
            {
                input = new ObterCardapioCompletedIn()
                {
                     RequestID = requestID
                     , Produtos = produtos
                }
            });
        }

        public void ObterFuncionariosCompleted(Guid requestID, List<FuncionarioDTO> funcionarios)
        {
            m_JsonWeb.Request(new Uri(this.URLServidor, "CadastroService.svc/ObterFuncionariosCompleted"), new
            {
                input = new ObterFuncionariosCompletedIn()
                {
                    RequestID = requestID
                    ,Funcionarios = funcionarios
                }
            });
        }

        public void EnviarPedidoCompleted(Guid requestID, ResultadoPedidoDeliveryDTO resultado)
        {
            // The global:: prefix is required here. Inside the GardaNex.PedidosOnline namespace, a
            // bare PedidosOnline would resolve to GardaNex.PedidosOnline. Both the Delivery and
            // Mesa namespaces also define EnviarPedidoCompletedIn, so the type needs its full
            // name.
            m_JsonWeb.Request(new Uri(this.URLServidor, "DeliveryService.svc/EnviarPedidoCompleted"), new
            {
                input = new global::PedidosOnline.InObjects.Delivery.EnviarPedidoCompletedIn()
                {
                    RequestID = requestID
                    , Resultado = resultado
                }
            });
        }

        public void ConsultarStatusEstabelecimentoCompleted(Guid requestID, ResultadoConsultaStatusEstabelecimentoDTO resultado)
        {
            // This shares its payload type and relative path with ConsultarStatusLojaCompleted.
            // Only the service segment differs: DeliveryService here, LojaService there.
            m_JsonWeb.Request(new Uri(this.URLServidor, "DeliveryService.svc/StatusEstabelecimentoCompleted"), new
            {
                input = new StatusEstabelecimentoCompletedIn()
                {
                    RequestID = requestID
                    , Resultado = resultado
                }
            });
        }

        public void ConsultarStatusLojaCompleted(Guid requestID, ResultadoConsultaStatusEstabelecimentoDTO resultado)
        {
            // This posts the same establishment-status payload to LojaService.svc instead of
            // DeliveryService.svc.
            m_JsonWeb.Request(new Uri(this.URLServidor, "LojaService.svc/StatusEstabelecimentoCompleted"), new
            {
                input = new StatusEstabelecimentoCompletedIn()
                {
                    RequestID = requestID
                    , Resultado = resultado
                }
            });
        }

        public void ConsultarStatusPedidoCompleted(Guid requestID, ResultadoConsultaStatusPedidoDTO resultado)
        {
            // The path ends in StatusPedidoCompleted, not ConsultarStatusPedidoCompleted as the
            // method name would suggest.
            m_JsonWeb.Request(new Uri(this.URLServidor, "DeliveryService.svc/StatusPedidoCompleted"), new
            {
                input = new StatusPedidoCompletedIn()
                {
                    RequestID = requestID
                    , Resultado = resultado
                }
            });
        }

        public void EnviarPedidoMesaCompleted(Guid requestID, ResultadoPedidoMesaDTO resultado)
        {
            // This uses the same relative method name as the delivery call but goes to
            // MesaService.svc, with the Mesa variant of the in-object.
            m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/EnviarPedidoCompleted"), new
            {
                input = new global::PedidosOnline.InObjects.Mesa.EnviarPedidoCompletedIn()
                {
                     RequestID = requestID
                     , Resultado = resultado
                }
            });
        }

        public void ConsultarMovimentacaoMesaCompleted(Guid requestID, ResultadoConsultarMovimentacaoMesaDTO resultado)
        {
            this.m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/ConsultarMovimentacaoMesaCompleted"), new
            {
                input = new ConsultarMovimentacaoMesaCompletedIn()
                {
                    RequestID = requestID,
                    Resultado = resultado
                }
            });
        }

        public void ConsultarMesasAbertasCompleted(Guid requestID, ResultadoConsultarMesasAbertasDTO resultado)
        {
            this.m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/ConsultarMesasAbertasCompleted"), new
            {
                input = new ConsultarMesasAbertasCompletedIn()
                {
                    RequestID = requestID,
                    Resultado = resultado
                }
            });
        }

        public void ConsultarTransferenciasItensMesaCompleted(Guid requestID, ResultadoConsultarTransferenciasItensDTO resultado)
        {
            this.m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/ConsultarTransferenciasItensCompleted"), new
            {
                input = new ConsultarTransferenciasItensCompletedIn()
                {
                    RequestID = requestID,
                    Resultado = resultado
                }
            });
        }

        public void ConsultarItensCanceladosMesaCompleted(Guid requestID, ResultadoConsultarItensCanceladosMesaDTO resultado)
        {
            this.m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/ConsultarItensCanceladosMesaCompleted"), new
            {
                input = new ConsultarItensCanceladosMesaCompletedIn()
                {
                    RequestID = requestID,
                    Resultado = resultado
                }
            });
        }

        public void SolicitarGarcomMesaCompleted(Guid requestID, ResultadoSolicitarGarcomDTO resultado)
        {
            // The server path drops the Mesa suffix that the C# method name carries.
            this.m_JsonWeb.Request(new Uri(this.URLServidor, "MesaService.svc/SolicitarGarcomCompleted"), new
            {
                input = new SolicitarGarcomCompletedIn()
                {
                    RequestID = requestID,
                    Resultado = resultado
                }
            });
        }

        public void AutenticarFuncionarioCompleted(Guid requestID, bool valido)
        {
            // Only a yes/no flag is sent back. No employee data goes with it.
            m_JsonWeb.Request(new Uri(this.URLServidor, "SegurancaService.svc/AutenticarFuncionarioCompleted"), new
            {
                input = new AutenticarFuncionarioCompletedIn()
                {
                     RequestID = requestID
                     , Valido = valido
                }
            });
        }
    }
}

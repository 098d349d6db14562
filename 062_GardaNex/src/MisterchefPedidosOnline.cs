/*
 * Runs as a Windows service that answers online-order requests arriving over a SignalR hub. On
 * start, a background task loads configuration, retrying every 30 seconds until it succeeds, and
 * builds the business objects. If the license allows online orders, it then opens the hub
 * connection and starts a 30-second watchdog timer; otherwise the service stops itself. Each hub
 * message goes to one handler, which calls a business object and sends the result back through
 * ServerCommunicator, tagged with the caller's request ID. The handlers use objects built during
 * configuration, so configuration must finish before the connection is opened.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ServiceProcess;
using System.Threading;
using System.Threading.Tasks;
using ClassesMisterChefNet.Configuracoes;
using ClassesMisterChefNet;
using RenroNex.Extensions;
using Microsoft.AspNet.SignalR.Client;
using EmissorEletronico;
using GardaNex.PedidosOnline;
using Util;
using System.ServiceModel;
using PedidosOnline.Business;
using PedidosOnline.Common;

namespace GardaNex
{
    class MisterchefPedidosOnline : ServiceBase
    {
        /// <summary>
        /// Fallback server address, used when the ini file has no URLServidor entry.
        /// </summary>
        private const string SERVIDOR_PADRAO_MISTERCHEF = "http://pedidos.example/IntegracaoPedidosOnline/";

        /// <summary>
        /// These business objects stay null until configuracaoInicialMisterchef assigns them, and
        /// that runs before any handler is registered.
        /// </summary>
        private Cadastro CadastroBO;
        private PedidoDelivery PedidoDeliveryBO;
        private PedidoMesa PedidoMesaBO;
        private Loja LojaBO;
        private Seguranca SegurancaBO;
        
        /// <summary>
        /// Shared general-functions object. It is passed to most business objects and used by the
        /// watchdog to log errors.
        /// </summary>
        private ClasseFuncoesGerais m_ComCLS = null;

        public string URLServidor
        {
            get
            {
                // The ini file is read on every access, and configurarSignalR reads this on every
                // rebuild, so a changed address takes effect at the next reconnect.
                return ConfigFile.Ler("PedidoOnline", "URLServidor", SERVIDOR_PADRAO_MISTERCHEF, "C:\\ms\\misterchefnet\\misterchefnet.ini");
            }
        }

        public string CodigoEstabelecimento
        {
            get
            {
                // TipoChave defaults to "2", which gives a key of license plus "PC" plus register
                // number, e.g. license "ABC" and register 3 give "ABCPC3". Any other value sends
                // the license alone.
                string valor = ConfigFile.Ler("PedidoOnline", "TipoChave", "2", "C:\\ms\\misterchefnet\\misterchefnet.ini");
                string retorno = "";

                if (valor == "2")
                    retorno = string.Format("{0}PC{1}", Config.ConfigLicenca, Config.CaixaNumero);
                else
                    retorno = Config.ConfigLicenca;

                return retorno;
            } 
        }

        /// <summary>
        /// Read by OnStop and the timer and replaced by the timer on reconnect. It stays null when
        /// the license check stops the service.
        /// </summary>
        SignalRConfiguration m_configuracaoSignalR;

        private ServerCommunicator m_Communicator;
        private TimerCallback m_TimerDelegate;
        /// <summary>
        /// The timer is held in a field so it stays referenced and keeps firing for the life of the
        /// service.
        /// </summary>
        private Timer m_TimerItem;

        private System.ComponentModel.IContainer components = null;

        public MisterchefPedidosOnline()
        {
            InitializeComponent();
        }

        protected override void OnStart(string[] args)
        {
            // Setup runs on a separate task, so OnStart returns at once even while the
            // configuration retry loop is still waiting.
            Task.Factory.StartNew(() =>
            {
                configuracaoInicialMisterchef();

                // Without the online-order license, no connection or timer is created and the
                // service stops itself.
                if (Config.Licenca_PedidoOnline)
                {
                    m_configuracaoSignalR = configurarSignalR();
                    MonitorarStatusSignalR();
                }
                else
                    this.Stop();
            });
				
        }

        protected override void OnStop()
        {
            // Only a hub in the Connected state is stopped here; a connection in any other state
            // is left as it is.
            if (m_configuracaoSignalR != null && m_configuracaoSignalR.HubConnection != null && m_configuracaoSignalR.HubConnection.State == ConnectionState.Connected)
                m_configuracaoSignalR.HubConnection.Stop();
        }

        /// <summary>
        /// Lets only one timer tick at a time check and rebuild the connection, even when a tick
        /// runs long.
        /// </summary>
        private object m_locker = new object();

        public void configuracaoInicialMisterchef()
        {
            // Has no retry limit: each failed configuration load is discarded, and the loop waits
            // 30 seconds before trying again.
            while (true)
            {
                try
                {
                    m_ComCLS = new ClasseFuncoesGerais();

                    //Carregando configuracoes do servidor.
                    m_ComCLS.ConfiguracaoMrCHEF(false, false);
                    break;
                }
                catch (Exception ex) 
                {
                    Thread.Sleep(30000);
                    continue;
                }

            }

            // The object returned after loading the license replaces m_ComCLS, so the business
            // objects below receive that instance.
            m_ComCLS = FuncoesMisterchef.CarregarLicenca(m_ComCLS);

            //Monta o servidor para teclados de terminais (senha cozinha - produçăo de pedidos online)
            Config.ConfigModoSistema = ModoSistema.GarconNoturno;
            // The system mode on the line above and this period are set globally before the
            // business objects are built.
            Config.ConfigPeriodo = "1";

            CadastroBO = new Cadastro(m_ComCLS);
            PedidoDeliveryBO = new PedidoDelivery(m_ComCLS);
            PedidoMesaBO = new PedidoMesa(m_ComCLS);
            // Loja is the only business object built without the shared functions object.
            LojaBO = new Loja();
            SegurancaBO = new Seguranca(m_ComCLS);
            m_Communicator = new ServerCommunicator();
        }

        /// <summary>
        /// Builds a new connection with the establishment key as a query parameter and registers
        /// every handler before calling Start, since the SignalR client only receives calls for
        /// proxies and handlers set up before the connection starts. Any exception is swallowed, so
        /// the caller may receive an object with a null or disconnected HubConnection, which the
        /// watchdog then rebuilds.
        /// </summary>
        public SignalRConfiguration configurarSignalR()
        {

            SignalRConfiguration retorno = null;
            try
            {
                retorno = new SignalRConfiguration();

                //Adiciona o CodigoEstabelecimento
                retorno.HubConnection = new HubConnection(URLServidor, new Dictionary<string, string> { { "codigoEstabelecimento", CodigoEstabelecimento } });
                // The hub name must match the hub exposed by the server.
                retorno.HubProxy = retorno.HubConnection.CreateHubProxy("ServiceHub");
                configurarServicosCadastro(retorno);
                configurarServicosLoja(retorno);
                configurarServicosDelivery(retorno);
                configurarServicosMesa(retorno);
                configurarServicosSeguranca(retorno);
                // Blocks until the connection attempt finishes. A failure surfaces as an exception
                // caught below, leaving the connection disconnected.
                retorno.HubConnection.Start().Wait();
            }
            catch (Exception ex)
            {
              
            }
            return retorno;
        }
        
        private void configurarServicosCadastro(SignalRConfiguration configuracaoSignalR)
        {
            // Each registration pairs a server method name with typed arguments. The first
            // argument is always the request ID, which the handler echoes back with its reply.
            configuracaoSignalR.HubProxy.On<Guid, DateTime?>("ObterCardapio", (requestID, dataAtualizacao) => ObterCardapio(requestID, dataAtualizacao));
            configuracaoSignalR.HubProxy.On<Guid>("ObterFuncionarios", (requestID) => ObterFuncionarios(requestID)); 
        }

        private void configurarServicosLoja(SignalRConfiguration configuracaoSignalR)
        {
            configuracaoSignalR.HubProxy.On<Guid, int>("ConsultarStatusLoja", (requestID, codigoIntegracao) => ConsultarStatusLoja(requestID, codigoIntegracao));
        }

        private void configurarServicosDelivery(SignalRConfiguration configuracaoSignalR)
        {
            configuracaoSignalR.HubProxy.On<Guid, int, PedidoDeliveryDTO>("EnviarPedido", (requestID, codigoIntegracao, pedido) => EnviarPedido(requestID, codigoIntegracao, pedido));
            // This older message calls the same Loja query as ConsultarStatusLoja but replies
            // through its own completion method.
            configuracaoSignalR.HubProxy.On<Guid, int>("ConsultarStatusEstabelecimento", (requestID, codigoIntegracao) => ConsultarStatusEstabelecimento(requestID, codigoIntegracao)); 
            configuracaoSignalR.HubProxy.On<Guid, int, string>("ConsultarStatusPedido", (requestID, codigoIntegracao, codigoExternoPedido) => ConsultarStatusPedido(requestID, codigoIntegracao, codigoExternoPedido)); 

        }

        private void configurarServicosMesa(SignalRConfiguration configuracaoSignalR)
        {
            // Routed to the EnviarPedido overload chosen by the PedidoMesaDTO argument type, so
            // table orders reach PedidoMesa rather than delivery.
            configuracaoSignalR.HubProxy.On<Guid, int, PedidoMesaDTO>("EnviarPedidoMesa", (requestID, codigoIntegracao, pedido) => EnviarPedido(requestID, codigoIntegracao, pedido));
            configuracaoSignalR.HubProxy.On<Guid, int>("ConsultarMovimentacaoMesa", (requestID, numeroMesa) => ConsultarMovimentacaoMesa(requestID, numeroMesa));
            configuracaoSignalR.HubProxy.On<Guid>("ConsultarMesasAbertas", (requestID) => ConsultarMesasAbertas(requestID));
            configuracaoSignalR.HubProxy.On<Guid>("ConsultarTransferenciasItensMesa", (requestID) => ConsultarTransferenciasItensMesa(requestID));
            configuracaoSignalR.HubProxy.On<Guid, int>("ConsultarItensCanceladosMesa", (requestID, numeroMesa) => ConsultarItensCanceladosMesa(requestID, numeroMesa));
            configuracaoSignalR.HubProxy.On<Guid, int>("SolicitarGarcomMesa", (requestID, numeroMesa) => SolicitarGarcomMesa(requestID, numeroMesa));
        }

        private void configurarServicosSeguranca(SignalRConfiguration configuracaoSignalR)
        {
            configuracaoSignalR.HubProxy.On<Guid, LoginDTO>("AutenticarFuncionario", (requestID, login) => AutenticarFuncionario(requestID, login));
        }
        
        /// <summary>
        /// The callback fires immediately (due time 0) and then every 30 seconds.
        /// </summary>
        public void MonitorarStatusSignalR()
        {
            m_TimerDelegate = new TimerCallback((StateObj) =>
            {
                lock (m_locker)
                {
                    try
                    {
                        // Se a configuraçăo năo foi criada năo è necessário reinicia-la.
                        if (m_configuracaoSignalR == null)
                            return;

                        // Only a missing or Disconnected connection is rebuilt. Connecting and
                        // Reconnecting states are left to the SignalR client's own reconnection.
                        // The old connection is disposed before a new one is built.
                        if (m_configuracaoSignalR.HubConnection == null || m_configuracaoSignalR.HubConnection.State == ConnectionState.Disconnected)
                        {
                            if (m_configuracaoSignalR.HubConnection != null)
                                m_configuracaoSignalR.HubConnection.Dispose();

                            this.m_configuracaoSignalR = configurarSignalR();
                        }

                    }
                    catch (Exception erro)
                    {
                        #region Log de erro
                        // A failed rebuild is only logged; the next tick tries again.
                        m_ComCLS.cErro.GravaLogErro(erro.GetInception(), null, "Tentativa de reconectar ao servidor de Pedidos Online", false);
                        #endregion
                    }
                }

            });

            m_TimerItem = new Timer(m_TimerDelegate, null, 0, 30 * 1000);
        }

        /// <summary>
        /// Every handler below runs the business call synchronously inside the SignalR callback,
        /// then sends the result with the same request ID so the server can match the reply to its
        /// request.
        /// </summary>
        private void ObterCardapio(Guid requestID, DateTime? dataAtualizacao)
        {
            m_Communicator.ObterCarpadioCompleted(requestID, CadastroBO.ObterCardapio(dataAtualizacao));
        }

        private void ObterFuncionarios(Guid requestID)
        {
            m_Communicator.ObterFuncionariosCompleted(requestID, CadastroBO.ObterFuncionarios());
        }

        private void ConsultarStatusLoja(Guid requestID, int codigoIntegracao)
        {
            // Used by both ConsultarStatusLoja and the older ConsultarStatusEstabelecimento
            // message.
            m_Communicator.ConsultarStatusLojaCompleted(requestID, LojaBO.ConsultarStatusEstabelecimento(codigoIntegracao));
        }

        private void EnviarPedido(Guid requestID, int codigoIntegracao, PedidoDeliveryDTO pedido)
        {
            m_Communicator.EnviarPedidoCompleted(requestID, PedidoDeliveryBO.LancarPedido(codigoIntegracao, pedido));
        }

        private void ConsultarStatusPedido(Guid requestID, int codigoIntegracao, string codigoExternoPedido)
        {
            m_Communicator.ConsultarStatusPedidoCompleted(requestID, PedidoDeliveryBO.ConsultarStatusPedido(codigoIntegracao, codigoExternoPedido));
        }

        [Obsolete("Utilizar o método ConsultarStatusLoja")]
        private void ConsultarStatusEstabelecimento(Guid requestID, int codigoIntegracao)
        {
            m_Communicator.ConsultarStatusEstabelecimentoCompleted(requestID, LojaBO.ConsultarStatusEstabelecimento(codigoIntegracao));
        }

        /// <summary>
        /// This overload handles table orders; the delivery overload above takes a
        /// PedidoDeliveryDTO.
        /// </summary>
        private void EnviarPedido(Guid requestID, int codigoIntegracao, PedidoMesaDTO pedido)
        {
            m_Communicator.EnviarPedidoMesaCompleted(requestID, PedidoMesaBO.LancarPedido(codigoIntegracao, pedido));
        }
        
        private void ConsultarMovimentacaoMesa(Guid requestID, int numeroMesa)
        {
            m_Communicator.ConsultarMovimentacaoMesaCompleted(requestID, PedidoMesaBO.ConsultarMovimentacaoMesa(numeroMesa));
        }

        private void ConsultarMesasAbertas(Guid requestID)
        {
            m_Communicator.ConsultarMesasAbertasCompleted(requestID, PedidoMesaBO.ConsultarMesasAbertas());
        }

        private void ConsultarTransferenciasItensMesa(Guid requestID)
        {
            m_Communicator.ConsultarTransferenciasItensMesaCompleted(requestID, PedidoMesaBO.ConsultarTransferenciasItens());
        }

        private void ConsultarItensCanceladosMesa(Guid requestID, int numeroMesa)
        {
            m_Communicator.ConsultarItensCanceladosMesaCompleted(requestID, PedidoMesaBO.ConsultarItensCanceladosMesa(numeroMesa));
        }

        private void SolicitarGarcomMesa(Guid requestID, int numeroMesa)
        {
            m_Communicator.SolicitarGarcomMesaCompleted(requestID, PedidoMesaBO.SolicitarGarcom(numeroMesa));
        }

        private void AutenticarFuncionario(Guid requestID, LoginDTO login)
        {
            m_Communicator.AutenticarFuncionarioCompleted(requestID, SegurancaBO.AutenticarFuncionario(login));
        }

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            this.ServiceName = "Misterchef - Receptor de pedidos online";
        }

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Releases the designer container; the base class then releases the service's own
            // resources.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion
    }
}

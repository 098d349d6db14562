using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.Windows.Forms;
using System.Windows.Forms.Design;

using RB2701_RealTime;

namespace AxRB2701_RealTime
{
	/// <summary>
	/// The CLSID here must match the one passed to the base constructor. AxHost uses it to create
	/// the underlying ActiveX control.
	/// </summary>
	[System.ComponentModel.DesignTimeVisibleAttribute(true), System.ComponentModel.DefaultEvent("Error"), System.Windows.Forms.AxHost.ClsidAttribute("{e6a32b3d-507a-4b09-bfff-b6360eb45a21}")]
	public class AxRB2701_RT : AxHost
	{
		/// <summary>
		/// Null until AttachInterfaces runs and succeeds. Every member below checks this first and
		/// throws InvalidActiveXStateException, so the control must be created and its handle
		/// established before any call.
		/// </summary>
		private _RB2701_RT ocx = null;
		private AxRB2701_RTEventMulticaster eventMulticaster;
		private AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// Construtor que passa o ID da classe
		/// </summary>
		public AxRB2701_RT() : base("e6a32b3d-507a-4b09-bfff-b6360eb45a21") {}


		#region Propriedades, métodos e eventos do ActiveX RB2701_RealTime.RB2701_RT

		/// <summary>
		/// Array de seriais.<br/>
		/// Máximo permitido: 8.
		/// </summary>
		[DispId(0x68030001), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Seriais Serial
		{
			get
			{
				// Before the control is attached, reads and writes throw instead of returning a
				// default. Hidden from designer serialization, so the value is never written into
				// form code and must be set at run time.
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Serial", AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.Serial;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Serial", AxHost.ActiveXInvokeKind.PropertySet);
				// The value is handed straight to the control. Whatever limit applies (the summary
				// gives a maximum of 8) is enforced there, not here.
				this.ocx.Serial = value;
			}
		}


		/// <summary>
		/// Array de velocidades.<br/>
		/// Máximo permitido: 8.
		/// </summary>
		[DispId(0x68030000), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Velocidades Velocidade
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Velocidade", AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.Velocidade;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Velocidade", AxHost.ActiveXInvokeKind.PropertySet);
				// The value is passed through unchanged. Any limit on the number of entries is
				// enforced by the control, not here.
				this.ocx.Velocidade = value;
			}
		}

		/// <summary>
		/// Fim da carga da lista de cartões em um relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidaCargaListaEventHandler ConcluidaCargaLista;
		/// <summary>
		/// Fim da anulação da lista de cartões em um relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidoAnulaListaEventHandler ConcluidoAnulaLista;
		/// <summary>
		/// Fim da mensagem do timer de um relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidoConfiguraMensagemEventHandler ConcluidoConfiguraMensagem;
		/// <summary>
		/// Fim do status de um determinado relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidoStatusEventHandler ConcluidoStatus;
		/// <summary>
		/// Registro Recolhido.
		/// </summary>
		public event __RB2701_RT_RegistroRecolhidoEventHandler RegistroRecolhido;
		/// <summary>
		/// Fim da configuração de data e hora em um relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidoDataHoraEventHandler ConcluidoDataHora;
		/// <summary>
		/// Fim da liberação de um acesso em um cartão do sistema.
		/// </summary>
		public event __RB2701_RT_ConcluidoLiberaUmAcessoEventHandler ConcluidoLiberaUmAcesso;
		/// <summary>
		/// Fim da ativação em um relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidaAtivacaoEventHandler ConcluidaAtivacao;
		/// <summary>
		/// Fim da configuração dos bits do cartão.
		/// </summary>
		public event __RB2701_RT_ConcluidaConfiguracaoEventHandler ConcluidaConfiguracao;
		/// <summary>
		/// Recebimento de uma consulta de cartão.
		/// </summary>
		public event __RB2701_RT_ConsultaCrachaEventHandler ConsultaCracha;
		/// <summary>
		/// Fim das informações do acesso.
		/// </summary>
		public event __RB2701_RT_ConcluidoAcessoEventHandler ConcluidoAcesso;
		/// <summary>
		/// Alteração do estado de comunicação do relógio com computador.
		/// </summary>
		public event __RB2701_RT_EstadoComunicacaoEventHandler EstadoComunicacao;
		/// <summary>
		/// Recebimento do status de um determinado relógio.
		/// </summary>
		public event __RB2701_RT_ConcluidoStatusComunicacaoEventHandler ConcluidoStatusComunicacao;
		/// <summary>
		/// Ocorre algum erro em um determinado relógio.
		/// </summary>
		public event __RB2701_RT_ErrorEventHandler Error;

		/// <summary>
		/// Anula a lista de cartões de um relógio do sistema
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void AnulaLista(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("AnulaLista", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Completion is reported asynchronously through the ConcluidoAnulaLista event for the
			// same numero_Relogio, not by this call returning.
			this.ocx.AnulaLista(numero_Relogio);
		}

		/// <summary>
		/// Envia a lista de cartões para um relógio.
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void Lista(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("Lista", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Sends whatever cards have been accumulated in the control through
			// AdicionaCrachaLista. Completion arrives later as ConcluidaCargaLista.
			this.ocx.Lista(numero_Relogio);
		}

		/// <summary>
		/// Apaga a lista de cartões do Cliente.
		/// </summary>
		public virtual void ApagaCrachasLista()
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("ApagaCrachasLista", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Clears only the list held by the control. Relógios that already received a list keep
			// it until Lista or AnulaLista is sent to them.
			this.ocx.ApagaCrachasLista();
		}

		/// <summary>
		/// Adiciona um cartão a lista de cartões do sistema, ou seja, a lista que será enviada
		/// para os relógios via o método:<br/>
		/// <code>
		/// AxRB2701_RT.Lista
		/// </code>
		/// </summary>
		public virtual void AdicionaCrachaLista(string numero_Cracha)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("AdicionaCrachaLista", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Only adds to the pending list; nothing is sent to a relógio until Lista is called.
			this.ocx.AdicionaCrachaLista(numero_Cracha);
		}

		/// <summary>
		/// Envia a mensagem que será mostrada no relógio durante o timer de bloqueio.
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="mensagem">Mensagem de 32 caracteres</param>
		public virtual void ConfiguraMensagem(short numero_Relogio, string mensagem)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("ConfiguraMensagem", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Confirmation arrives as ConcluidoConfiguraMensagem. The summary describes the
			// message as 32 characters, but no length is checked in this wrapper.
			this.ocx.ConfiguraMensagem(numero_Relogio, mensagem);
		}

		/// <summary>
		/// Comando para anular a tabela de registros de um determinado relógio.
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void RegistroGravado(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("RegistroGravado", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Typically sent after a ConsultaCracha / RespostaConsultaCracha exchange. Its outcome
			// is reported through ConcluidoAcesso.
			this.ocx.RegistroGravado(numero_Relogio);
		}

		/// <summary>
		/// Responde a consulta do status do cartão de um determinado relógio, o carregamento da permissão
		/// do acesso será por escrita na mensagem de 32 caracteres que será mostrado no display:<br/>
		/// <code>
		/// false = Acesso Bloqueado!
		/// true = Acesso Liberado!
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="permite_Acesso">
		/// <br/><code>
		/// false = acesso bloqueado!
		/// true = acesso liberado.
		/// </code>
		/// </param>
		/// <param name="direcao">Sentido de giro do cartão.</param>
		public virtual void RespostaConsultaCracha(short numero_Relogio, bool permite_Acesso, TipoRegistro direcao)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("RespostaConsultaCracha", AxHost.ActiveXInvokeKind.MethodInvoke);
			// The three-argument overload cannot call the typed interface method directly, because
			// that method takes six arguments. It is invoked late-bound through reflection
			// instead. Missing.Value in the message slot lets COM apply the control's own default
			// for that optional parameter. Arguments must stay in the interface's declared order:
			// relógio, permissão, direção, mensagem, retém cofre, senha.
			object[] objs = new object[6];
			objs[0] = numero_Relogio;
			objs[1] = permite_Acesso;
			objs[2] = direcao;
			objs[3] = System.Reflection.Missing.Value;
			// Fixed values for the remaining arguments: retem_Cofre is false and senha is 0. A
			// caller that needs a message, the cofre flag or a password must use the six-argument
			// overload.
			objs[4] = false;
			objs[5] = 0;
			// The method is looked up by name on the interface type. Renaming it, or adding
			// another overload with the same name to _RB2701_RT, would make GetMethod fail or
			// become ambiguous at run time rather than at compile time.
			System.Type t = typeof(_RB2701_RT);
			System.Reflection.MethodInfo mi = t.GetMethod("RespostaConsultaCracha");
			// Any exception thrown by the control arrives wrapped in a TargetInvocationException,
			// unlike the other members, which call the interface directly.
			mi.Invoke(ocx, objs);
		}

		/// <summary>
		/// Responde a consulta do status do cartão de um determinado relógio, o carregamento da permissão
		/// do acesso será por escrita na mensagem de 32 caracteres que será mostrado no display:<br/>
		/// <code>
		/// false = Acesso Bloqueado!
		/// true = Acesso Liberado!
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="permite_Acesso">
		/// <br/><code>
		/// false = acesso bloqueado!
		/// true = acesso liberado.
		/// </code>
		/// </param>
		/// <param name="direcao">Sentido de giro do cartão.</param>
		/// <param name="mensagem">Mensagem de 32 caracteres que será mostrado no display quando for solicitado confirmação de oeração.</param>
		/// <param name="retem_Cofre">
		/// <br/><code>
		/// false = retira o conteúdo do cofre de movimentos
		/// true = utiliza todo conteúdo do conteiner de movimentos.
		/// </code>
		/// </param>
		/// <param name="senha">Senha de operação sempre enviada pelo cliente, é de 0 a 9999.</param>
		public virtual void RespostaConsultaCracha(short numero_Relogio, bool permite_Acesso, TipoRegistro direcao, string mensagem, bool retem_Cofre, int senha)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("RespostaConsultaCracha", AxHost.ActiveXInvokeKind.MethodInvoke);
			// All six values pass straight to the control. The range of senha (0 to 9999 per the
			// summary) is not checked in this wrapper.
			this.ocx.RespostaConsultaCracha(numero_Relogio, permite_Acesso, direcao, mensagem, retem_Cofre, senha);
		}

		/// <summary>
		/// Sequência de métodos para liberação de um acesso:<br/>
		/// <code>
		/// AT902:
		///   AxRB2701_RT.LiberaUmAcesso - Se True, envia cartão para o relógio.
		///   ConsultaCracha - O relógio requisita informações do cartão ao cliente.
		///   AxRB2701_RT.RespostaConsultaCracha - Informações de acesso ao cartão são enviadas ao relógio. Mensagem de confirmação é mostrada no display.
		///   AxRB2701_RT.RegistroGravado - Indica que o acesso foi gravado no cartão e é retirado da tabela de execução. Esta tabela tem a capacidade de gravar 14 acessos.
		/// AT200-1:
		///   Mesma seqüência, com a opção de solicitar confirmação de registro antes da gravação.
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="numero_Cracha">Número do cartão não podem ter mais de 11 dígitos.</param>
		/// <param name="sentido">Sentido de giro do cartão.</param>
		public virtual void LiberaUmAcesso(short numero_Relogio, string numero_Cracha, TipoRegistro sentido)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("LiberaUmAcesso", AxHost.ActiveXInvokeKind.MethodInvoke);
			// The card-length limit in the summary is not checked here. The card is passed to the
			// control as given, and completion arrives as ConcluidoLiberaUmAcesso.
			this.ocx.LiberaUmAcesso(numero_Relogio, numero_Cracha, sentido);
		}

		/// <summary>
		/// Envia o estado de comunicação do determinado relógio.<br/>
		/// Para iniciar e parar os eventos utilize os métodos:<br/>
		/// <code>
		/// AxRB2701_RT.IniciaPolling
		/// AxRB2701_RT.ParaPolling
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void StatusComunicacao(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("StatusComunicacao", AxHost.ActiveXInvokeKind.MethodInvoke);
			// The answer arrives as ConcluidoStatusComunicacao, raised only while polling delivers
			// events.
			this.ocx.StatusComunicacao(numero_Relogio);
		}

		/// <summary>
		/// Ativa o relógio ou deixa ele inativo.
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="ativado">Indica a ativação do relógio (True ou False)</param>
		/// <param name="acesso_Controlado">Indica as entradas e saídas ficarão restritas a cartões que tiverem o bit </param>
		public virtual void Ativacao(short numero_Relogio, bool ativado, bool acesso_Controlado)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("Ativacao", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Completion is reported through ConcluidaAtivacao.
			this.ocx.Ativacao(numero_Relogio, ativado, acesso_Controlado);
		}

		/// <summary>
		/// Envia o status do relógio.<br/>
		/// Para receber o status carregue o evento:<br/>
		/// <code>AxRB2701_RT.ConcluidoStatus</code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void Status(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("Status", AxHost.ActiveXInvokeKind.MethodInvoke);
			// The result comes back only through the ConcluidoStatus event, not as a return value.
			this.ocx.Status(numero_Relogio);
		}

		/// <summary>
		/// Envia data e hora correntes para os relógios.
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="data">Envia a data atual do servidor</param>
		/// <param name="hora">Envia a hora atual do servidor</param>
		public virtual void DataHora(short numero_Relogio, System.DateTime data, System.DateTime hora)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("DataHora", AxHost.ActiveXInvokeKind.MethodInvoke);
			// data and hora are separate DateTime values. The control receives both unchanged, so
			// the caller decides which part of each is meaningful.
			this.ocx.DataHora(numero_Relogio, data, hora);
		}

		/// <summary>
		/// Configura os bits de acionamento ou bloqueio do determinado relógio.<br/>
		/// O padrão de configuração do método ativacao deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		public virtual void Configuracao(short numero_Relogio)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("Configuracao", AxHost.ActiveXInvokeKind.MethodInvoke);
			// This overload always sends the fixed value 99 cast to TipoAcionamento, whether or
			// not the enum names a member with that value. Use the two-argument overload to send a
			// specific acionamento.
			this.ocx.Configuracao(numero_Relogio, (TipoAcionamento)99);
		}

		/// <summary>
		/// Configura os bits de acionamento ou bloqueio do determinado relógio.<br/>
		/// O padrão de configuração do método ativacao deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="acionamento">
		/// Configura os bits de acionamento do cartão consultado.
		/// <br/><code>
		/// Liberado (False) = o cartão será aceito.
		/// Bloqueado (True) = o cartão será bloqueado
		/// </code>
		/// </param>
		public virtual void Configuracao(short numero_Relogio, TipoAcionamento acionamento)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("Configuracao", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Completion is reported through ConcluidaConfiguracao.
			this.ocx.Configuracao(numero_Relogio, acionamento);
		}

		/// <summary>
		/// Para de enviar os comandos de consulta para os relógios.
		/// </summary>
		public virtual void ParaPolling()
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("ParaPolling", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Stops the queries sent to the relógios, so events that depend on them stop arriving
			// until IniciaPolling is called again.
			this.ocx.ParaPolling();
		}

		/// <summary>
		/// Altera o ACK de um relógio.<br/>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="tipo_Ack">
		/// Respostas fornecidas pelo cliente a RB2701_RealTime do relógio<br/><br/>
		/// Foram desenvolvidos dois tipos de ACK's, sendo que ambos podem ser usados com o uso dos acionamentos simples, múltiplo e o DAC (Display ACK):<br/>
		/// Simples: Display mostra o status do cartão e abre caso seja permitido.<br/>
		/// Múltiplo: Exige confirmação do número do cartão do funcionário, caso esteja saindo com a catraca bloqueada.
		/// O DAC exibe no display do relógio uma mensagem multilíngua com até 32 caracteres enviado pelo servidor.<br/>
		/// Os ACK's tradicionais são:<br/>
		/// ATSimples = 0 &nbsp; (RIC-101) Atendimento.<br/>
		/// ATDent1Saida0 = 1 &nbsp; (RAF-112) Atendimento.<br/>
		/// ATDent0Saida1 = 2 &nbsp; (RAF-111) Atendimento.<br/>
		/// </param>
		public virtual void ConfigurarTipoACK(short numero_Relogio, TipoAck tipo_Ack)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("ConfigurarTipoACK", AxHost.ActiveXInvokeKind.MethodInvoke);
			this.ocx.ConfigurarTipoACK(numero_Relogio, tipo_Ack);
		}

		/// <summary>
		/// Envia os comandos de consulta para os relógios.
		/// </summary>
		public virtual void IniciaPolling()
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("IniciaPolling", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Starts the queries to the relógios. Asynchronous events, including ConsultaCracha
			// and RegistroRecolhido, are raised from this point on.
			this.ocx.IniciaPolling();
		}

		/// <summary>
		/// Remove todos os relógios do sistema a serem usados na configuração dos mesmos.<br/>
		/// O padrão de configuração deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		public virtual void ApagaRelogios()
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("ApagaRelogios", AxHost.ActiveXInvokeKind.MethodInvoke);
			// First step of the configuration sequence. It must come before AdicionaRelogio, or
			// earlier relógios remain registered alongside the new ones.
			this.ocx.ApagaRelogios();
		}

		/// <summary>
		/// Adiciona um relógio para ser controlado pelo componente.
		/// Quando o relógio estiver desconectado do computador, informações que chegam para o componente são ignoradas.<br/>
		/// O padrão de configuração deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="acionamento">Indica o tipo de acionamento, múltiplo ou simples.</param>
		/// <param name="tempo_Acionamento">
		/// Tempo de acionamento:<br/>
		/// Valor de 1 até 30.
		/// </param>
		/// <param name="liberacao_Entrada">
		/// Pode ser atribuido para esta propriedade:<br/><br/>
		/// Modo_Cancela_Proibido = 2 &nbsp; Catraca livre.<br/>
		/// Modo_Cancela_Tri_Estado = 3   &nbsp; Giro livre (completo) no sentido contrário ao de acesso programado.<br/>
		/// Modo_Portao = 4    &nbsp;&nbsp;&nbsp; Aberto.<br/>
		/// </param>
		/// <param name="liberacao_Saida">
		/// Pode ser atribuido para esta propriedade:<br/><br/>
		/// Modo_Cancela_Proibido = 2 &nbsp; Catraca livre.<br/>
		/// Modo_Cancela_Tri_Estado = 3   &nbsp; Giro livre (completo) no sentido contrário ao de acesso programado.<br/>
		/// Modo_Portao = 4    &nbsp;&nbsp;&nbsp; Aberto.<br/>
		/// </param>
		/// <param name="sentido_Giro">Pode ser atribuido para esta propriedade:<br/><br/>
		/// Sentido_Entrada = 0 &nbsp; Sentido de entrada para o local da instalação.<br/>
		/// Sentido_Saida = 1   &nbsp; Sentido de saída da instalação.<br/>
		/// </param>
		/// <param name="habilita_Senha">
		/// Indica se em operações com cartão de baixo nível e o delivery (envio por servidor/cliente) indica se este serão ou não exigido senha de confirmação de operação, a mesma deverá ser passada por parâmetro em AxRB2701_RT.RespostaConsultaCracha.
		/// </param>
		public virtual void AdicionaRelogio(short numero_Relogio, TipoAcionamento acionamento, short tempo_Acionamento, Liberacao liberacao_Entrada, Liberacao liberacao_Saida, SentidoGiro sentido_Giro, bool habilita_Senha)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("AdicionaRelogio", AxHost.ActiveXInvokeKind.MethodInvoke);
			// This overload always registers the relógio with TipoAck 2. Per the ACK list
			// documented on ConfigurarTipoACK, that is ATDent0Saida1. Use the eight-argument
			// overload, or call ConfigurarTipoACK afterwards, for another ACK type.
			this.ocx.AdicionaRelogio(numero_Relogio, acionamento, tempo_Acionamento, liberacao_Entrada, liberacao_Saida, sentido_Giro, habilita_Senha,(TipoAck)2);
		}

		/// <summary>
		/// Adiciona um relógio para ser controlado pelo componente.
		/// 
		/// Quando o relógio estiver desconectado do computador, informações que chegam para o componente são ignoradas.<br/>
		/// O padrão de configuração deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Relogio">Número a ser dado para o relógio</param>
		/// <param name="acionamento">Indica o tipo de acionamento, múltiplo ou simples.</param>
		/// <param name="tempo_Acionamento">
		/// Tempo de acionamento:<br/>
		/// Valor de 1 até 30.
		/// </param>
		/// <param name="liberacao_Entrada">
		/// Pode ser atribuido para esta propriedade:<br/><br/>
		/// Modo_Cancela_Proibido = 2 &nbsp; Catraca livre.<br/>
		/// Modo_Cancela_Tri_Estado = 3   &nbsp; Giro livre (completo) no sentido contrário ao de acesso programado.<br/>
		/// Modo_Portao = 4    &nbsp;&nbsp;&nbsp; Aberto.<br/>
		/// </param>
		/// <param name="liberacao_Saida">
		/// Pode ser atribuido para esta propriedade:<br/><br/>
		/// Modo_Cancela_Proibido = 2 &nbsp; Catraca livre.<br/>
		/// Modo_Cancela_Tri_Estado = 3   &nbsp; Giro livre (completo) no sentido contrário ao de acesso programado.<br/>
		/// Modo_Portao = 4    &nbsp;&nbsp;&nbsp; Aberto.<br/>
		/// </param>
		/// <param name="sentido_Giro">Pode ser atribuido para esta propriedade:<br/><br/>
		/// Sentido_Entrada = 0 &nbsp; Sentido de entrada para o local da instalação.<br/>
		/// Sentido_Saida = 1   &nbsp; Sentido de saída da instalação.<br/>
		/// </param>
		/// <param name="habilita_Senha">
		/// Indica se em operações com cartão de baixo nível e o delivery (envio por servidor/cliente) indica se este serão ou não exigido senha de confirmação de operação, a mesma deverá ser passada por parâmetro em AxRB2701_RT.RespostaConsultaCracha.
		/// </param>
		/// <param name="tipo_Ack">
		/// Indica o tipo de ACK que o relógio irá enviar.
		/// </param>
		public virtual void AdicionaRelogio(short numero_Relogio, TipoAcionamento acionamento, short tempo_Acionamento, Liberacao liberacao_Entrada, Liberacao liberacao_Saida, SentidoGiro sentido_Giro, bool habilita_Senha, TipoAck tipo_Ack)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("AdicionaRelogio", AxHost.ActiveXInvokeKind.MethodInvoke);
			// The range of tempo_Acionamento (1 to 30 per the summary) is not checked here and is
			// passed through unchanged.
			this.ocx.AdicionaRelogio(numero_Relogio, acionamento, tempo_Acionamento, liberacao_Entrada, liberacao_Saida, sentido_Giro, habilita_Senha, tipo_Ack);
		}

		/// <summary>
		/// Finaliza o componente.
		/// </summary>
		public virtual void FinalizarComponente()
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("FinalizarComponente", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Last step of the configuration sequence documented above.
			this.ocx.FinalizarComponente();
		}

		
		/// <summary>
		/// Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.<br/>
		/// O padrão de configuração deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Digitos_Cracha">Número de dígitos do crachá que será usado nos acessos.</param>
		/// <param name="tipo_Verificador">Tipo com a composição do cartão usada no sistema.</param>
		/// <param name="tempo_Timer">Tempo utilizado para escrita do timer no display do relógio</param>
		public virtual void InicializarComponente(byte numero_Digitos_Cracha, TipoVerificador tipo_Verificador, byte tempo_Timer)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("InicializarComponente", AxHost.ActiveXInvokeKind.MethodInvoke);
			// This overload always passes true for numero_Relogio_BCD, so relógio numbers are sent
			// in BCD. Terminals set to decimal numbering in their Setup menu need the
			// four-argument overload with false.
			this.ocx.InicializarComponente(numero_Digitos_Cracha, tipo_Verificador, tempo_Timer, true);
		}

		/// <summary>
		/// Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.<br/>
		/// O padrão de configuração deve estar seguindo a sequência abaixo:<br/>
		/// <code>
		/// - AxRB2701_RT.ApagaRelogios - Apaga todos os relógios do sistema.
		/// - AxRB2701_RT.AdicionaRelogio - Esse passo deve ser repetido para cada relógio do sistema, que será criado e agregado a lista de relógios.
		/// - AxRB2701_RT.InicializarComponente - Inicializa o componente e caso o tipo de checagem seja digital ele realiza leitura do teclado local.
		/// - AxRB2701_RT.FinalizarComponente - Finaliza o componente.
		/// </code>
		/// </summary>
		/// <param name="numero_Digitos_Cracha">Número de dígitos do crachá que será usado nos acessos.</param>
		/// <param name="tipo_Verificador">Tipo com a composição do cartão usada no sistema.</param>
		/// <param name="tempo_Timer">Tempo utilizado para escrita do timer no display do relógio</param>
		/// <param name="numero_Relogio_BCD">
		/// Indica se o número do relógio será para comunicação em <b>BCD</b> ou Decimal.<br/>
		/// Fazer parear com as configurações do relógio no menu Setup.
		/// </param>
		public virtual void InicializarComponente(byte numero_Digitos_Cracha, TipoVerificador tipo_Verificador, byte tempo_Timer, bool numero_Relogio_BCD)
		{
			if (ocx == null) throw new AxHost.InvalidActiveXStateException("InicializarComponente", AxHost.ActiveXInvokeKind.MethodInvoke);
			// Must follow ApagaRelogios and the AdicionaRelogio calls, as the sequence above
			// requires.
			this.ocx.InicializarComponente(numero_Digitos_Cracha, tipo_Verificador, tempo_Timer, numero_Relogio_BCD);
		}
		#endregion
		/// <summary>
		/// Cria o eventhandler para o ActiveX RB2701_RealTime.RB2701_RT
		/// </summary>
		protected override void CreateSink()
		{
			// The sink is the only path by which control events reach the public events of this
			// class. If constructing the multicaster or connecting the connection point throws,
			// the exception is swallowed, cookie stays null, and no event is ever raised, with no
			// error reported.
			try
			{
				eventMulticaster = new AxRB2701_RTEventMulticaster(this);
				// The cookie ties the multicaster to the control's __RB2701_RT source interface.
				// It must be kept in a field so that DetachSink can disconnect the same connection
				// later.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(RB2701_RealTime.__RB2701_RT));
			}
			catch(Exception)
			{
			}
		}
		/// <summary>
		/// Descarta o gancho do evento de notificação do evento para o objeto
		/// </summary>
		protected override void DetachSink()
		{
			// If CreateSink failed, cookie is null here. The resulting exception is swallowed like
			// any other failure in Disconnect.
			try
			{
				cookie.Disconnect();
			}
			catch(Exception)
			{
			}
		}
		/// <summary>
		/// Atribui interfaces na ActiveX  e cria os controladores de eventos wrapper
		/// </summary>
		protected override void AttachInterfaces()
		{
			// ocx stays null until this cast succeeds. If GetOcx fails, or the object does not
			// implement _RB2701_RT, the exception is swallowed. Every property and method of this
			// class then throws InvalidActiveXStateException instead.
			try
			{
				ocx = (RB2701_RealTime._RB2701_RT)GetOcx();
			}
			catch(Exception)
			{
			}
		}


		#region Métodos que disparam eventos em RB2701_RealTime.RB2701_RT

		internal void RaiseOnConcluidaCargaLista(object sender, __RB2701_RT_ConcluidaCargaListaEvent e)
		{
			// The event field is read twice. A handler removed on another thread between the check
			// and the call would cause a NullReferenceException. The sender passed in by the
			// multicaster is always this control.
			if (ConcluidaCargaLista != null) ConcluidaCargaLista(sender, e);
		}

		internal void RaiseOnConcluidoAnulaLista(object sender, __RB2701_RT_ConcluidoAnulaListaEvent e)
		{
			if (ConcluidoAnulaLista != null) ConcluidoAnulaLista(sender, e);
		}

		internal void RaiseOnConcluidoConfiguraMensagem(object sender, __RB2701_RT_ConcluidoConfiguraMensagemEvent e)
		{
			if (ConcluidoConfiguraMensagem != null) ConcluidoConfiguraMensagem(sender, e);
		}

		internal void RaiseOnConcluidoStatus(object sender, __RB2701_RT_ConcluidoStatusEvent e)
		{
			// Raised synchronously on the thread on which the control fired the COM event.
			// Handlers run before the control's callback returns.
			if (ConcluidoStatus != null) ConcluidoStatus(sender, e);
		}

		internal void RaiseOnRegistroRecolhido(object sender, __RB2701_RT_RegistroRecolhidoEvent e)
		{
			if (RegistroRecolhido != null) RegistroRecolhido(sender, e);
		}

		internal void RaiseOnConcluidoDataHora(object sender, __RB2701_RT_ConcluidoDataHoraEvent e)
		{
			if (ConcluidoDataHora != null) ConcluidoDataHora(sender, e);
		}

		internal void RaiseOnConcluidoLiberaUmAcesso(object sender, __RB2701_RT_ConcluidoLiberaUmAcessoEvent e)
		{
			if (ConcluidoLiberaUmAcesso != null) ConcluidoLiberaUmAcesso(sender, e);
		}

		internal void RaiseOnConcluidaAtivacao(object sender, __RB2701_RT_ConcluidaAtivacaoEvent e)
		{
			if (ConcluidaAtivacao != null) ConcluidaAtivacao(sender, e);
		}

		internal void RaiseOnConcluidaConfiguracao(object sender, __RB2701_RT_ConcluidaConfiguracaoEvent e)
		{
			if (ConcluidaConfiguracao != null) ConcluidaConfiguracao(sender, e);
		}

		internal void RaiseOnConsultaCracha(object sender, __RB2701_RT_ConsultaCrachaEvent e)
		{
			// A handler is expected to answer through RespostaConsultaCracha. With no subscriber
			// the consulta goes unanswered by this wrapper.
			if (ConsultaCracha != null) ConsultaCracha(sender, e);
		}

		internal void RaiseOnConcluidoAcesso(object sender, __RB2701_RT_ConcluidoAcessoEvent e)
		{
			if (ConcluidoAcesso != null) ConcluidoAcesso(sender, e);
		}

		internal void RaiseOnEstadoComunicacao(object sender, __RB2701_RT_EstadoComunicacaoEvent e)
		{
			if (EstadoComunicacao != null) EstadoComunicacao(sender, e);
		}

		internal void RaiseOnConcluidoStatusComunicacao(object sender, __RB2701_RT_ConcluidoStatusComunicacaoEvent e)
		{
			if (ConcluidoStatusComunicacao != null) ConcluidoStatusComunicacao(sender, e);
		}

		internal void RaiseOnError(object sender, __RB2701_RT_ErrorEvent e)
		{
			// Errors from the control surface only through this event. With no subscriber they are
			// silently dropped.
			if (Error != null) Error(sender, e);
		}


		#endregion
	}

	#region Classes com argumentos para eventos suportados em RB2701_RealTime.RB2701_RT

	/// <summary>
	/// Fim da carga da lista de cartões em um relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidaCargaListaEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Carga da lista finalizada.<br/>
		/// Esse evento ocorre quando o relógio confirmar o recebimento do último pacote de dados da carga da lista.
		/// </summary>
		public __RB2701_RT_ConcluidaCargaListaEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim da anulação da lista de cartões em um relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidoAnulaListaEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Anulação da lista finalizada.<br/>
		/// Esse evento ocorre quando o relógio confirmar a anulação das listas.
		/// </summary>
		public __RB2701_RT_ConcluidoAnulaListaEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim da mensagem do timer de um relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidoConfiguraMensagemEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Mensagem do timer concluída.<br/>
		/// Esse evento ocorre quando o relógio confirmar o recebimento da informação indicando que a mensagem enviada foi recebida.
		/// </summary>
		public __RB2701_RT_ConcluidoConfiguraMensagemEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim do status de um determinado relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidoStatusEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Quantidade de registros gravados no relógio.
		/// </summary>
		public Int32 quantidade_Registros;

		/// <summary>
		/// Tamanho do buffer de registros.
		/// </summary>
		public Int32 tamanho_Buffer_Registros;

		/// <summary>
		/// Quantidade de crachás na lista do relógio.
		/// </summary>
		public Int32 quantidade_Cartoes_Lista;

		/// <summary>
		/// Tamanho total da lista de cartões.
		/// </summary>
		public Int32 tamanho_Lista_Cartoes;

		/// <summary>
		/// Quantidade de dígitos do cartão.
		/// </summary>
		public Byte quantidade_Digitos;

		/// <summary>
		/// Data atual do relógio.
		/// </summary>
		public DateTime data;

		/// <summary>
		/// Hora atual do relógio.
		/// </summary>
		public DateTime hora;

		/// <summary>
		/// Tipo de acionamento configurado.
		/// O modo de opreção pode ser simples ou combinada.<br/>
		/// 
		/// <b>- Simples</b> - Acionamento sem travas:<br/>
		/// Libera sempre do mesmo modo, independemente do sentido de giro e do tipo de registro, seja ele para Entrada e Saída:<br/><br/>
		///    1. Saída pulsada e entrada pulsada(RAA-100/ RAA-570/ RAA-550);<br/>
		///    2. Saída pulsada e entrada temporizada(RAA-170/ RAA-151);<br/>
		///    3. Saída temporizada e entrada pulsada(RAA-170P/ RAA-151P);<br/>
		///    4. Saída temporizada e entrada temporizada(RAA-180/ RAA-152).<br/><br/>
		/// <b>- Combinado</b> - Acionamento com travas: <br/>
		/// Mesmo não sendo realizado acesso, sentido de giro afeta o tempo que a catraca ficará aberta no caso de temporizada o tempo de abertura sempre é 2 segundos. <br/>
		/// Chama de <b>anti-passback</b>:
		/// Libera num determinado sentido somente se o cartão foi registrado no determinado relógio com o sentido contrário:<br/><br/>
		///    1. Saída pulsada e entrada pulsada(RAA-200);<br/>
		///    2. Saída temporizada e entrada pulsada(RAA-210);<br/>
		///    3. Saída pulsada e entrada temporizada(RAA-210P);<br/>
		///    4. Saída temporizada e entrada temporizada(RAA-220).<br/>
		/// </summary>
		public string tipo_Acionamento;

		/// <summary>
		/// Indica se campos de checagem estão desligados, combinados ou simples.
		/// 
		///  <code>
		/// - Sem Checagem - Não faz checagem de tipo de bit (Bit E/S), não dependendo se o terminal for em modo de operação simples ou combinada.<br/>
		/// - Simples - Verifica bit se utiliza em terminal em modo de operação simples e não checa bit sendo terminal em modo de operação combinada.<br/>
		/// - Combinada - Não verifica o tipo de bit de acesso caso terminal for em modo de operação simples mas caso terminal estiver em modo de operação combinada ela verifica o bit de acesso.
		/// </code>
		/// </summary>
		public string checagem;

		/// <summary>
		/// Sentido de giro que está sendo usado no relógio.
		/// </summary>
		public string sentido_Giro;

		/// <summary>
		/// Indica se o relógio está ativado ou desativado.
		/// Pode receber os valores:<br/><br/>
		/// - Ativado.<br/>
		/// - Desativado.
		/// </summary>
		public string ativacao;

		/// <summary>
		/// Indica se o relógio está em controle de acesso ou não.
		/// Pode receber os valores:<br/>
		/// - Controlado.<br/>
		/// - Não controlado.
		/// </summary>
		public string acesso_Controlado;

		/// <summary>
		/// Versão do firmware no dispositivo
		/// </summary>
		public string versao_Firmware;

		/// <summary>
		/// Receber o status do relógio informado.
		/// Esse evento ocorre toda vez que for chamado o método:<br/>
		/// <code>
		/// - AxRB2701_RT.Status
		/// </code>
		/// </summary>
		public __RB2701_RT_ConcluidoStatusEvent(Int16 numero_Relogio, Int32 quantidade_Registros, Int32 tamanho_Buffer_Registros, Int32 quantidade_Cartoes_Lista, Int32 tamanho_Lista_Cartoes, Byte quantidade_Digitos, DateTime data, DateTime hora, string tipo_Acionamento, string checagem, string sentido_Giro, string ativacao, string acesso_Controlado, string versao_Firmware)
		{
			// Plain field copy. The date and time come as separate DateTime values exactly as the
			// control delivered them.
			this.numero_Relogio = numero_Relogio;
			this.quantidade_Registros = quantidade_Registros;
			this.tamanho_Buffer_Registros = tamanho_Buffer_Registros;
			this.quantidade_Cartoes_Lista = quantidade_Cartoes_Lista;
			this.tamanho_Lista_Cartoes = tamanho_Lista_Cartoes;
			this.quantidade_Digitos = quantidade_Digitos;
			this.data = data;
			this.hora = hora;
			this.tipo_Acionamento = tipo_Acionamento;
			this.checagem = checagem;
			this.sentido_Giro = sentido_Giro;
			this.ativacao = ativacao;
			this.acesso_Controlado = acesso_Controlado;
			this.versao_Firmware = versao_Firmware;
		}
	}

	/// <summary>
	/// Registro Recolhido.
	/// </summary>
	public class __RB2701_RT_RegistroRecolhidoEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Matrícula do registro.
		/// </summary>
		public string matricula;

		/// <summary>
		/// Data do registro.
		/// </summary>
		public string data;

		/// <summary>
		/// Hora do registro.
		/// </summary>
		public string hora;

		/// <summary>
		/// Função do registro.
		/// </summary>
		public TipoRegistro status;

		/// <summary>
		/// função do registro.
		/// </summary>
		public string funcao;

		/// <summary>
		/// Registro válido ou inválido.
		/// </summary>
		public bool registro_OK;

		/// <summary>
		/// Esse evento ocorre toda vez que o relógio registrar alguma leitura de cartão ou informação.
		/// </summary>
		public __RB2701_RT_RegistroRecolhidoEvent(Int16 numero_Relogio, string matricula, string data, string hora, TipoRegistro status, string funcao, bool registro_OK)
		{
			// data and hora stay strings exactly as received from the control. No parsing is done
			// here.
			this.numero_Relogio = numero_Relogio;
			this.matricula = matricula;
			this.data = data;
			this.hora = hora;
			this.status = status;
			this.funcao = funcao;
			this.registro_OK = registro_OK;
		}
	}

	/// <summary>
	/// Fim da configuração de data e hora em um relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidoDataHoraEvent
	{
		/// <summary>
		/// Número do relógio que enviou a informação de ativação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Confirmação do ajuste concluído
		/// Esse evento ocorre toda vez que o relógio confirma o recebimento das novas configurações de data e hora para o relógio informado.
		/// </summary>
		public __RB2701_RT_ConcluidoDataHoraEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim da liberação de um acesso em um cartão do sistema.
	/// </summary>
	public class __RB2701_RT_ConcluidoLiberaUmAcessoEvent
	{
		/// <summary>
		/// Número do relógio que enviou a confirmação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Liberação de um acesso concluída.
		/// Esse evento ocorre toda vez que o cartão informado é gravado no relógio para liberação do acesso na catraca ou em o outro dispositivo conectado na saída do relógio.
		/// </summary>
		public __RB2701_RT_ConcluidoLiberaUmAcessoEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim da ativação em um relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidaAtivacaoEvent
	{
		/// <summary>
		/// Número do relógio que enviou a informação de ativação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Ativação do relógio.<br/>
		/// Esse evento ocorre sempre que houver modificação da operação dos relógios informados, que foram destacado para conectar, em relação à ativação.<br/>
		/// 
		/// 
		/// Este evento é utilizado nos comandos:<br/>
		/// 
		/// <code>
		/// - AxRB2701_RT.Configuracao
		/// - AxRB2701_RT.Ativacao
		/// </code>
		/// 
		/// </summary>
		public __RB2701_RT_ConcluidaAtivacaoEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Fim da configuração dos bits do cartão.
	/// </summary>
	public class __RB2701_RT_ConcluidaConfiguracaoEvent
	{
		/// <summary>
		/// Número do relógio que enviou a informação de configuração.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Configuração dos relógios no sistema.<br/>
		/// Esse evento ocorre sempre que houver modificação da operação do acesso no relógio informado em relação ao bit de operação.<br/>
		/// Cancela a operação dando sempre o evento: <br/>
		/// 
		/// <code>
		/// - AxRB2701_RT.ConcluidaConfiguracao.
		/// </code>
		/// </summary>
		public __RB2701_RT_ConcluidaConfiguracaoEvent(Int16 numero_Relogio)
		{
			this.numero_Relogio = numero_Relogio;
		}
	}

	/// <summary>
	/// Recebimento de uma consulta de cartão.
	/// </summary>
	public class __RB2701_RT_ConsultaCrachaEvent
	{
		/// <summary>
		/// Número do relógio que enviou a consulta.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Número do cartão consultado no evento.
		/// </summary>
		public string numero_Cracha;

		/// <summary>
		/// Indica se o tipo de registro de acesso é de entrada ou saída.
		/// </summary>
		public TipoRegistro tipo_Registro;

		/// <summary>
		/// Indica se a função de registro é acesso ou cadastro.
		/// </summary>
		public Byte funcao;

		/// <summary>
		/// Confirmação do tipo de consulta realizada a cartão.
		/// </summary>
		public TipoConsulta tipo_Consulta;

		/// <summary>
		/// Recebimento dos parâmetros a serem enviados em uma consulta.<br/>
		/// Este evento ocorre no aguardo da resposta do cliente sobre permissão ou não de liberar um acesso.
		/// 
		/// <code>
		/// Este evento será disparado sempre que o relógio:
		/// 
		/// - Esta online.
		/// - Em modo de operação simples ou combinado.
		/// - Seja utilizado com bits de acesso no cartão ou com lista (AAC).
		/// </code>
		/// Após a resposta do evento desejado:<br/>
		/// <code>
		/// - AxRB2701_RT.RespostaConsultaCracha
		/// </code>
		/// O relógio poderá responder com o seguinte evento com as informações resultantes dos pedidos do relógio:<br/>
		/// <code>
		/// - AxRB2701_RT.LiberaUmAcesso
		/// </code>
		/// </summary>
		public __RB2701_RT_ConsultaCrachaEvent(Int16 numero_Relogio, string numero_Cracha, TipoRegistro tipo_Registro, Byte funcao, TipoConsulta tipo_Consulta)
		{
			this.numero_Relogio = numero_Relogio;
			this.numero_Cracha = numero_Cracha;
			this.tipo_Registro = tipo_Registro;
			this.funcao = funcao;
			this.tipo_Consulta = tipo_Consulta;
		}
	}

	/// <summary>
	/// Fim das informações do acesso.
	/// </summary>
	public class __RB2701_RT_ConcluidoAcessoEvent
	{
		/// <summary>
		/// Número do relógio que enviou o registro.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Número do cartão consultado no evento.
		/// </summary>
		public string numero_Cracha;

		/// <summary>
		/// Indica se o tipo de registro de acesso é de entrada ou saída.
		/// </summary>
		public TipoRegistro tipo_Registro;

		/// <summary>
		/// Confirma se o acesso na tabela do relógio foi gravado.
		/// </summary>
		public TipoAcesso tipo_Acesso;

		/// <summary>
		/// Indica se a função de registro é acesso ou cadastro.
		/// </summary>
		public Byte funcao;

		/// <summary>
		/// Evento recebido pela resposta da AxRB2701_RT.RegistroGravado.<br/>
		/// Esse evento ocorre toda vez que acessos são gravados na tabela do relógio informado.
		/// </summary>
		public __RB2701_RT_ConcluidoAcessoEvent(Int16 numero_Relogio, string numero_Cracha, TipoRegistro tipo_Registro, TipoAcesso tipo_Acesso, Byte funcao)
		{
			this.numero_Relogio = numero_Relogio;
			this.numero_Cracha = numero_Cracha;
			this.tipo_Registro = tipo_Registro;
			this.tipo_Acesso = tipo_Acesso;
			this.funcao = funcao;
		}
	}

	/// <summary>
	/// Alteração do estado de comunicação do relógio com computador.
	/// </summary>
	public class __RB2701_RT_EstadoComunicacaoEvent
	{
		/// <summary>
		/// Número do relógio que enviou a informação.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Estado da comunicação enviada para os relógios.
		/// </summary>
		public bool comunicando;

		/// <summary>
		/// Estado de comunicação com o relógio.
		/// </summary>
		public __RB2701_RT_EstadoComunicacaoEvent(Int16 numero_Relogio, bool comunicando)
		{
			this.numero_Relogio = numero_Relogio;
			this.comunicando = comunicando;
		}
	}

	/// <summary>
	/// Recebimento do status de um determinado relógio.
	/// </summary>
	public class __RB2701_RT_ConcluidoStatusComunicacaoEvent
	{
		/// <summary>
		/// Número do relógio que enviou o status.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// Estado do terminal.
		/// </summary>
		public EstadoTerminal modo_Terminal;

		/// <summary>
		/// Estado do buffer do terminal.
		/// </summary>
		public EstadoBuffer estado_Buffer;

		/// <summary>
		/// 
		/// Recebimento do status atual do relógio informado.<br/>
		/// Esse evento ocorre toda vez que for chamado o método:<br/>
		/// 
		/// <code>
		/// - AxRB2701_RT.StatusComunicacao
		/// </code>
		/// </summary>
		public __RB2701_RT_ConcluidoStatusComunicacaoEvent(Int16 numero_Relogio, EstadoTerminal modo_Terminal, EstadoBuffer estado_Buffer)
		{
			this.numero_Relogio = numero_Relogio;
			this.modo_Terminal = modo_Terminal;
			this.estado_Buffer = estado_Buffer;
		}
	}

	/// <summary>
	/// Ocorre algum erro em um determinado relógio.
	/// </summary>
	public class __RB2701_RT_ErrorEvent
	{
		/// <summary>
		/// Número do relógio causador do erro.
		/// </summary>
		public Int16 numero_Relogio;

		/// <summary>
		/// descrição detalhada do erro.
		/// </summary>
		public string descricao;

		/// <summary>
		/// número do erro
		/// </summary>
		public Int32 numero_Erro;

		/// <summary>
		/// Recebimento de mensagem de erro do relógio, com o respectivo status o qual ocorreu o erro.<br/>
		/// Esse evento ocorre toda vez que o relógio informado gerar algum erro interno ou comunicação.
		/// </summary>
		public __RB2701_RT_ErrorEvent(Int16 numero_Relogio, string descricao, Int32 numero_Erro)
		{
			this.numero_Relogio = numero_Relogio;
			this.descricao = descricao;
			this.numero_Erro = numero_Erro;
		}
	}

	#endregion
}

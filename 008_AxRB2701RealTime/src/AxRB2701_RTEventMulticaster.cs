/*
 * Receives callbacks from the ActiveX component through the __RB2701_RT event interface and
 * forwards each one to the owning AxRB2701_RT control. Each handler copies its arguments into the
 * matching event-argument object and calls the parent's internal Raise method. The control creates
 * this sink in CreateSink and connects it with a connection-point cookie, and DetachSink
 * disconnects it. A Raise method calls subscribers only when its event is non-null, so a callback
 * with no subscriber is dropped.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Windows.Forms.Design;

using RB2701_RealTime;

namespace AxRB2701_RealTime
{
	/// <summary>
	/// This class receives the events of the ActiveX and forwards them to its parent <see cref="AxRB2701_RT"/> control.
	/// </summary>
	/// <remarks>
	/// You should not need to call this class directly.
	/// </remarks>
	public class AxRB2701_RTEventMulticaster :  __RB2701_RT
	{
		#region Auto generated code
		/// <summary>
		/// Set once by the constructor and dereferenced by every handler. The only constructor is
		/// internal, and the control passes itself.
		/// </summary>
		AxRB2701_RT parent;

		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="parent"></param>
		internal AxRB2701_RTEventMulticaster(AxRB2701_RT parent)
		{
			this.parent = parent;
		}

		/// <summary>
		/// These public methods implement __RB2701_RT, so their names and parameter types must
		/// match that interface's members for the class to compile.
		/// </summary>
		public void OnConcluidaCargaLista(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidaCargaListaEvent e = new __RB2701_RT_ConcluidaCargaListaEvent(numero_Relogio);
			// The parent, not this sink, is passed as sender, so subscribers see the control that
			// raised the event.
			parent.RaiseOnConcluidaCargaLista(parent, e);
		}

		public void OnConcluidoAnulaLista(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidoAnulaListaEvent e = new __RB2701_RT_ConcluidoAnulaListaEvent(numero_Relogio);
			parent.RaiseOnConcluidoAnulaLista(parent, e);
		}

		public void OnConcluidoConfiguraMensagem(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidoConfiguraMensagemEvent e = new __RB2701_RT_ConcluidoConfiguraMensagemEvent(numero_Relogio);
			parent.RaiseOnConcluidoConfiguraMensagem(parent, e);
		}

		/// <summary>
		/// All fourteen values are passed to the constructor in the same order and stored
		/// unchanged, including the descriptive strings.
		/// </summary>
		public void OnConcluidoStatus(Int16 numero_Relogio, Int32 quantidade_Registros, Int32 tamanho_Buffer_Registros, Int32 quantidade_Cartoes_Lista, Int32 tamanho_Lista_Cartoes, Byte quantidade_Digitos, DateTime data, DateTime hora, string tipo_Acionamento, string checagem, string sentido_Giro, string ativacao, string acesso_Controlado, string versao_Firmware)
		{
			__RB2701_RT_ConcluidoStatusEvent e = new __RB2701_RT_ConcluidoStatusEvent(numero_Relogio, quantidade_Registros, tamanho_Buffer_Registros, quantidade_Cartoes_Lista, tamanho_Lista_Cartoes, quantidade_Digitos, data, hora, tipo_Acionamento, checagem, sentido_Giro, ativacao, acesso_Controlado, versao_Firmware);
			parent.RaiseOnConcluidoStatus(parent, e);
		}

		/// <summary>
		/// Here data and hora arrive as strings, unlike the DateTime pair in the status event, and
		/// they are forwarded without parsing.
		/// </summary>
		public void OnRegistroRecolhido(Int16 numero_Relogio, string matricula, string data, string hora, TipoRegistro status, string funcao, bool registro_OK)
		{
			__RB2701_RT_RegistroRecolhidoEvent e = new __RB2701_RT_RegistroRecolhidoEvent(numero_Relogio, matricula, data, hora, status, funcao, registro_OK);
			parent.RaiseOnRegistroRecolhido(parent, e);
		}

		public void OnConcluidoDataHora(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidoDataHoraEvent e = new __RB2701_RT_ConcluidoDataHoraEvent(numero_Relogio);
			parent.RaiseOnConcluidoDataHora(parent, e);
		}

		public void OnConcluidoLiberaUmAcesso(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidoLiberaUmAcessoEvent e = new __RB2701_RT_ConcluidoLiberaUmAcessoEvent(numero_Relogio);
			parent.RaiseOnConcluidoLiberaUmAcesso(parent, e);
		}

		public void OnConcluidaAtivacao(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidaAtivacaoEvent e = new __RB2701_RT_ConcluidaAtivacaoEvent(numero_Relogio);
			parent.RaiseOnConcluidaAtivacao(parent, e);
		}

		public void OnConcluidaConfiguracao(Int16 numero_Relogio)
		{
			__RB2701_RT_ConcluidaConfiguracaoEvent e = new __RB2701_RT_ConcluidaConfiguracaoEvent(numero_Relogio);
			parent.RaiseOnConcluidaConfiguracao(parent, e);
		}

		/// <summary>
		/// The subscriber's handler runs synchronously inside this call. The host answers the query
		/// separately by calling RespostaConsultaCracha on the control.
		/// </summary>
		public void OnConsultaCracha(Int16 numero_Relogio, string numero_Cracha, TipoRegistro tipo_Registro, Byte funcao, TipoConsulta tipo_Consulta)
		{
			__RB2701_RT_ConsultaCrachaEvent e = new __RB2701_RT_ConsultaCrachaEvent(numero_Relogio, numero_Cracha, tipo_Registro, funcao, tipo_Consulta);
			parent.RaiseOnConsultaCracha(parent, e);
		}

		/// <summary>
		/// The number of parameters and their order differ from the ConsultaCracha callback:
		/// tipo_Acesso comes before funcao.
		/// </summary>
		public void OnConcluidoAcesso(Int16 numero_Relogio, string numero_Cracha, TipoRegistro tipo_Registro, TipoAcesso tipo_Acesso, Byte funcao)
		{
			__RB2701_RT_ConcluidoAcessoEvent e = new __RB2701_RT_ConcluidoAcessoEvent(numero_Relogio, numero_Cracha, tipo_Registro, tipo_Acesso, funcao);
			parent.RaiseOnConcluidoAcesso(parent, e);
		}

		public void OnEstadoComunicacao(Int16 numero_Relogio, bool comunicando)
		{
			__RB2701_RT_EstadoComunicacaoEvent e = new __RB2701_RT_EstadoComunicacaoEvent(numero_Relogio, comunicando);
			parent.RaiseOnEstadoComunicacao(parent, e);
		}

		public void OnConcluidoStatusComunicacao(Int16 numero_Relogio, EstadoTerminal modo_Terminal, EstadoBuffer estado_Buffer)
		{
			__RB2701_RT_ConcluidoStatusComunicacaoEvent e = new __RB2701_RT_ConcluidoStatusComunicacaoEvent(numero_Relogio, modo_Terminal, estado_Buffer);
			parent.RaiseOnConcluidoStatusComunicacao(parent, e);
		}

		/// <summary>
		/// If no handler is attached to Error, RaiseOnError does nothing and the error number and
		/// description are lost.
		/// </summary>
		public void OnError(Int16 numero_Relogio, string descricao, Int32 numero_Erro)
		{
			__RB2701_RT_ErrorEvent e = new __RB2701_RT_ErrorEvent(numero_Relogio, descricao, numero_Erro);
			parent.RaiseOnError(parent, e);
		}

		#endregion
	}
}

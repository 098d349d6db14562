/*
 * Relays callbacks received through the RB2701_RealTime.__RB2701_RT base type onto an AxRB2701_RT
 * control. Each method packs its arguments, unchanged and in the same order, into a matching
 * event-argument object. It then hands that object to the parent's RaiseOn method of the same
 * name. The parent is set at construction and shared by every callback. No other state is kept, so
 * callbacks can arrive in any order and each is forwarded on its own.
 */
namespace AxRB2701_RealTime
{
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// The methods are virtual, so a subclass can override any callback to change it before
    /// forwarding it, or to stop it.
    /// </summary>
    public class AxRB2701_RTEventMulticaster : RB2701_RealTime.__RB2701_RT
    {
        /// <summary>
        /// The target of every forwarded event, and also the sender that handlers receive; the
        /// shown code assigns it only in the constructor.
        /// </summary>
        private AxRB2701_RT parent;

        /// <summary>
        /// No null check is made, so a null parent fails only later, with a NullReferenceException
        /// on the first callback.
        /// </summary>
        public AxRB2701_RTEventMulticaster(AxRB2701_RT parent)
        {
            this.parent = parent;
        }

        public virtual void ConcluidaCargaLista(short numero_Relogio)
        {
            __RB2701_RT_ConcluidaCargaListaEvent e = new __RB2701_RT_ConcluidaCargaListaEvent(numero_Relogio);
            // The parent, not this relay, is passed as sender, so handlers see the control that
            // owns the event.
            this.parent.RaiseOnConcluidaCargaLista(this.parent, e);
        }

        public virtual void ConcluidoAnulaLista(short numero_Relogio)
        {
            __RB2701_RT_ConcluidoAnulaListaEvent e = new __RB2701_RT_ConcluidoAnulaListaEvent(numero_Relogio);
            this.parent.RaiseOnConcluidoAnulaLista(this.parent, e);
        }

        public virtual void ConcluidoConfiguraMensagem(short numero_Relogio)
        {
            __RB2701_RT_ConcluidoConfiguraMensagemEvent e = new __RB2701_RT_ConcluidoConfiguraMensagemEvent(numero_Relogio);
            this.parent.RaiseOnConcluidoConfiguraMensagem(this.parent, e);
        }

        /// <summary>
        /// All fourteen values are copied straight through; data and hora arrive as separate
        /// DateTime values and are not combined here.
        /// </summary>
        public virtual void ConcluidoStatus(short numero_Relogio, int quantidade_Registros, int tamanho_Buffer_Registros, int quantidade_Cartoes_Lista, int tamanho_Lista_Cartoes, byte quantidade_Digitos, DateTime data, DateTime hora, string tipo_Acionamento, string checagem, string sentido_Giro, string ativacao, string acesso_Controlado, string versao_Firmware)
        {
            __RB2701_RT_ConcluidoStatusEvent e = new __RB2701_RT_ConcluidoStatusEvent(numero_Relogio, quantidade_Registros, tamanho_Buffer_Registros, quantidade_Cartoes_Lista, tamanho_Lista_Cartoes, quantidade_Digitos, data, hora, tipo_Acionamento, checagem, sentido_Giro, ativacao, acesso_Controlado, versao_Firmware);
            this.parent.RaiseOnConcluidoStatus(this.parent, e);
        }

        /// <summary>
        /// Here data and hora are strings and are passed on without parsing; registro_OK is
        /// forwarded as given, so handlers must check it themselves.
        /// </summary>
        public virtual void RegistroRecolhido(short numero_Relogio, string matricula, string data, string hora, RB2701_RealTime.TipoRegistro status, string funcao, bool registro_OK)
        {
            __RB2701_RT_RegistroRecolhidoEvent e = new __RB2701_RT_RegistroRecolhidoEvent(numero_Relogio, matricula, data, hora, status, funcao, registro_OK);
            this.parent.RaiseOnRegistroRecolhido(this.parent, e);
        }

        public virtual void ConcluidoDataHora(short numero_Relogio)
        {
            __RB2701_RT_ConcluidoDataHoraEvent e = new __RB2701_RT_ConcluidoDataHoraEvent(numero_Relogio);
            this.parent.RaiseOnConcluidoDataHora(this.parent, e);
        }

        public virtual void ConcluidoLiberaUmAcesso(short numero_Relogio)
        {
            __RB2701_RT_ConcluidoLiberaUmAcessoEvent e = new __RB2701_RT_ConcluidoLiberaUmAcessoEvent(numero_Relogio);
            this.parent.RaiseOnConcluidoLiberaUmAcesso(this.parent, e);
        }

        public virtual void ConcluidaAtivacao(short numero_Relogio)
        {
            __RB2701_RT_ConcluidaAtivacaoEvent e = new __RB2701_RT_ConcluidaAtivacaoEvent(numero_Relogio);
            this.parent.RaiseOnConcluidaAtivacao(this.parent, e);
        }

        public virtual void ConcluidaConfiguracao(short numero_Relogio)
        {
            __RB2701_RT_ConcluidaConfiguracaoEvent e = new __RB2701_RT_ConcluidaConfiguracaoEvent(numero_Relogio);
            this.parent.RaiseOnConcluidaConfiguracao(this.parent, e);
        }

        /// <summary>
        /// Here funcao is a byte, while RegistroRecolhido takes it as a string; neither is
        /// converted.
        /// </summary>
        public virtual void ConsultaCracha(short numero_Relogio, string numero_Cracha, RB2701_RealTime.TipoRegistro tipo_Registro, byte funcao, RB2701_RealTime.TipoConsulta tipo_Consulta)
        {
            __RB2701_RT_ConsultaCrachaEvent e = new __RB2701_RT_ConsultaCrachaEvent(numero_Relogio, numero_Cracha, tipo_Registro, funcao, tipo_Consulta);
            this.parent.RaiseOnConsultaCracha(this.parent, e);
        }

        public virtual void ConcluidoAcesso(short numero_Relogio, string numero_Cracha, RB2701_RealTime.TipoRegistro tipo_Registro, RB2701_RealTime.TipoAcesso tipo_Acesso, byte funcao)
        {
            __RB2701_RT_ConcluidoAcessoEvent e = new __RB2701_RT_ConcluidoAcessoEvent(numero_Relogio, numero_Cracha, tipo_Registro, tipo_Acesso, funcao);
            this.parent.RaiseOnConcluidoAcesso(this.parent, e);
        }

        /// <summary>
        /// The last comunicando value is not stored, so repeated identical values each raise their
        /// own event.
        /// </summary>
        public virtual void EstadoComunicacao(short numero_Relogio, bool comunicando)
        {
            __RB2701_RT_EstadoComunicacaoEvent e = new __RB2701_RT_EstadoComunicacaoEvent(numero_Relogio, comunicando);
            this.parent.RaiseOnEstadoComunicacao(this.parent, e);
        }

        public virtual void ConcluidoStatusComunicacao(short numero_Relogio, RB2701_RealTime.EstadoTerminal modo_Terminal, RB2701_RealTime.EstadoBuffer estado_Buffer)
        {
            __RB2701_RT_ConcluidoStatusComunicacaoEvent e = new __RB2701_RT_ConcluidoStatusComunicacaoEvent(numero_Relogio, modo_Terminal, estado_Buffer);
            this.parent.RaiseOnConcluidoStatusComunicacao(this.parent, e);
        }

        /// <summary>
        /// Nothing is thrown or logged here; descricao and numero_Erro reach handlers only through
        /// the parent's RaiseOnError.
        /// </summary>
        public virtual void Error(short numero_Relogio, string descricao, int numero_Erro)
        {
            __RB2701_RT_ErrorEvent e = new __RB2701_RT_ErrorEvent(numero_Relogio, descricao, numero_Erro);
            this.parent.RaiseOnError(this.parent, e);
        }
    }
}

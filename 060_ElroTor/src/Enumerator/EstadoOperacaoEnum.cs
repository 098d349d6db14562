namespace ElroTor.Enumerator
{
    /// <summary>
    /// The Description texts are the state names as shown to users. Members are numbered 0-4 by
    /// declaration order, so reordering them changes the values.
    /// </summary>
    public enum EstadoOperacaoEnum
    {
        /// <summary>
        /// DESBLOQUEADO
        /// </summary>
        [System.ComponentModel.Description("DESBLOQUEADO")]
        Desbloqueado,

        /// <summary>
        /// BLOQUEIO SEFAZ
        /// </summary>

        [System.ComponentModel.Description("BLOQUEIO SEFAZ")]
        BloqueioSefaz,

        /// <summary>
        /// BLOQUEIO CONTRIBUINTE
        /// </summary>
        [System.ComponentModel.Description("BLOQUEIO CONTRIBUINTE")]
        BloqueioContribuinte,

        /// <summary>
        /// BLOQUEIO AUTÔNOMO
        /// </summary>
        [System.ComponentModel.Description("BLOQUEIO AUTÔNOMO")]
        BloqueioAutonomo,

        /// <summary>
        /// BLOQUEIO PARA DESATIVAÇÃO
        /// </summary>
        [System.ComponentModel.Description("BLOQUEIO PARA DESATIVAÇÃO")]
        BloqueioParaAtivacao
    }
}

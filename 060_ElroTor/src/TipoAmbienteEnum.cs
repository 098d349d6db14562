namespace ElroTor
{
    /// <summary>
    /// The default value, 0, is Homologacao.
    /// </summary>
    public enum TipoAmbienteEnum
    {
        /// <summary>
        /// Homologação
        /// </summary>
        Homologacao = 0,
        /// <summary>
        /// Produção
        /// </summary>
        Producao = 1
    }
}

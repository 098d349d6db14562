namespace ElroTor.Enumerator
{
    /// <summary>
    /// Tipo de Contribuição
    /// </summary>
    public enum TipoContribuicaoEnum
    {
        /// <summary>
        /// Explicit values: PIS is 0 and COFINS is 1.
        /// </summary>
        PIS = 0,
        COFINS = 1
    }
}

namespace EmissorEletronico.Enum
{
    /// <summary>
    ///  Tipo de aplicação do NFe: 1-Produção; 2 - Homologação
    /// </summary>
    public enum AmbienteEnum
    {
        /// <summary>
        /// The values 1 and 2 are written directly into tpAmb.
        /// </summary>
        Producao = 1,

        Homologacao = 2
    }
}

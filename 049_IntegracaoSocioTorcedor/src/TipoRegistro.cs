/*
 * Lists three record kinds with no further logic.
 */
#region USINGS


#endregion USINGS

namespace IntegracaoSocioTorcedor
{
    public enum TipoRegistro
    {
        Desconto,
        CancelaItem,
        CancelaCupom
    }
}

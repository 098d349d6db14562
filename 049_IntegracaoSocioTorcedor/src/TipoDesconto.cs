/*
 * Discount kinds: a fixed amount ("V" in the product file) or a percentage.
 */
#region USINGS


#endregion USINGS

namespace IntegracaoSocioTorcedor
{
    public enum TipoDesconto
    {
        Valor,
        Percentual,
    }
}

/*
 * Carries the result of issuing a CF-e: a success flag, its number and its key.
 */
namespace ElroTor
{
    public class RetornoEmissaoCFe
    {
        public bool Sucesso { get; set; }
        public int NumeroCFe { get; set; }
        public string ChaveCFe { get; set; }
    }
}

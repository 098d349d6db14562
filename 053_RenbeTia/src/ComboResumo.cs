/*
 * Holds a count of combos and their total value.
 */
namespace RenbeTia
{
    public class ComboResumo
    {
        public int QtdeCombo { get; set; }
        public decimal ValorCombos { get; set; }
    }
}

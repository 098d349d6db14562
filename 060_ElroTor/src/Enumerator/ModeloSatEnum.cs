/*
 * Identifies SAT device models by fixed values 1 and 2, each member also tagged with a Description
 * string.
 */
namespace ElroTor.Enumerator
{
    public enum ModeloSatEnum
    {
        /// <summary>
        /// Bematech
        /// </summary>
        [System.ComponentModel.Description("BEMATECH")]
        BemaSat = 1,
        /// <summary>
        /// Gertec
        /// </summary>
        [System.ComponentModel.Description("GERSAT")]
        GertecSat = 2
    }
}

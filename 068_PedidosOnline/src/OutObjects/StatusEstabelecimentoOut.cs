/*
 * Establishment status result, reduced to a single boolean Online flag.
 */
namespace PedidosOnline.OutObjects
{
    public class StatusEstabelecimentoOut : BaseOut
    {
        public bool Online { get; set; }
    }
}

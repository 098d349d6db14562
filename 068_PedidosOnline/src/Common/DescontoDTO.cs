/*
 * Describes a discount: amount, reason, operator and customer code.
 */
namespace PedidosOnline.Common
{
    public class DescontoDTO
    {
        public decimal Valor { get; set; }

        public string Motivo { get; set; }

        public string Operador { get; set; }

        public int CodigoCliente { get; set; }
    }
}

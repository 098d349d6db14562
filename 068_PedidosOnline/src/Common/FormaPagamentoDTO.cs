/*
 * One payment line of an order: its type, amount and a reference code.
 */
namespace PedidosOnline.Common
{
    using PedidosOnline.Enum;

    public class FormaPagamentoDTO 
    {
        public TipoFormaPagamentoEnum Tipo { get; set; }

        public decimal Valor { get; set; }

        public int CodigoReferencia { get; set; }
    }
}

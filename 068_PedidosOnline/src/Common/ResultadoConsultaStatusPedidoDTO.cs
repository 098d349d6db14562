namespace PedidosOnline.Common
{
    using PedidosOnline.Enum;
    using System.Collections.Generic;

    /// <summary>
    /// Result of a delivery-order status query: the status plus errors.
    /// </summary>
    public class ResultadoConsultaStatusPedidoDTO
    {
        public StatusPedidoDeliveryEnum Status { get; set; }

        public List<string> Erros { get; set; }
    }
}

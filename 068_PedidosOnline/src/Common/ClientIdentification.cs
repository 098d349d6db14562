/*
 * Plain record of one client connection: establishment code, connection id, IP address and
 * connection time.
 */
using System;

namespace PedidosOnline.Common
{
    public class ClientIdentification
    {
        public String CodigoEstabelecimento { get; set; }
        public String ConnectionId { get; set; }
        public String IP { get; set; }
        public DateTime DataHoraConexao { get; set; }
    }
}

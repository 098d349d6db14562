/*
 * Waiter-call request input for one table number; unlike most other request inputs, it does not
 * derive from BaseIn.
 */
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class SolicitarGarcomCompletedIn : CallbackIn<ResultadoSolicitarGarcomDTO>
    {
    }

    public class SolicitarGarcomIn
    {
        public string CodigoEstabelecimento { get; set; }
        public int CodigoIntegracao { get; set; }
        public int NumeroMesa { get; set; }
    }
}

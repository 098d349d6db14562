/*
 * Employee authentication request input carrying the establishment, integration code and the
 * LoginDTO to be checked.
 */
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Seguranca
{
    public class AutenticarFuncionarioIn : BaseIn
    {
        public string CodigoEstabelecimento { get; set; }
        public int CodigoIntegracao { get; set; }
        public LoginDTO Login { get; set; }
    }
}

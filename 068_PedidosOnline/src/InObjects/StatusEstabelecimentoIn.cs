/*
 * Establishment status query input: an establishment code string and an integer integration code.
 */
namespace PedidosOnline.InObjects
{
    public class StatusEstabelecimentoIn
    {
        public string CodigoEstabelecimento { get; set; }
        public int CodigoIntegracao { get; set; }
    }
}

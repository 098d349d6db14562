/*
 * Four plain flags, all false by default: stock movement, receipt, payables cancellation and
 * customer credit.
 */
namespace EmissorEletronico.Common
{
    public class ConfiguracaoDTO : BaseDTO
    {
        public bool MovimentarEstoque { get; set; }
        public bool RealizarRecebimento { get; set; }
        public bool CancelarContasPagar { get; set; }
        public bool EfetuarCreditoContaCliente { get; set; }

       
    }
}

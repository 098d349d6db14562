/*
 * Holds four on/off flags for stock movement, receipt, payables cancellation and customer account
 * credit.
 */
namespace NFe.Common
{
    public class ConfiguracaoDTO : IBaseDTO
    {
        public bool MovimentarEstoque { get; set; }
        public bool RealizarRecebimento { get; set; }
        public bool CancelarContasPagar { get; set; }
        public bool EfetuarCreditoContaCliente { get; set; }
    }
}

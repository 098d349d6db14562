/*
 * Holds a note type's settings: document type, price choice, operation nature, additional info
 * texts, CST/CSOSN, and CFOPs for taxed, substitution and service items.
 */
namespace NFe.Common
{
    public class ConfiguracaoTipoNotaDTO : IBaseDTO
    {
        public int? TipoDoc { get; set; }
        public short? PrecoAUsar { get; set; }
        public string NaturezaOperacao { get; set; }
        public string InfoAdicionalContribuinte { get; set; }
        public string InfoAdicionalFisco { get; set; }
        public bool? Tributado { get; set; }
        public string CstCsosn { get; set; }
        public bool CSOSN { get; set; }
        public string CFOPTributado { get; set; }
        public string CFOPSubstituicao { get; set; }
        public string CFOPServico { get; set; }
        /// <summary>
        /// Unlike ConfiguracaoDTO, these flags are nullable bool, so null is a third state distinct
        /// from false.
        /// </summary>
        public bool? MovimentarEstoque { get; set; }
        public bool? RealizarRecebimento { get; set; }
        public bool? CancelarContasPagar { get; set; }
        public bool? EfetuarCreditoContaCliente { get; set; }
    }
}

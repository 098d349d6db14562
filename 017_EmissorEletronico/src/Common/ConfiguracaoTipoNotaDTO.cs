/*
 * Configuration for each note type: default texts, tax choice, CFOPs and PIS/COFINS settings. Most
 * flags and codes are nullable, so an unset value stays distinct from false or zero. CSOSN and the
 * two PIS/COFINS rates are not nullable and default to false and 0.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class ConfiguracaoTipoNotaDTO : BaseDTO
    {
        #region Propriedades
        public Int32? TipoDoc { get; set; }
        public Int16? PrecoAUsar { get; set; }
        public String NaturezaOperacao { get; set; }
        public String InfoAdicionalContribuinte { get; set; }
        public String InfoAdicionalFisco { get; set; }

        public Boolean? Tributado { get; set; }
        public String CstCsosn { get; set; }
        public Boolean CSOSN { get; set; }

        public String CFOPTributado { get; set; }
        public String CFOPSubstituicao { get; set; }
        public String CFOPServico { get; set; }

        /// <summary>
        /// Nullable counterparts of the ConfiguracaoDTO switches, so a note type can leave any of
        /// them unset.
        /// </summary>
        public Boolean? MovimentarEstoque { get; set; }
        public Boolean? RealizarRecebimento { get; set; }
        public Boolean? CancelarContasPagar { get; set; }
        public Boolean? EfetuarCreditoContaCliente { get; set; }

        public Int32? Finalidade { get; set; }

        public Boolean? TributadoPISCOFINS { get; set; }
        public String CST_PIS { get; set; }
        public TipoCalculoEnum? TipoCalculoPIS { get; set; }
        public Decimal AliquotaPIS { get; set; }
        public String CST_COFINS { get; set; }
        public TipoCalculoEnum? TipoCalculoCOFINS { get; set; }
        public Decimal AliquotaCOFINS { get; set; }
        #endregion Propriedades

    }
}

/*
 * Describes a CSOSN code used by ICMSSimplesNacionalDTO: its group, whether ICMS data is enabled,
 * how required the credit rate and credit are, and whether the store's credit rate is the default.
 */
using RenroNex;
using EmissorEletronico.Enum;
using RenroNex.Extensions;
using EmissorEletronico.Extensions;


namespace EmissorEletronico.Common.Tributos
{
    public class CsosnDTO : BaseDTO
    {
        public string Codigo { get; set; }
        public string Grupo { get; set; }
        public bool HabilitaDadosICMS { get; set; }
        public ImposicaoEnum ObrigatoriedadeAliquotaCredito { get; set; }
        public ImposicaoEnum ObrigatoriedadeCreditoICMS { get; set; }
        public bool PadraoAliquotaCreditoLoja { get; set; }
    }
}

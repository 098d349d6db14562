/*
 * Plain data carrier for a CSOSN entry, holding code and group text, two flags and two
 * ImposicaoEnum settings for credit rate and ICMS credit.
 */
using System;
using NFe.Enum;

namespace NFe.Common.Tributos
{
    public class CsosnDTO: IBaseDTO
    {
        public String Codigo { get; set; }
        public String Grupo { get; set; }
        public Boolean HabilitaDadosICMS { get; set; }
        public ImposicaoEnum ObrigatoriedadeAliquotaCredito { get; set; }
        public ImposicaoEnum ObrigatoriedadeCreditoICMS { get; set; }
        public Boolean PadraoAliquotaCreditoLoja { get; set; }
    }
}

/*
 * Describes an ICMS CST code used by ICMSRegimeNormalDTO, with origin and digit kept apart,
 * requirement levels for the base, base reduction and rate, an XML tag order, an
 * automatic-calculation setting and a note-base flag.
 */
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Tributos
{
    public class CstDTO : BaseDTO
    {
        public string Codigo { get; set; }
        public string Grupo { get; set; }
        public string Origem { get; set; }
        public string DigitoCST { get; set; }
        public CalculoAutomaticoEnum CalculoAutomatico { get; set; }
        public ImposicaoEnum ObrigatoriedadeBaseCalculo { get; set; }
        public ImposicaoEnum ObrigatoriedadeReducaoBaseCalculo { get; set; }
        public ImposicaoEnum ObrigatoriedadeAliquota { get; set; }
        public OrdemTagXMLEnum OrdemTagXML { get; set; }
        public bool ComporBaseCalculoNota { get; set; }
    }
}

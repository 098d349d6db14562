/*
 * Describes a tax situation code: group, origin, CST digit, automatic calculation mode, base,
 * reduction and rate requirements, XML tag order, and whether it adds to the note's base.
 */
namespace NFe.Common.Tributos
{    
    public class CstDTO : IBaseDTO
    {
        public string Codigo { get; set; }
        public string Grupo { get; set; }
        public string Origem { get; set; }
        public string DigitoCST { get; set; }
        public NFe.Enum.CalculoAutomaticoEnum CalculoAutomatico { get; set; }
        public NFe.Enum.ImposicaoEnum ObrigatoriedadeBaseCalculo { get; set; }
        public NFe.Enum.ImposicaoEnum ObrigatoriedadeReducaoBaseCalculo { get; set; }
        public NFe.Enum.ImposicaoEnum ObrigatoriedadeAliquota { get; set; }
        public NFe.Enum.OrdemTagXMLEnum OrdemTagXML { get; set; }
        public bool ComporBaseCalculoNota { get; set; }
    }
}

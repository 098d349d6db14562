/*
 * Describes a PIS/COFINS tax situation code: description, automatic calculation mode, default
 * calculation type, whether that type is locked, fiscal data requirement and group.
 */
using NFe.Enum;

namespace NFe.Common
{
    public class PisCofinsCstDTO : IBaseDTO
    {
        public string Codigo { get; set; }
        public string Descricao { get; set; }
        public CalculoAutomaticoEnum CalculoAutomatico { get; set; }
        public TipoCalculoEnum? TipoCalculoPadrao { get; set; }
        public bool BloquearTipoCalculo { get; set; }
        public ImposicaoEnum ObrigatoriedadeInformacoesFiscais { get; set; }
        public GrupoPisCofinsEnum Grupo { get; set; }
    }
}

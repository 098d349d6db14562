/*
 * Describes one PIS/COFINS CST code and its rules: automatic calculation, the default and lockable
 * calculation type, required fiscal data and group. PisDTO and CofinsDTO both reference it.
 */
using EmissorEletronico.Enum;


namespace EmissorEletronico.Common
{
    public class PisCofinsCstDTO : BaseDTO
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

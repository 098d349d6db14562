/*
 * Adds a CSOSN rules object, an optional ICMS rate and an optional credit to IcmsDTO.
 */
namespace EmissorEletronico.Common.Tributos
{
    public class ICMSSimplesNacionalDTO : IcmsDTO
    {
        public CsosnDTO CSOSN { get; set; }
        public decimal? AliquotaICMS { get; set; }
        public decimal? Credito { get; set; }
    }
}

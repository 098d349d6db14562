/*
 * Adds a CST rules object to the ICMS fields shared through IcmsDTO.
 */
namespace EmissorEletronico.Common.Tributos
{
    public class ICMSRegimeNormalDTO : IcmsDTO
    {
        public CstDTO CST { get; set; }
    }
}

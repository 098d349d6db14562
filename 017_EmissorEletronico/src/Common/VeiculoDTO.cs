/*
 * Holds a vehicle's plate, state and RNTC for the transport group.
 */
using RenroNex.Extensions;


namespace EmissorEletronico.Common
{
    public class VeiculoDTO : BaseDTO
    {
        public string Placa { get; set; }
        public string UF { get; set; }
        public string RNTC { get; set; }
    }
}

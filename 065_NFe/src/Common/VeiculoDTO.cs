/*
 * Plain data carrier for a vehicle's plate, UF and RNTC strings.
 */
using System;

namespace NFe.Common
{
    public class VeiculoDTO: IBaseDTO
    {
        public String Placa { get; set; }
        public String UF { get; set; }
        public String RNTC { get; set; }
    }
}

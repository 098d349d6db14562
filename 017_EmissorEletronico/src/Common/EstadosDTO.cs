/*
 * Pairs a state's UF code with its descriptive name.
 */
using System;

namespace EmissorEletronico.Common
{
    public class EstadosDTO : BaseDTO
    {
        public String UF { get; set; }
        public String Descricao { get; set; }
    }
}

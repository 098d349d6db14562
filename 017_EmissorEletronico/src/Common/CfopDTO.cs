/*
 * Pairs a CFOP code with its description. ToString returns only Codigo, which is null when no code
 * is set.
 */
using System;

namespace EmissorEletronico.Common
{
    public class CfopDTO : BaseDTO
    {
        public String Codigo { get; set; }
        public String Descricao { get; set; }
        public int Finalidade { get; set; }
        public override String ToString()
        {
            return Codigo;
            
        }
    }
}

/*
 * Holds a CFOP code and description, and converts to text as the code alone.
 */
using System;

namespace NFe.Common
{
    public class CfopDTO : IBaseDTO
    {
        public String Codigo { get; set; }
        public String Descricao { get; set; }

        public override string ToString()
        {
            return Codigo;
        }
    }
}

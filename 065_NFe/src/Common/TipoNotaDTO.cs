/*
 * Pairs a note type's numeric code with its description.
 */
using System;
using NFe.Enum;

namespace NFe.Common
{
    public class TipoNotaDTO : IBaseDTO
    {
        public Int32 Codigo { get; set; }        
        public String Descricao { get; set; }
    }
}

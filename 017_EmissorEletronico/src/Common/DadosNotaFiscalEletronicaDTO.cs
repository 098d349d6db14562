/*
 * Standard invoice header, adding only the optional exit/entry date to the shared fields.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class DadosNotaFiscalEletronicaDTO : BaseDadosNotaFiscalEletronicaDTO
    {
        public DateTime? DataSaidaEntrada { get; set; }
       
    }
}

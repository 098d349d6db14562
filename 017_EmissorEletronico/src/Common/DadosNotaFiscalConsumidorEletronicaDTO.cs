/*
 * Consumer invoice header, adding the contingency entry time and its reason to the shared fields.
 */
using System;

namespace EmissorEletronico.Common
{
    public class DadosNotaFiscalConsumidorEletronicaDTO : BaseDadosNotaFiscalEletronicaDTO
    {
        public DateTime ? DataEntradaContigencia { get; set; }

        public String MotivoContigencia { get; set; }

    }
}

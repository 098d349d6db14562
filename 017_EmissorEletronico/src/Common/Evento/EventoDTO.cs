/*
 * Base for event requests, carrying the IBGE state code and CNPJ.
 */
using System;

namespace EmissorEletronico.Common.Evento
{
    public class EventoDTO : BaseDTO
    {
        public int CodigoIBGEUF { get; set; }

        public String CNPJ { get; set; }
    }
}

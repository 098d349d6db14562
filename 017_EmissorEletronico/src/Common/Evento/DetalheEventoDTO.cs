/*
 * Holds the description, protocol and justification text of a cancellation event.
 */
using System;

namespace EmissorEletronico.Common.Evento
{
    public class DetalheEventoDTO
    {
        public string Descricao { get; set; }

        public string Protocolo { get; set; }

        public String Justificativa { get; set; }
    }
}

/*
 * Cancellation event, adding the key, issue date, event type and details to the inherited state
 * code and CNPJ.
 */
using System;

namespace EmissorEletronico.Common.Evento
{
    public class CancelamentoDTO: EventoDTO
    {
        public String ChaveAcessoCancelamento { get; set; }

        public DateTime DataEmissao { get; set; }

        public int TipoEvento { get; set; }

        public DetalheEventoDTO Detalhes { get; set; }
    }
}

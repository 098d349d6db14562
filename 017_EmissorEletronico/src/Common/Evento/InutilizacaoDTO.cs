/*
 * Request to void a numbering range: environment, year, series, first and last numbers, and
 * justification.
 */
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Evento
{
    public class InutilizacaoDTO : EventoDTO
    {
        public AmbienteEnum Ambiente { get; set; }

        public int Ano { get; set; }

        public string Serie { get; set; }

        public long NumeroNotaInicial { get; set; }

        public long NumeroNotaFinal { get; set; }

        public string Justificativa { get; set; }
    }
}

/*
 * Seven ISS states numbered 1 to 7; the two suspension cases are 6 and 7, and 0 matches none.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum IndicadorDaExigibilidadeDoISSEnum
    {
        Exigivel = 1,
        NaoIncidencia = 2,
        Isencao = 3,
        Exportacao = 4,
        Imunidade = 5,
        ExigibilidadeSuspensaPorDecisaoJudicial = 6,
        ExigibilidadeSuspensaPorProcessoAdministrativo = 7
    }
}

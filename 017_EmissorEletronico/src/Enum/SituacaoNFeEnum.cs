/*
 * Query result of a note: 1 authorised, 2 denied, 3 cancelled; 0 matches no member.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum SituacaoNFeEnum
    {
        [Description("Uso autorizado no momento da consulta")]
        UsoAutorizadoNoMomentoDaConsulta = 1,
        [Description("Uso denegado")]
        UsoDenegado = 2,
        [Description("NF-e cancelada")]
        NFeCancelada = 3
    }
}

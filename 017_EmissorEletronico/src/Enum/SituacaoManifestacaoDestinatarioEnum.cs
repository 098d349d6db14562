/*
 * Recipient manifestation state from 0 (none, the default) to 4; its order differs from
 * ConfirmacaoManifestacaoDestinatarioEnum, so the two cannot be matched by position.
 */
using System;
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum SituacaoManifestacaoDestinatarioEnum
    {
        [Description("Sem Manifestação do Destinatário")]
        SemManifestacaoDoDestinatario = 0,
        [Description("Confirmada Operação")]
        ConfirmadaOperacao = 1,
        [Description("Desconhecida")]
        Desconhecida = 2,
        [Description("Operação não Realizada")]
        OperacaoNaoRealizada = 3,
        [Description("Ciência")]
        Ciencia = 4
    }
}

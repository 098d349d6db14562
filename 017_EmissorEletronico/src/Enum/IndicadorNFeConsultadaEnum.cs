/*
 * Query filter where 0 takes all notes, 1 takes only notes without a manifestation, and 2 adds to
 * 1 the notes that have only ciência.
 */
using System;
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum IndicadorNFeConsultadaEnum
    {
        [Description("Todas")]
        Todas = 0,
        [Description("Somente sem manifestação do destinatário")]
        SomenteSemManifestacaoDoDestinatario = 1,
        [Description("Sem manifestação do destinatário ou com apenas ciência da operação.")]
        SemManifestacaoDoDestinatarioOuComApenasCienciaDaOperacao = 2
    }
}

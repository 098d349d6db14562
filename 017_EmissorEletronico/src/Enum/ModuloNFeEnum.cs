/*
 * Sections of the note data, numbered implicitly 0 to 9 in declaration order, each with a
 * Portuguese Description label.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum ModuloNFeEnum
    {
        [Description("Emitente")]
        Emitente,
        [Description("Dados NFe")]
        DadosNotaFiscalEletronica,
        [Description("Destinatário")]
        Destinatario,
        [Description("Produto")]
        Produto,
        [Description("Transporte")]
        Transporte,
        [Description("Informações Adicionais")]
        InformacoesAdicionais,
        [Description("Notas Fiscais Referenciadas")]
        NotasFiscaisReferenciadas,
        [Description("Configurações")]
        Configuracoes,
        [Description("Cupons Referenciados")]
        CuponsReferenciados,
        [Description("Docs Referenciados")]
        DocsReferenciados
    }
}

/*
 * Describes an electronic fiscal document as a set of settable properties: issuer, note data,
 * recipient, items, transport, additional information, totals and payments, plus identifiers,
 * stock and discount/surcharge values. The two type parameters let each document kind supply its
 * own note-data and recipient types, limited to subclasses of the shared base DTOs.
 */
using System;
using System.Collections.Generic;

namespace EmissorEletronico.Common
{
    public interface IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> 
        where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO where TDestinatario : BaseDestinatarioRemetenteDTO
    {
        TipoNotaDTO TipoNota { get; set; }
        EmitenteDTO Emitente { get; set; }
        TDadosNotaFiscal DadosNotaFiscalEletronica { get; set; }
        TDestinatario DestinatarioRemetente { get; set; }
        List<ItemNotaFiscalEletronicaDTO> Itens { get; set; }
        TransporteDTO Transporte { get; set; }
        InformacaoAdicionalDTO InformacaoAdicional { get; set; }
        TotalDTO Totais { get; set; }
        List<FormaPagamentoDTO> Pagamentos { get; set; }
        Guid GuidNFe { get; set; }
        String ChaveNFe { get; set; }
        String CodigoNumericoNFe { get; set; }
        Int32 DigitoVerificadorNFe { get; set; }
        Boolean EstoqueMovimentado { get; set; }
        Decimal DescontoNota { get; set; }
        Decimal AcrescimoNota { get; set; }
    }
}

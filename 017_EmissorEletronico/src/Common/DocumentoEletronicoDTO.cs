/*
 * Generic container for a whole electronic note, typed by its header and recipient DTOs, which the
 * constraints restrict to the shared base types. It groups emitter, items, transport, totals,
 * payments and extra information with the access-key parts and the note-level discount and
 * surcharge. Cloning through BaseDTO copies the nested DTO properties but leaves the Itens and
 * Pagamentos lists shared with the original.
 */
using System;
using System.Collections.Generic;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    [Serializable]
    public abstract class DocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> : BaseDTO, IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario>
        where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
        where TDestinatario : BaseDestinatarioRemetenteDTO
    {
        #region Propriedades
        public TipoNotaDTO TipoNota { get; set; }
        public EmitenteDTO Emitente { get; set; }
        public TDadosNotaFiscal DadosNotaFiscalEletronica { get; set; }
        public TDestinatario DestinatarioRemetente { get; set; }
        public List<ItemNotaFiscalEletronicaDTO> Itens { get; set; }
        public TransporteDTO Transporte { get; set; }
        public InformacaoAdicionalDTO InformacaoAdicional { get; set; }
        public TotalDTO Totais { get; set; }
        public List<FormaPagamentoDTO> Pagamentos { get; set; }
        public Guid GuidNFe { get; set; }
        public String ChaveNFe { get; set; }
        public String CodigoNumericoNFe { get; set; }
        public int DigitoVerificadorNFe { get; set; }
        public bool EstoqueMovimentado { get; set; }
        public Decimal DescontoNota { get; set; }
        public Decimal AcrescimoNota { get; set; }
        public Guid GuidVenda { get; set; }
        #endregion Propriedades
    }
}

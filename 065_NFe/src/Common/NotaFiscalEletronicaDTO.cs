/*
 * Aggregates a whole note: type, emitter, header, recipient, items, transport, extra info,
 * settings, referenced documents, totals, payment and key data. Clone, inherited from IBaseDTO,
 * clones the child DTOs. Itens and DocumentosReferenciado are List instances, which are not
 * ICloneable, so a clone shares them with the source.
 */
using System;
using System.Collections.Generic;
using NFe.Common.Tributos;

namespace NFe.Common
{
	public class NotaFiscalEletronicaDTO : IBaseDTO
	{
		// Documento
		public TipoNotaDTO TipoNota { get; set; }
		public EmitenteDTO Emitente { get; set; }
		public DadosNotaFiscalEletronicaDTO DadosNotaFiscalEletronica { get; set; }
		public DestinatarioRemetenteDTO DestinatarioRemetente { get; set; }
		public List<ItemNotaFiscalEletronicaDTO> Itens { get; set; }
		public TransporteDTO Transporte { get; set; }
		public InformacaoAdicionalDTO InformacaoAdicional { get; set; }
		public ConfiguracaoDTO Configuracao { get; set; }
		/// <summary>
		/// Holds both CupomReferenciadoDTO and NFReferenciadaDTO through their shared interface.
		/// </summary>
		public List<IDocumentoReferenciadoDTO> DocumentosReferenciado { get; set; }

		// Total
		public TotalDTO Totais { get; set; }
		public PagamentoDTO Pagamento { get; set; }

		// Chave
		public Guid GuidNFe { get; set; }
		public string ChaveNFe { get; set; }
		public string CodigoNumericoNFe { get; set; }
		public int DigitoVerificadorNFe { get; set; }		
        public bool EstoqueMovimentado { get; set; }
        public Guid? GuidVenda { get; set; }
	}
}

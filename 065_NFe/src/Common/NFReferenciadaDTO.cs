/*
 * Describes another note referenced by this one: type, operation, emission, emitter, access key,
 * number, series, model and date. Every enum is nullable, and each ...Descricao is computed from
 * its enum on every read through GetEnumDescription.
 */
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Common
{    
	public class NFReferenciadaDTO : IBaseDTO, IDocumentoReferenciadoDTO
	{
		public TipoNfReferenciadaEnum? Tipo { get; set; }
		public string TipoDescricao { get { return Tipo.GetEnumDescription(); } }
		public TipoOperacaoEnum? Operacao { get; set; }
		public string OperacaoDescricao { get { return Operacao.GetEnumDescription(); } }
		public TipoEmissaoEnum? Emissao { get; set; }
		public string EmissaoDescricao { get { return Emissao.GetEnumDescription(); } }
		public EmitenteDTO Emitente { get; set; }
		public string ChaveAcesso { get; set; }
		public long? Numero { get; set; }
		/// <summary>
		/// Serie is an int here, while DevolucaoDTO and DadosNotaFiscalEletronicaDTO keep the
		/// series as a string.
		/// </summary>
		public int Serie { get; set; }
		public ModeloNotaFiscalEletronicaEnum? Modelo { get; set; }
		public string ModeloDescricao { get { return Modelo.GetEnumDescription(); } }
		public System.DateTime? DataEmissao { get; set; }
	}
}

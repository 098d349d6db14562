/*
 * Describes the document being returned: number, date, model, operation, series, emission type,
 * emitter, access key and operation nature. Each ...Descricao property is recomputed from its enum
 * on every read, and these enums are non-nullable, unlike those in NFReferenciadaDTO.
 */
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Common
{
	public class DevolucaoDTO : IBaseDTO
	{
		public long Numero { get; set; }
		public System.DateTime DataEmissao { get; set; }
		public ModeloNotaFiscalEletronicaEnum Modelo { get; set; }
		public string ModeloDescricao { get { return Modelo.GetEnumDescription(); } }
		public TipoOperacaoEnum Operacao { get; set; }
		public string OperacaoDescricao { get { return Operacao.GetEnumDescription(); } }
		public string Serie { get; set; }
		public TipoEmissaoEnum Emissao { get; set; }
		public string EmissaoDescricao { get { return Emissao.GetEnumDescription(); } }
		public EmitenteDTO Emitente { get; set; }
		public string ChaveAcesso { get; set; }
		public string NaturezaOperacao { get; set; }
	}
}

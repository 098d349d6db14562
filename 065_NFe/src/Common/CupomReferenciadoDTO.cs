/*
 * Describes a fiscal coupon referenced by a note: ECF number, cash register, COO, serial, model,
 * date, emission type and emitter.
 */
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Common
{
	public class CupomReferenciadoDTO : IBaseDTO, IDocumentoReferenciadoDTO
	{
		public int NumeroECF { get; set; }
		public int CaixaECF { get; set; }
		public long NumeroCOO { get; set; }
		public string NumeroSerieECF { get; set; }
		public ModeloNotaFiscalEletronicaEnum? Modelo { get; set; }
		public string ModeloDescricao { get { return Modelo.GetEnumDescription(); } }
		public System.DateTime? DataEmissao { get; set; }
		public TipoEmissaoEnum? Emissao { get; set; }
		/// <summary>
		/// Unlike ModeloDescricao, this is a stored string and is not derived from Emissao.
		/// </summary>
		public string EmissaoDescricao { get; set; }
		public EmitenteDTO Emitente { get; set; }
	}
}

/*
 * Holds a note's header data: regime, operation nature, series, number, issue and exit/entry
 * dates, document type, and a DevolucaoDTO.
 */
using NFe.Enum;

namespace NFe.Common
{
	public class DadosNotaFiscalEletronicaDTO : IBaseDTO
	{
		public RegimeEnum? Regime { get; set; }
		public string NaturezaOperacao { get; set; }
		public string Serie { get; set; }
		public int NumeroNotaFiscalEletronica { get; set; }
		public System.DateTime? DataEmissao { get; set; }
		public System.DateTime? DataSaidaEntrada { get; set; }
		public TipoDocumentoEnum? TipoDocumento { get; set; }
		public DevolucaoDTO Devolucao { get; set; }
	}
}

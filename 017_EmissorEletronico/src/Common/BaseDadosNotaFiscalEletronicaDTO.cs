/*
 * Holds the header fields shared by the standard and consumer invoice data DTOs. Cloning through
 * BaseDTO also copies the nested Devolucao. The nullable Regime, DataEmissao and TipoDocumento
 * keep "not informed" distinct from a default value.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    [Serializable]
    public abstract class BaseDadosNotaFiscalEletronicaDTO : BaseDTO
    {
        public TipoEmissaoNota TipoEmissao { get; set; }

        public RegimeEnum? Regime { get; set; }

        public string NaturezaOperacao { get; set; }

        public DateTime? DataEmissao { get; set; }

        public String Serie { get; set; }

        public int NumeroNotaFiscalEletronica { get; set; }

        public TipoDocumentoEnum? TipoDocumento { get; set; }

        public DevolucaoDTO Devolucao { get; set; }

        public String VersaoProduto { get; set; }

        public IdentificacaoLocalDestinoEnum IdentificacaoLocalDestino { get; set; }

        public IndicadorPresencialEnum IndicadorPresencial { get; set; }

        public IndicadorOperacaoCosumidorFinalEnum IndicadorOperacaoCosumidorFinal { get; set; }

        public FinalidadeEnum Finalidade { get; set; }
    }
}

/*
 * Plain data holder with no logic. It carries a file name in several forms, store and register
 * identifiers, a date, counters and a period, a SituacaoEnum status with its reason text, and two
 * flags. Every member is a freely settable auto-property.
 */
using System;

namespace ImportadorFechamentoCaixa
{
    public class FechamentoDTO
    {
        public string NomeArquivoCompleto { get; set; }
        public string NomeArquivo { get; set; }
        public string NomeArquivoZip { get; set; }
        public string NomeArquivoMDB { get; set; }
        public string Loja { get; set; }
        public int NumeroCaixa { get; set; }
        public DateTime DataFechamento { get; set; }
        public int NumeroFechamento { get; set; }
        public int Periodo { get; set; }
        public string ProdutosVendidos { get; set; }
        public SituacaoEnum Situacao { get; set; }
        public string MotivoSituacao { get; set; }
        public bool Complementar { get; set; }
        public bool MoveuDadosDefinitivo { get; set; }
    }
}

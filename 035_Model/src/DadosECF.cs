using System;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;


namespace Model
{
    /// <summary>
    /// Classe usada para a carga das informações contidas em um ECF
    /// </summary>
    [Serializable]
    public class DadosECF
    {
        /// <summary>
        /// Serial do ECF
        /// </summary>
        public string NumSerieECF { get; set; }
        /// <summary>
        /// CCF do ECF
        /// </summary>
        public string CCF { get; set; }
        /// <summary>
        /// COO do ECF
        /// </summary>
        public string COO { get; set; }
        /// <summary>
        /// Data do Movimento
        /// </summary>
        public string DataMovimento { get; set; }
        /// <summary>
        /// Contador de Caixa
        /// </summary>
        public int NumCaixa { get; set; }
        public int NumLoja { get; set; }
        public int NumLojaCliente { get; set; }
        /// <summary>
        /// Número ECF
        /// </summary>
        public string NumeroEcf { get; set; }
        public bool IsCupomFiscal { get; set; }
        public bool IsGNF { get; set; }
        public bool IsGRG { get; set; }
        public bool IsCDC { get; set; }
        public string SimboloReferente { get; set; }
        public bool IsSangria { get; set; }
        public bool IsSuprimento { get; set; }
        public bool IsPED { get; set; }
        public bool IsCNFM { get; set; }
        private string _dataHoraEmissao;

        public DadosECF()
        {
            // Defaults come from configuration; a non-numeric CaixaNumero or NumeroLojaIni makes
            // the constructor throw FormatException.
            NumCaixa = Convert.ToInt32(Config.CaixaNumero);
            NumLoja = Convert.ToInt32(Config.NumeroLojaIni);
            NumeroEcf = Config.Config_Perifericos_Numero_ECF;
            // The client store number starts equal to the store number and is changed only by
            // callers.
            NumLojaCliente = NumLoja;
        }

        public bool IsEmitido { get; set; }

        public bool IsNFe { get; set; }

        /// <summary>
        /// Setting the issue date/time also derives DataMovimento as the short date in the current
        /// culture.
        /// </summary>
        public string DataHoraEmissao
        {
            get { return _dataHoraEmissao; }
            set
            {
                _dataHoraEmissao = value;
                // A null value becomes DateTime.MinValue's date; text that cannot be parsed throws
                // FormatException.
                DataMovimento = Convert.ToDateTime(_dataHoraEmissao).ToShortDateString();
            }
        }
    }
}

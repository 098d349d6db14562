using System;


namespace Model
{
    /// <summary>
    /// Classe que guarda a informação de emissão de Mapas Resumos ( MAPA RESUMO )
    /// </summary>
    [Serializable]
    public class MapaResumo
    {
        /// <summary>
        ///  Número do CRZ inicial referente ao Z inicial emitido
        /// </summary>
        public int CRZ { get; set; }
        /// <summary>
        /// Número do CRO inicial referente ao Z inicial emitido
        /// </summary>
        public int CRO { get; set; }
        /// <summary>
        /// Número do COO inicial referente ao Z inicial emitido
        /// </summary>
        public int COO { get; set; }
        /// <summary>
        /// Gross sales and grand total read together with the CRZ, CRO and COO counters for the
        /// summary map.
        /// </summary>
        public decimal VendaBruta { get; set; }
        public decimal GrandeTotal { get; set; }
    }
}

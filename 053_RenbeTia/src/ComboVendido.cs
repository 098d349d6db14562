/*
 * Represents one sold combo as ComboDAL writes it to [CombosVendidos Local], along with the items
 * that make it up.
 */
using System;
using System.Collections.Generic;

namespace RenbeTia
{
    public class ComboVendido
    {
        public Guid ID { get; set;}
        public int ControleCombo { get; set; }
        public int NumLoja { get; set; }
        public string NumSerieECF { get; set; }
        public int COO { get; set; }
        public bool CupomFiscal { get; set; }
        public bool NFe { get; set; }
        public bool PED { get; set; }
        public bool CNFM { get; set; }
        /// <summary>
        /// Kept as text and passed to Converters.crtdtHora when the row is written.
        /// </summary>
        public string DataVenda { get; set; }
        public int CodigoCombo { get; set; }
        public string DescricaoCombo { get; set; }
        public decimal ValorDesconto { get; set; }
        public string NomeCaixa { get; set; }
        public int NumCaixa { get; set; }
        public string Setor { get; set; }
        public Guid GuidVenda { get; set; }
        /// <summary>
        /// The constructor creates an empty list, so the property is not null after construction.
        /// ComboDAL inserts one item row per entry.
        /// </summary>
        public List<CombosVendidosItem> Itens{ get; set; }

        public ComboVendido()
        {
            Itens = new List<CombosVendidosItem>();
        }


        /// <summary>
        /// AtualizarCooGecf selects rows by store and NSU, then sets NSU to 0.
        /// </summary>
        public int NSU { get; set; }
    }
}

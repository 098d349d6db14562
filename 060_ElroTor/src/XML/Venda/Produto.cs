/*
 * Maps one sale item to the CFe item XML through XmlSerializer attributes: product codes and
 * description, commercial quantity and unit price, values, discounts, surcharges and their
 * subtotal shares, plus optional free-text fiscal notes.
 */
using System.Collections.Generic;
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    public class Produto
    {
        #region Propriedades

        [XmlElement("cProd")]
        public string CodigoProduto { get; set; }
        [XmlElement("cEAN")]
        public string EAN { get; set; }
        [XmlElement("xProd")]
        public string DescricaoProduto { get; set; }
        [XmlElement("NCM")]
        public string NCM { get; set; }
        [XmlElement("CFOP")]
        public string CFOP { get; set; }
        [XmlElement("uCom")]
        public string UnidadeComercial { get; set; }
        /// <summary>
        /// Decimal properties are value types, so each is always written, as 0 when unset, while
        /// null strings are left out.
        /// </summary>
        [XmlElement("qCom")]
        public decimal QuantidadeComercial { get; set; }
        [XmlElement("vUnCom")]
        public decimal ValorUnitarioComercializacao { get; set; }
        [XmlElement("vProd")]
        public decimal ValorBrutoProdutos { get; set; }
        [XmlElement("indRegra")]
        public string RegraCalculo { get; set; }
        [XmlElement("vDesc")]
        public decimal ValorDescontoSobreItem { get; set; }
        [XmlElement("vOutro")]
        public decimal ValorAcrescimoSobreItem { get; set; }
        [XmlElement("vItem")]
        public decimal ValorLiquidoItem { get; set; }
        [XmlElement("vRatDesc")]
        public decimal ValorRateioDescontoSobreSubtotal { get; set; }
        [XmlElement("vRatAcr")]
        public decimal ValorRateioAcrescimoSobreSubtotal { get; set; }
        /// <summary>
        /// With XmlElement on a list, each entry becomes its own obsFiscoDet element with no
        /// wrapper, and a null list writes none.
        /// </summary>
        [XmlElement("obsFiscoDet")]
        public List<UsoLivreFisco> ObsFiscoDet { get; set; }


        #endregion

        
    }

    public class UsoLivreFisco
    {
        /// <summary>
        /// Written as an attribute on obsFiscoDet, while the text is a child element.
        /// </summary>
        [XmlAttribute("xCampoDet")]
        public string IdentificacaoCampo { get; set; }
        [XmlElement("xTextoDet")]
        public string ConteudoCampo { get; set; }
    }
}

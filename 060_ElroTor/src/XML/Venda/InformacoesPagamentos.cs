using System.Collections.Generic;
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Payments of the sale (pgto): one MP element per payment method; the device adds the change
    /// (vTroco) to the authorised CF-e.
    /// </summary>
    public class InformacoesPagamentos
    {
        [XmlElement("MP")]
        public List<MeioPagamento> MeiosPagamentos { get; set; }
        [XmlElement("vTroco")]
        public decimal ValorTroco { get; set; }
        public bool ShouldSerializeValorTroco() { return ValorTroco != 0; }
    }

    /// <summary>
    /// Additional information (infAdic): the taxpayer's free text printed on the extract.
    /// </summary>
    public class InformacoesAdicionais
    {
        [XmlElement("infCpl")]
        public string InformacoesComplementares { get; set; }
    }
}

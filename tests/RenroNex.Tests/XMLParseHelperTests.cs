using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using RenroNex.Helpers;
using Xunit;

namespace RenroNex.Tests
{
    public class Pedido
    {
        [XmlAttribute("id")]
        public int Id { get; set; }
        [XmlElement("cliente")]
        public string Cliente { get; set; }
        public decimal Total { get; set; }
        public DateTime Data { get; set; }
        public bool Pago { get; set; }
        public List<ItemPedido> Itens { get; set; }
    }

    public class ItemPedido
    {
        public string Nome { get; set; }
        public int Quantidade { get; set; }
    }

    public class XMLParseHelperTests
    {
        // An object to XML and back, also from base64
        [Fact]
        public void ObjetoViraXmlEVolta()
        {
            var pedido = new Pedido { Id = 7, Cliente = "Ana", Total = 12.5m, Data = new DateTime(2024, 1, 31, 10, 20, 30), Pago = true,
                Itens = new List<ItemPedido> { new ItemPedido { Nome = "Suco", Quantidade = 2 } } };

            string xml = XMLParseHelper.ConverterObjectParaXML(pedido);
            Assert.Contains("id=\"7\"", xml);
            Assert.Contains("<cliente>Ana</cliente>", xml);

            Pedido lido = XMLParseHelper.ConverterXMLParaObject<Pedido>(new MemoryStream(Encoding.UTF8.GetBytes(xml)));
            Assert.Equal("Ana", lido.Cliente);
            Assert.Equal(12.5m, lido.Total);
            Assert.Equal("Suco", lido.Itens[0].Nome);

            lido = XMLParseHelper.ConverterXMLBase64ParaObject<Pedido>(Convert.ToBase64String(Encoding.UTF8.GetBytes(xml)));
            Assert.Equal(pedido.Data, lido.Data);
        }

        // The safe read of a node found by its name
        [Fact]
        public void LeituraSeguraPreenchePorNomeDeElementoAtributoELista()
        {
            var doc = new XmlDocument();
            doc.LoadXml("<retorno><status>0</status><dados><Pedido id=\"9\" extra=\"x\"><cliente>Rui</cliente><Total>1234.56</Total>"
                + "<Data>2024-02-29</Data><Pago>1</Pago><Desconhecido>z</Desconhecido>"
                + "<Itens><ItemPedido><Nome>Agua</Nome><Quantidade>3</Quantidade></ItemPedido><ItemPedido><Nome>Pao</Nome><Quantidade>1</Quantidade></ItemPedido></Itens>"
                + "</Pedido></dados></retorno>");

            XmlNode no = XMLParseHelper.FindNodeByName(doc.DocumentElement, "Pedido");
            Pedido pedido = XMLParseHelper.ConverterXMLParaObjectSafe<Pedido>(no);

            Assert.Equal(9, pedido.Id);
            Assert.Equal("Rui", pedido.Cliente);
            Assert.Equal(1234.56m, pedido.Total);
            Assert.Equal(new DateTime(2024, 2, 29), pedido.Data);
            Assert.True(pedido.Pago);
            Assert.Equal(2, pedido.Itens.Count);
            Assert.Equal("Pao", pedido.Itens[1].Nome);
            Assert.Equal(3, pedido.Itens[0].Quantidade);

            Assert.Null(XMLParseHelper.FindNodeByName(doc.DocumentElement, "retorno"));
            Assert.Null(XMLParseHelper.ConverterXMLBase64ParaObjectSafe<Pedido>(" "));
        }

        // The safe read of a whole document, which begins with its XML declaration
        [Fact]
        public void LeituraSeguraDeDocumentoComDeclaracao()
        {
            string xml = "<?xml version=\"1.0\" encoding=\"utf-8\"?><Pedido id=\"9\"><cliente>Rui</cliente><Pago>true</Pago></Pedido>";

            Pedido pedido = XMLParseHelper.ConverterXMLBase64ParaObjectSafe<Pedido>(Convert.ToBase64String(Encoding.UTF8.GetBytes(xml)));

            Assert.Equal(9, pedido.Id);
            Assert.Equal("Rui", pedido.Cliente);
            Assert.True(pedido.Pago);
        }
    }
}

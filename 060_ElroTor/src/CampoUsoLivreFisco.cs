/*
 * Maps one free-use field for XML serialization. The field identifier is written as the xCampo
 * attribute, and its text content is written as the xTexto child element.
 */
using RenroNex.Extensions;
using RenroNex.Helpers;
using System.Xml.Serialization;
using System.Xml.Schema;

namespace ElroTor
{
	public class CampoUsoLivreFisco
	{
		public CampoUsoLivreFisco()
		{
		}

		[XmlAttribute("xCampo")]
		public string IdentificacaoCampo
		{
			get { return _identificacaoCampo; }
			set { _identificacaoCampo = value; }
		}

		[XmlElement("xTexto")]
		public string ConteudoCampo
		{
			get { return _conteudoCampo; }
			set { _conteudoCampo = value; }
		}


		private string _identificacaoCampo;
		private string _conteudoCampo;
	}
}

/*
 * Groups the five PIS variants of an item, each bound to its own element: PISAliq, PISQtde, PISNT,
 * PISSN and PISOutr. Nothing here keeps the variants exclusive of one another. XmlSerializer omits
 * any variant left null, so the output shows exactly which properties were filled.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PIS
	{
		private PisTributadoPelaAliquota _pisAliq;

		private PisTributadoPorQuantidade _pisQtde;

		private PisNaoTributado _pisNT;

		private PisSimplesNacional _pisSN;

		private PisOutrasOperacoes _pisOutros;

		/// <summary>
		/// Every variant type here derives from PisBase, so each one carries its own CST element.
		/// </summary>
		[System.Xml.Serialization.XmlElement("PISAliq")]
		public PisTributadoPelaAliquota PisAliq
		{
			get
			{
				return this._pisAliq;
			}
			set
			{
				this._pisAliq = value;
			}
		}

		[System.Xml.Serialization.XmlElement("PISQtde")]
		public PisTributadoPorQuantidade PisQtde
		{
			get
			{
				return this._pisQtde;
			}
			set
			{
				this._pisQtde = value;
			}
		}

		[System.Xml.Serialization.XmlElement("PISNT")]
		public PisNaoTributado PisNT
		{
			get
			{
				return this._pisNT;
			}
			set
			{
				this._pisNT = value;
			}
		}

		[System.Xml.Serialization.XmlElement("PISSN")]
		public PisSimplesNacional PisSN
		{
			get
			{
				return this._pisSN;
			}
			set
			{
				this._pisSN = value;
			}
		}

		[System.Xml.Serialization.XmlElement("PISOutr")]
		public PisOutrasOperacoes PisOutros
		{
			get
			{
				return this._pisOutros;
			}
			set
			{
				this._pisOutros = value;
			}
		}
	}
}

/*
 * Holds both the rate-based and the quantity-based PIS fields next to the inherited CST: base vBC
 * with percentage pPIS, and quantity qBCProd with per-unit value vAliqProd. The result vPIS is
 * stored as assigned and is not computed from the other fields. As decimals, all five fields are
 * always serialized, and unset ones appear as 0.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisOutrasOperacoes : PisBase
	{
		private decimal _valorBaseCalculo;

		private decimal _aliquotaPisPercetual;

		private decimal _qtdeVendida;

		private decimal _aliquotaPisValor;

		private decimal _valorPis;

		[System.Xml.Serialization.XmlElement("vBC")]
		public decimal ValorBaseCalculo
		{
			get
			{
				return this._valorBaseCalculo;
			}
			set
			{
				this._valorBaseCalculo = value;
			}
		}

		[System.Xml.Serialization.XmlElement("pPIS")]
		public decimal AliquotaPisPercetual
		{
			get
			{
				return this._aliquotaPisPercetual;
			}
			set
			{
				this._aliquotaPisPercetual = value;
			}
		}

		[System.Xml.Serialization.XmlElement("qBCProd")]
		public decimal QtdeVendida
		{
			get
			{
				return this._qtdeVendida;
			}
			set
			{
				this._qtdeVendida = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vAliqProd")]
		public decimal AliquotaPisValor
		{
			get
			{
				return this._aliquotaPisValor;
			}
			set
			{
				this._aliquotaPisValor = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vPIS")]
		public decimal ValorPis
		{
			get
			{
				return this._valorPis;
			}
			set
			{
				this._valorPis = value;
			}
		}
	}
}

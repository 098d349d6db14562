/*
 * Quantity-based PIS variant holding sold quantity qBCProd, amount per unit vAliqProd and tax
 * vPIS, plus the inherited CST. No property multiplies quantity by unit amount, so vPIS holds
 * whatever is assigned, and unset decimals serialize as 0.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisTributadoPorQuantidade : PisBase
	{
		private decimal _qtdeVendida;

		private decimal _aliquotaPisValor;

		private decimal _valorPis;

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

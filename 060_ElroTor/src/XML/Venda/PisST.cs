/*
 * Holds PIS ST values under the same element names as the other PIS variants: vBC, pPIS, qBCProd,
 * vAliqProd and vPIS. It does not derive from PisBase, so it has no CST, and none of the
 * properties of PIS refers to it. Each property only wraps its field, so vPIS is stored rather
 * than derived, and unset decimals serialize as 0.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisST
	{
		private decimal _valorBaseCalculo;

		private decimal _aliquotaPisSTPercentual;

		private decimal _qtdeVendida;

		private decimal _aliquotaPisSTValor;

		private decimal _valorPisST;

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
		public decimal AliquotaPisSTPercentual
		{
			get
			{
				return this._aliquotaPisSTPercentual;
			}
			set
			{
				this._aliquotaPisSTPercentual = value;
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
		public decimal AliquotaPisSTValor
		{
			get
			{
				return this._aliquotaPisSTValor;
			}
			set
			{
				this._aliquotaPisSTValor = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vPIS")]
		public decimal ValorPisST
		{
			get
			{
				return this._valorPisST;
			}
			set
			{
				this._valorPisST = value;
			}
		}
	}
}

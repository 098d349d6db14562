/*
 * Rate-based PIS variant holding base vBC, percentage pPIS and amount vPIS beside the inherited
 * CST. The amount is stored exactly as assigned, so the caller must keep it consistent with base
 * times percentage. Unset decimals serialize as 0.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisTributadoPelaAliquota : PisBase
	{
		private decimal _valorBaseCalculo;

		private decimal _aliquotaPisPercentual;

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
		public decimal AliquotaPisPercentual
		{
			get
			{
				return this._aliquotaPisPercentual;
			}
			set
			{
				this._aliquotaPisPercentual = value;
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

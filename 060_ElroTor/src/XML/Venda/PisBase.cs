/*
 * Supplies the CST string, written as element CST, that each class deriving from it inherits.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisBase
	{
		private string _cst;

		[System.Xml.Serialization.XmlElement("CST")]
		public string CST
		{
			get
			{
				return this._cst;
			}
			set
			{
				this._cst = value;
			}
		}
	}
}

/*
 * Carries the ISSQN tax values of a sale item for XML serialization, with each public property
 * wrapping one private field and mapped by XmlElement to a short element name such as vBC or
 * cMunFG. Nothing here computes or checks the values, so base, rate and tax amount must be set
 * consistently by the caller. Under XmlSerializer the decimal and int properties are always
 * written, as 0 when unset, while string properties left null are left out.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class ISSQN
	{
		private decimal _valorDeducoesISSQN;

		private decimal _valorBaseCalculoISSQN;

		private decimal _aliquotaISSQN;

		private decimal _valorISSQN;

		private int _codigoMunicipioFatoGeradorISSQN;

		private string _itemListaServicos;

		private string _codigoTributacaoISSQNMunicipio;

		private string _naturezaOperacao;

		private int _indicadorIcentivoFiscalISSQN;

		/// <summary>
		/// The deductions are stored apart from vBC, and no property subtracts them from the base.
		/// </summary>
		[System.Xml.Serialization.XmlElement("vDeducISSQN")]
		public decimal ValorDeducoesISSQN
		{
			get
			{
				return this._valorDeducoesISSQN;
			}
			set
			{
				this._valorDeducoesISSQN = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vBC")]
		public decimal ValorBaseCalculoISSQN
		{
			get
			{
				return this._valorBaseCalculoISSQN;
			}
			set
			{
				this._valorBaseCalculoISSQN = value;
			}
		}

		/// <summary>
		/// The rate is kept exactly as assigned, and nothing converts between a percentage and a
		/// fraction.
		/// </summary>
		[System.Xml.Serialization.XmlElement("vAliq")]
		public decimal AliquotaISSQN
		{
			get
			{
				return this._aliquotaISSQN;
			}
			set
			{
				this._aliquotaISSQN = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vISSQN")]
		public decimal ValorISSQN
		{
			get
			{
				return this._valorISSQN;
			}
			set
			{
				this._valorISSQN = value;
			}
		}

		/// <summary>
		/// This is stored as an int, so leading zeros in a code are lost when it is serialized.
		/// </summary>
		[System.Xml.Serialization.XmlElement("cMunFG")]
		public int CodigoMunicipioFatoGeradorISSQN
		{
			get
			{
				return this._codigoMunicipioFatoGeradorISSQN;
			}
			set
			{
				this._codigoMunicipioFatoGeradorISSQN = value;
			}
		}

		[System.Xml.Serialization.XmlElement("cListServ")]
		public string ItemListaServicos
		{
			get
			{
				return this._itemListaServicos;
			}
			set
			{
				this._itemListaServicos = value;
			}
		}

		[System.Xml.Serialization.XmlElement("cServTribMun")]
		public string CodigoTributacaoISSQNMunicipio
		{
			get
			{
				return this._codigoTributacaoISSQNMunicipio;
			}
			set
			{
				this._codigoTributacaoISSQNMunicipio = value;
			}
		}

		[System.Xml.Serialization.XmlElement("cNatOp")]
		public string NaturezaOperacao
		{
			get
			{
				return this._naturezaOperacao;
			}
			set
			{
				this._naturezaOperacao = value;
			}
		}

		/// <summary>
		/// The int is written as a plain number, and its allowed values are not enforced here.
		/// </summary>
		[System.Xml.Serialization.XmlElement("indIncFisc")]
		public int IndicadorIcentivoFiscalISSQN
		{
			get
			{
				return this._indicadorIcentivoFiscalISSQN;
			}
			set
			{
				this._indicadorIcentivoFiscalISSQN = value;
			}
		}
	}
}

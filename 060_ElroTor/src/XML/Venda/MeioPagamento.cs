/*
 * Describes one payment method of a sale as serializable cMP (code), vMP (amount) and cAdmC (card
 * acquirer) elements. Each instance also builds its own private code-to-description table in the
 * constructor, which the two lookup methods read in opposite directions. The table has no public
 * property, so XmlSerializer does not write it.
 */
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class MeioPagamento
	{
		private Dictionary<string, string> _descricaoMeiosPagamentos;

		private string _codigoMeioPagamento;

		private decimal _valorMeioPagamento;

		private string _credenciadoraCartaoCreditodebito;

		[System.Xml.Serialization.XmlElement("cMP")]
		public string CodigoMeioPagamento
		{
			get
			{
				return this._codigoMeioPagamento;
			}
			set
			{
				this._codigoMeioPagamento = value;
			}
		}

		[System.Xml.Serialization.XmlElement("vMP")]
		public decimal ValorMeioPagamento
		{
			get
			{
				return this._valorMeioPagamento;
			}
			set
			{
				this._valorMeioPagamento = value;
			}
		}

		[System.Xml.Serialization.XmlElement("cAdmC")]
		public string CredenciadoraCartaoCreditodebito
		{
			get
			{
				return this._credenciadoraCartaoCreditodebito;
			}
			set
			{
				this._credenciadoraCartaoCreditodebito = value;
			}
		}

		/// <summary>
		/// Looks up the description for a code, for example "03" gives "Cartao de Credito". An
		/// unknown code gives an empty string, and a null code makes ContainsKey throw.
		/// </summary>
		public string ObterDescricaoMeioPagamentoPorCodigo(string codigo)
		{
			string result;
			if (this._descricaoMeiosPagamentos.ContainsKey(codigo))
			{
				result = this._descricaoMeiosPagamentos[codigo];
			}
			else
			{
				result = "";
			}
			return result;
		}

		/// <summary>
		/// This reverse lookup scans the values with an exact, case-sensitive match, for example
		/// "Cheque" gives "02". Because every description in the table is distinct, at most one
		/// pair matches, and an unmatched description gives an empty string.
		/// </summary>
		public string ObterCodigoMeioPagamentoPorDescricao(string descricao)
		{
			string key;
			if (this._descricaoMeiosPagamentos.ContainsValue(descricao))
			{
				key = (from x in this._descricaoMeiosPagamentos
				where x.Value == descricao
				select x).FirstOrDefault<KeyValuePair<string, string>>().Key;
			}
			else
			{
				key = "";
			}
			return key;
		}

		/// <summary>
		/// The codes must stay unique, because Add throws on a duplicate key. Codes 06–09 and 14–98
		/// are absent, so lookups for them return empty strings.
		/// </summary>
		public MeioPagamento()
		{
			this._descricaoMeiosPagamentos = new Dictionary<string, string>();
			this._descricaoMeiosPagamentos.Add("01", "Dinheiro");
			this._descricaoMeiosPagamentos.Add("02", "Cheque");
			this._descricaoMeiosPagamentos.Add("03", "Cartao de Credito");
			this._descricaoMeiosPagamentos.Add("04", "Cartao de Debito");
			this._descricaoMeiosPagamentos.Add("05", "Credito Loja");
			this._descricaoMeiosPagamentos.Add("10", "Vale Alimentacao");
			this._descricaoMeiosPagamentos.Add("11", "Vale Refeicao");
			this._descricaoMeiosPagamentos.Add("12", "Vale Presente");
			this._descricaoMeiosPagamentos.Add("13", "Vale Combustivel");
			this._descricaoMeiosPagamentos.Add("99", "Outros");
		}
	}
}

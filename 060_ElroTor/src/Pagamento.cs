/*
 * Holds one payment entry as three plain values: a payment-form code, its decimal amount and a
 * card-acquirer string. Each property reads and writes its backing field with no check or
 * conversion, and there are no XML element names here.
 */
using System.Runtime.CompilerServices;

namespace ElroTor
{
	public class Pagamento
	{
		private string _codigoFormaPagamento;

		private decimal _valorFormaPagamento;

		private string _credenciadoraCartao;

		public string CodigoFormaPagamento
		{
			get
			{
				return this._codigoFormaPagamento;
			}
			set
			{
				this._codigoFormaPagamento = value;
			}
		}

		public decimal ValorFormaPagamento
		{
			get
			{
				return this._valorFormaPagamento;
			}
			set
			{
				this._valorFormaPagamento = value;
			}
		}

		public string CredenciadoraCartao
		{
			get
			{
				return this._credenciadoraCartao;
			}
			set
			{
				this._credenciadoraCartao = value;
			}
		}
	}
}

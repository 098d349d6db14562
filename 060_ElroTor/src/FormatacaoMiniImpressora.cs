/*
 * Holds six printer control sequences as strings, each starting with ESC (char 27). They form
 * on/off pairs for centred text, bold and expanded print, so text can be wrapped between a pair.
 * The constructor fills all six.
 */
namespace ElroTor
{
	public class FormatacaoMiniImpressora
	{
		public string Centralizado
		{
			get { return _centralizado; }
			set { _centralizado = value; }
		}
		public string CentralizadoFim
		{
			get { return _centralizadofim; }
			set { _centralizadofim = value; }
		}
		public string Negrito
		{
			get { return _negrito; }
			set { _negrito = value; }
		}
		public string NegritoFim
		{
			get { return _negritofim; }
			set { _negritofim = value; }
		}
		public string Expandido
		{
			get { return _expandido; }
			set { _expandido = value; }
		}
		public string ExpandidoFim
		{
			get { return _expandidofim; }
			set { _expandidofim = value; }
		}
		
		public FormatacaoMiniImpressora()
		{
			// The centre pair differs only in its last char: 1 turns the mode on and 0 turns it
			// off.
			Centralizado = string.Format("{0}{1}{2}", (char)27, (char)97, (char)1);
			CentralizadoFim = string.Format("{0}{1}{2}", (char)27, (char)97, (char)0);
			Negrito = string.Format("{0}{1}", (char)27, (char)69);
			NegritoFim = string.Format("{0}{1}", (char)27, (char)70);
			Expandido = string.Format("{0}{1}{2}", (char)27, (char)87, (char)1);
			// The closing char here is 48, which is the digit '0'. It is not the value 0 that ends
			// centring.
			ExpandidoFim = string.Format("{0}{1}{2}", (char)27, (char)87, (char)48);
		}

		private string _centralizado;
		private string _centralizadofim;
		private string _negrito;
		private string _negritofim;
		private string _expandido;
		private string _expandidofim;
	}
}

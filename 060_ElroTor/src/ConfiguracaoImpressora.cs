/*
 * Reads cash-register printer settings from a fixed INI path when the object is constructed and
 * exposes them as properties. It also builds the text blocks a print job uses: a positional
 * header, the feed setting and the cut setting. The constructor fills the primary and auxiliary
 * printer values first and derives the native QR code flag from the model name. It then builds the
 * three text blocks, which read those properties and read the INI again. Nothing is re-read after
 * construction, so later INI changes need a new instance.
 */
using System;
using RenroNex.Helpers;
using System.Text;
using RenroNex.Extensions;
using RenroNex;

namespace ElroTor
{
    public class ConfiguracaoImpressora
    {
		public string ModeloImpressora
		{
			get { return _modelo; }
			set { _modelo = value; }
		}
		public bool ImprimeQrCodeNativo
		{
			get { return _imprimeqrcodenativo; }
			set { _imprimeqrcodenativo = value; }
		}
		public string Porta
		{
			get { return _porta; }
			set { _porta = value; }
		}
		public string Velocidade
		{
			get { return _velocidade; }
			set { _velocidade = value; }
		}
		public string Computador
		{
			get { return _computador; }
			set { _computador = value; }
		}
		public string ChecarPorta
		{
			get { return _checarporta; }
			set { _checarporta = value; }
		}
		public string IP
		{
			get { return _ip; }
			set { _ip = value; }
		}
		public string ModeloImpressoraAux
		{
			get { return _modeloAux; }
			set { _modeloAux = value; }
		}
		public string PortaAux
		{
			get { return _portaAux; }
			set { _portaAux = value; }

		}
		public string ComputadorAux
		{
			get { return _computadorAux; }
			set { _computadorAux = value; }
		}
		public string ChecarPortaAux
		{
			get { return _checarportaAux; }
			set { _checarportaAux = value; }
		}
		public string IPAux
		{
			get { return _ipAux; }
			set { _ipAux = value; }
		}
		public FormatacaoMiniImpressora Formatacao
		{
			get { return _formatacao; }
			set { _formatacao = value; }
		}
		public string Separador
		{
			get { return _separador; }
			set { _separador = value; }
		}
		public string CabecalhoArquivoImpressao
		{
			get { return _cabecalhoImp; }
			set { _cabecalhoImp = value; }
		}
		public string AvancoArquivoImpressao
		{
			get { return _avancoImp; }
			set { _avancoImp = value; }
		}
		public string CorteArquivoImpressao
		{
			get { return _corteImp; }
			set { _corteImp = value; }
		}
		/// <summary>
		/// Not assigned anywhere in this class, so it stays false until a caller sets it.
		/// </summary>
		public bool ComunicacaoIniciada
		{
			get { return _comunicacaoIniciada; }
			set { _comunicacaoIniciada = value; }
		}

        #region Construtor

        public ConfiguracaoImpressora()
        {
            // Every setting is read from this fixed path. The third argument of each LerValorIni
            // call is the fallback value; for example, Porta falls back to "COM1".
            string Arquivo = "C:\\MS\\MISTERCHEFNET\\MISTERCHEFNET.INI";
			
			ModeloImpressora = IniHelper.LerValorIni("IMPRESSORA CAIXA", "Modelo", "BEMATECH 4200 TH", Arquivo);
			Porta = IniHelper.LerValorIni("IMPRESSORA CAIXA", "Porta", "COM1", Arquivo);
			// Velocidade comes from the "Gerenciador Impressao" section rather than "IMPRESSORA
			// CAIXA", and it is kept as a string such as "115200".
			Velocidade = IniHelper.LerValorIni("Gerenciador Impressao", "VelocidadeSerial", "115200", Arquivo);
			Computador = IniHelper.LerValorIni("IMPRESSORA CAIXA", "Maquina", "", Arquivo);
			ChecarPorta = IniHelper.LerValorIni("IMPRESSORA CAIXA", "Checar Porta", "1", Arquivo);
			// IPAux is not read in the constructor, so it stays null unless it is set later. The
			// header below reads the IPAux key on its own.
			IP = IniHelper.LerValorIni("IMPRESSORA CAIXA", "IP", "", Arquivo);
			ModeloImpressoraAux = IniHelper.LerValorIni("IMPRESSORA CAIXA", "ModeloAux", "BEMATECH 4200 TH", Arquivo);
			PortaAux = IniHelper.LerValorIni("IMPRESSORA CAIXA", "PortaAux", "COM1", Arquivo);
			ComputadorAux = IniHelper.LerValorIni("IMPRESSORA CAIXA", "MaquinaAux", "", Arquivo);
			// Reads the same "Checar Porta" key as ChecarPorta, so both properties hold the same
			// value after construction.
			ChecarPortaAux = IniHelper.LerValorIni("IMPRESSORA CAIXA", "Checar Porta", "1", Arquivo);
			// Exact, case-sensitive comparison against three model names. With the default
			// "BEMATECH 4200 TH" the result is true; "bematech 4200 th" or any other model gives
			// false.
			ImprimeQrCodeNativo = ((ModeloImpressora == "BEMATECH 2500 TH") || (ModeloImpressora == "BEMATECH 4200 TH")) || (ModeloImpressora == "DARUMA DR700");

			Formatacao = new FormatacaoMiniImpressora();
			
			// A line of 48 '=' characters.
			Separador = new String('=', 48);

			// These calls must run after the properties above are assigned, because the header
			// reads Computador, Porta, ModeloImpressora and ChecarPorta.
			CabecalhoArquivoImpressao = MontaCabecalhoArquivoImpressao();
			AvancoArquivoImpressao = MontaAvancoArquivoImpressao();
			CorteArquivoImpressao = MontaCorteArquivoImpressao();
		}

		#endregion Construtor

		#region MontaArquivos

		/// <summary>
		/// Builds a 15-line block with one value per AppendLine, in fixed positional order. The
		/// lines are: local machine name, configured machine, port, model, port-check flag, the
		/// constants "1" and "Tela", three auxiliary-printer lines, "0", and then Tentativas, Bip,
		/// IP and IPAux from the INI.
		/// </summary>
		private string MontaCabecalhoArquivoImpressao()
		{
			string Arquivo = "C:\\MS\\MISTERCHEFNET\\MISTERCHEFNET.INI";
			var Texto = new StringBuilder();
			Texto.AppendLine(Environment.MachineName);
			Texto.AppendLine(Computador);
			Texto.AppendLine(Porta);
			Texto.AppendLine(ModeloImpressora);
			Texto.AppendLine(ChecarPorta);
			Texto.AppendLine("1");
			Texto.AppendLine("Tela");	

			// When Auxiliar is not "1", the three auxiliary lines are filled with "-". The block
			// therefore keeps the same line count, and the later values stay at the same
			// positions.
			if (IniHelper.LerValorIni("IMPRESSORA CAIXA", "Auxiliar", "0", Arquivo) == "1")
			{
				// These reads use their own fallbacks, the local machine name and "LPT1". They
				// differ from the "" and "COM1" used for ComputadorAux and PortaAux in the
				// constructor.
				Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "MaquinaAux", Environment.MachineName, Arquivo));
				Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "PortaAux", "LPT1", Arquivo));
				Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "ModeloAux", "", Arquivo));				
			}
			else
			{
				Texto.AppendLine("-");
				Texto.AppendLine("-");
				Texto.AppendLine("-");
			}
			Texto.AppendLine("0");
			Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "Tentativas", "3", Arquivo));
			Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "Bip", "0", Arquivo));
			// IP and IPAux fall back to "0" here, whereas the IP property falls back to an empty
			// string.
			Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "IP", "0", Arquivo));
			Texto.AppendLine(IniHelper.LerValorIni("IMPRESSORA CAIXA", "IPAux", "0", Arquivo));

			return Texto.ToString();
		}

		private string MontaAvancoArquivoImpressao()
		{
			string Arquivo = "C:\\MS\\MISTERCHEFNET\\MISTERCHEFNET.INI";
			// Returned as the raw INI string without parsing; "8" is the fallback.
			return IniHelper.LerValorIni("IMPRESSORA CAIXA", "Avanco", "8", Arquivo);
		}

		private string MontaCorteArquivoImpressao()
		{
			string Arquivo = "C:\\MS\\MISTERCHEFNET\\MISTERCHEFNET.INI";
			return IniHelper.LerValorIni("IMPRESSORA CAIXA", "Corte", "0", Arquivo);
		}

		#endregion MontaArquivos

		#region Local
		/// <summary>
		/// Backing fields for the properties above. All of them are assigned during construction
		/// except IPAux and ComunicacaoIniciada.
		/// </summary>
		private string _porta;
		private string _velocidade;
		private string _computador;
		private string _checarporta;
		private string _ip;
		private string _modeloAux;
		private string _portaAux;
		private string _computadorAux;
		private string _checarportaAux;
		private string _ipAux;
		private string _modelo;
		private string _cabecalhoImp;
		private string _avancoImp;
		private string _corteImp;
        private FormatacaoMiniImpressora _formatacao;
		private string _separador;
        private bool _comunicacaoIniciada;
        private bool _imprimeqrcodenativo;
		#endregion Local
	}
}

using System;
using System.Globalization;
using System.IO;
using System.Text;
using ElroTor.MiniImpressora;
using ElroTor.XML.Venda;

namespace ElroTor.Helper
{
    /// <summary>
    /// Lays out the extract of a CF-e on the receipt printer the configuration names: the text is
    /// gathered and sent before each logo, barcode or QR code, and the paper is cut at the end.
    /// </summary>
    internal class ExtratoHelper
    {
        public static readonly CultureInfo Cultura = new CultureInfo("pt-BR");

        private readonly ConfiguracaoSat _configuracao;
        private readonly ConfiguracaoImpressora _impressora;
        private readonly IImpressao _impressao;
        private readonly StringBuilder _texto = new StringBuilder();
        // centre, end of centre, bold, end of bold: the printer's ESC codes, or Daruma's tags
        private readonly string[] _formato;

        public ExtratoHelper(ConfiguracaoSat configuracao)
        {
            _configuracao = configuracao;
            _impressora = configuracao.Impressora;
            _impressao = MiniImpressoraFactory.ObterInstancia(_impressora);
            var f = _impressora.Formatacao;
            _formato = _impressora.ModeloImpressora.ToUpper().Contains("DARUMA")
                ? new[] { "<ce>", "</ce>", "<b>", "</b>" }
                : new[] { f.Centralizado, f.CentralizadoFim, f.Negrito, f.NegritoFim };
        }

        public static string Valor(decimal valor)
        {
            return valor.ToString("N2", Cultura);
        }

        public static string Documento(IdentificacaoDestinatario destinatario)
        {
            return destinatario == null ? "" : destinatario.CPF ?? destinatario.CNPJ ?? "";
        }

        public ExtratoHelper Linha(string texto)
        {
            _texto.Append(texto).Append('\n');
            return this;
        }

        /// <summary>
        /// Text on the left and a value on the right of the line, as wide as the separator.
        /// </summary>
        public ExtratoHelper Linha(string texto, string valor)
        {
            return Linha(texto + " " + valor.PadLeft(Math.Max(0, _impressora.Separador.Length - texto.Length - 1)));
        }

        public ExtratoHelper Separador()
        {
            return Linha(_impressora.Separador);
        }

        public void Cabecalho(IdentificacaoEmitente emitente)
        {
            var e = emitente.Endereco ?? new EnderecoEmitente();
            string endereco = string.Join(" ", e.Logradouro, e.Numero, e.Complemento, e.Bairro, e.NomeMunicipio, e.CEP).Trim();
            if (_configuracao.ExibeLogomarca && _configuracao.ImagemLogomarca != null)
            {
                ImagemHelper.GerarImagemCabecalhoSAT(_configuracao.PathLogo, emitente.RazaoSocial ?? "", emitente.NomeFantasia ?? "", endereco, _configuracao.ImagemLogomarca);
                _impressao.ImprimirLogo(_configuracao.PathLogo);
            }
            else
            {
                Linha(_formato[0] + _formato[2] + emitente.NomeFantasia).Linha(emitente.RazaoSocial + _formato[3]).Linha(endereco + _formato[1]);
            }
            Linha("CNPJ " + emitente.CNPJ + " IE " + emitente.IE + (string.IsNullOrEmpty(emitente.IM) ? "" : " IM " + emitente.IM));
        }

        public void Titulo(params string[] linhas)
        {
            Separador().Linha(_formato[0] + _formato[2] + string.Join("\n", linhas) + _formato[3] + _formato[1]).Separador();
        }

        public void Total(decimal total)
        {
            Linha(_formato[2] + "TOTAL R$ " + Valor(total) + _formato[3]);
        }

        /// <summary>
        /// SAT number, date and time, the key in groups of four, its barcode and, when given, the
        /// QR code.
        /// </summary>
        public void Rodape(IdentificacaoCFe ide, string chave, string qrCode)
        {
            chave = chave.Substring(3);
            DateTime data = DateTime.ParseExact(ide.DataEmissao + ide.HoraEmissao, "yyyyMMddHHmmss", CultureInfo.InvariantCulture);
            var grupos = new StringBuilder();
            for (int i = 0; i < chave.Length; i += 4)
                grupos.Append(chave.Substring(i, Math.Min(4, chave.Length - i))).Append(' ');
            Linha("SAT No. " + ide.NumeroSerieSat).Linha(data.ToString("dd/MM/yyyy - HH:mm:ss")).Linha(grupos.ToString().Trim());
            Enviar();
            _impressao.ImprimirCodigoBarras(chave);
            if (qrCode == null)
                return;
            if (_impressora.ImprimeQrCodeNativo)
            {
                _impressao.ImprimirQRCode(qrCode);
            }
            else
            {
                string arquivo = Path.Combine(Path.GetTempPath(), "QRCode" + chave + ".bmp");
                ImagemHelper.GerarImagemQrCode(arquivo, qrCode);
                _impressao.ImprimirQrCodeImagem(arquivo);
            }
        }

        public void Finalizar()
        {
            Enviar();
            _impressao.CortarPapel();
        }

        private void Enviar()
        {
            // A NUL (ending the centre code) ends the string on its way to the driver under Mono,
            // so the text goes in pieces that each end at one.
            string texto = _texto.ToString();
            _texto.Clear();
            for (int inicio = 0, fim; inicio < texto.Length; inicio = fim)
            {
                fim = texto.IndexOf('\0', inicio) + 1;
                if (fim == 0)
                    fim = texto.Length;
                _impressao.ImprimirTexto(texto.Substring(inicio, fim - inicio));
            }
        }
    }
}

/*
 * Collects output as Daruma tag markup in _textoImpressao and sends it in a single
 * iImprimirTexto_DUAL_DarumaFramework call when CortarPapel runs. ImprimirQrCodeImagem is the
 * exception: it first flushes any queued text and then prints its image directly. Before a send,
 * IniciarImpressora registers the port, and no close call is made. Failed results are turned into
 * descriptive exceptions by TratarRetorno.
 */
using System.IO;
using System.Text;

using RenroNex.Extensions;

using ElroTor.Exceptions;
using ElroTor.MiniImpressora.Declaracoes;

namespace ElroTor.MiniImpressora.Implementacao
{
    public class Daruma : IImpressao
    {
        private ConfiguracaoImpressora _impressora;
        /// <summary>
        /// Keeps the pending receipt as markup lines. Clear runs before TratarRetorno, so a failed
        /// send still empties the buffer and that text is not sent again.
        /// </summary>
        private StringBuilder _textoImpressao = new StringBuilder();

        public Daruma(ConfiguracaoImpressora impressora)
        {
            this._impressora = impressora;
        }

        public void ImprimirLogo(string arquivoImagem)
        {
            if (File.Exists(arquivoImagem))
            {
                // A missing image file adds nothing. The <ce> tags wrap the <ibmp> tag that holds
                // the file path.
                this._textoImpressao.AppendLine("<ce><ibmp>" + arquivoImagem + "</ibmp></ce>");
            }
        }

        public void ImprimirQrCodeImagem(string arquivoQrCode)
        {
            if (File.Exists(arquivoQrCode))
            {
                int retorno = 0;
                // This bypasses the buffer, so any text that is still queued is sent first and the
                // image prints after it.
                if (this._textoImpressao.Length > 0)
                {
                    this.IniciarImpressora();
                    retorno = DarumaNaoFiscal.iImprimirTexto_DUAL_DarumaFramework(this._textoImpressao.ToString(), 0);
                    this._textoImpressao.Clear();
                    this.TratarRetorno(retorno, "Não foi possível realizar a impressão do extrato. ");
                }
                // The image is sent after the flushed text, so it appears below it. The file is
                // deleted only when TratarRetorno does not throw.
                retorno = DarumaNaoFiscal.iImprimirTexto_DUAL_DarumaFramework("<ibmp>" + arquivoQrCode + "</ibmp>", 0);
                this.TratarRetorno(retorno, "Não foi possível imprimir o QR Code. ");
                File.Delete(arquivoQrCode);
            }
        }

        public void ImprimirTexto(string texto)
        {
            this._textoImpressao.AppendLine(texto);
        }

        public void ImprimirCodigoBarras(string codigo)
        {
            // The code is always split into two CODE128 lines, whatever the model. A 44-char code
            // gives two 22-char lines. A code shorter than 22 chars makes Substring throw
            // ArgumentOutOfRangeException.
            string codigo1 = codigo.Substring(0, 22);
            string codigo2 = codigo.Substring(22);

            string codbarras = "<ce><code128><h100><w3>" + codigo1 + "</w3></h100></code128></ce>";
            this._textoImpressao.AppendLine(codbarras);
            codbarras = "<ce><code128><h100><w3>" + codigo2 + "</w3></h100></code128></ce>";
            this._textoImpressao.AppendLine(codbarras);
        }

        public void ImprimirQRCode(string qrCode)
        {
            // Queues the QR code with correction level L and module size 4. Nothing is sent until
            // CortarPapel.
            string sTexto = "<ce><qrcode>" + qrCode + "<correcao>L</correcao><lmodulo>4</lmodulo></qrcode></ce>";
            this._textoImpressao.AppendLine(sTexto);
        }

        public void CortarPapel()
        {
            // The advance lines and the <gui> tag are added only when the cut setting is exactly
            // "1". Otherwise no advance lines are added at all.
            if (this._impressora.CorteArquivoImpressao == "1")
            {
                for (int x = 0; x < this._impressora.AvancoArquivoImpressao.ToInt(); x++)
                {
                    this._textoImpressao.AppendLine();
                }

                this._textoImpressao.AppendLine("<gui></gui>");
            }

            this.IniciarImpressora();
            int retorno = 0;
            // Sends the whole buffer in one call, even when it is empty.
            retorno = DarumaNaoFiscal.iImprimirTexto_DUAL_DarumaFramework(this._textoImpressao.ToString(), 0);
            this._textoImpressao.Clear();
            this.TratarRetorno(retorno, "Não foi possível realizar a impressão do extrato. ");
        }

        #region METODOS AUXILIARES

        private void IniciarImpressora()
        {
            int retorno = 0;
            // Only the exact value "ETH" selects network mode, which registers the IP with ":2000"
            // appended.
            if (this._impressora.Porta == "ETH")
                retorno = DarumaNaoFiscal.regPortaComunicacao_DUAL_DarumaFramework(this._impressora.IP + ":2000");
            else
                retorno = DarumaNaoFiscal.regPortaComunicacao_DUAL_DarumaFramework(this._impressora.Porta);

            this.TratarRetorno(retorno, "Não foi possível Iniciar comunicação com a Impressora. ");
        }

        /// <summary>
        /// Known codes get a fixed description appended to the message. Any other value that is not
        /// 1 gets "Erro não documentado" with the number.
        /// </summary>
        private void TratarRetorno(int retorno, string mensagemErro)
        {
            if (retorno != 1)
            {
                switch (retorno)
                {
                    case 0:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: 0: Erro de comunicação, não foi possível enviar o método.");
                    case -1:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -1: Erro de atualização de Chave.");
                    case -2:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -2: Linhas e Colunas inválidas. ");
                    case -4:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -4: A chave ou Valor no Arquivo do Registro(Registry) não foi encontada. ");
                    case -27:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -27: Erro Genérico. ");
                    case -50:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -50: Impressora OFF-LINE.");
                    case -51:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -51: Impressora sem papel.");
                    case -52:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -52: Impressora inicializando. ");
                    case -99:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: -99: Método não executado, parâmetro inválido.");
                    default:
                        throw new MiniImpressoraException(mensagemErro + "Descrição Erro: " + retorno.ToString() + ": Erro não documentado.");
                }
            }
        }
        #endregion
    }
}

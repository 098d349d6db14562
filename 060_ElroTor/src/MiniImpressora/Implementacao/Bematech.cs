/*
 * Drives a Bematech printer by sending each command to the MP2032.dll wrappers as soon as it is
 * requested. The port is opened lazily: every print method first calls IniciarImpressora, which
 * sets up the printer only once per receipt, using the _impressoraIniciada flag. CortarPapel ends
 * the receipt by calling FinalizarImpressora, which closes the port and clears the flag, so the
 * next print call sets everything up again. Native results go to TratarRetorno, which turns
 * anything other than 1 into a MiniImpressoraException.
 */
using System;
using System.IO;
using System.Text;

using RenroNex.Extensions;

using ElroTor.Exceptions;
using ElroTor.MiniImpressora.Declaracoes;

namespace ElroTor.MiniImpressora.Implementacao
{
    public class Bematech : IImpressao
    {
        /// <summary>
        /// Holds the model, port, IP, speed, formatting sequences, and the paper advance and cut
        /// settings read by every method.
        /// </summary>
        private ConfiguracaoImpressora _impressora;
        /// <summary>
        /// True only between a complete IniciarImpressora and a successful FinalizarImpressora. It
        /// is set after every setup step has passed, so a failed setup leaves it false and the next
        /// call retries from the start.
        /// </summary>
        private bool _impressoraIniciada = false;

        public Bematech(ConfiguracaoImpressora impressora)
        {
            this._impressora = impressora;
        }

        /// <summary>
        /// A missing file prints nothing and raises no error. If Define1NVBitmap does not return 1,
        /// the print step is skipped without an exception; only the PrintNVBitmap result is
        /// checked.
        /// </summary>
        public void ImprimirLogo(string arquivoLogo)
        {
            try
            {
                // Verificar se logo existe
                if (File.Exists(arquivoLogo))
                {
                    int retorno = 0;
                    this.IniciarImpressora();
                    // Sends the configured Centralizado sequence before the bitmap, with its
                    // length counted in chars.
                    retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.Centralizado, this._impressora.Formatacao.Centralizado.Length);
                    // Carrega a logomarca como bitmap 1 na memoria da impressora 
                    retorno = BematechNaoFiscal.Define1NVBitmap(arquivoLogo);
                    if (retorno == 1)
                    {
                        retorno = BematechNaoFiscal.PrintNVBitmap(1, 0);
                        this.TratarRetorno(retorno, "Não foi possível imprimir o logo na impressora " + this._impressora.ModeloImpressora + ".");
                    }
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Unlike ImprimirLogo, a missing file raises MiniImpressoraException through
        /// TratarRetorno(0, ...). The file is deleted only after a successful print, because a
        /// failed print throws first and leaves the file in place.
        /// </summary>
        public void ImprimirQrCodeImagem(string arquivoQrCode)
        {
            try
            {
                if (File.Exists(arquivoQrCode))
                {
                    int retorno = 0;
                    this.IniciarImpressora();
                    retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.Centralizado, this._impressora.Formatacao.Centralizado.Length);
                    // Carrega a imagem como bitmap 1 na memoria da impressora 
                    retorno = BematechNaoFiscal.Define1NVBitmap(arquivoQrCode);
                    // Imprime o bitmap 1 da memoria da impressora 
                    retorno = BematechNaoFiscal.PrintNVBitmap(1, 0);
                    this.TratarRetorno(retorno, "Não foi possível imprimir QR Code na impressora " + this._impressora.ModeloImpressora + ".");
                    File.Delete(arquivoQrCode);
                }
                else
                {
                    this.TratarRetorno(0, "Não foi possível imprimir QR Code na impressora " + this._impressora.ModeloImpressora + ".");
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Sends texto to the printer at once. A null texto throws NullReferenceException when
        /// texto.Length is read.
        /// </summary>
        public void ImprimirTexto(string texto)
        {
            int retorno = 0;
            this.IniciarImpressora();
            retorno = BematechNaoFiscal.ComandoTX(texto, texto.Length);
        }

        public void ImprimirCodigoBarras(string codigo)
        {
            try
            {
                int retorno = 0;
                this.IniciarImpressora();
                // On the 2500 TH the code is printed as two CODE128 bars: the first 22 chars, then
                // the rest, each followed by a line feed. For example, a 44-char code gives two
                // 22-char bars. A code shorter than 22 chars makes Substring throw
                // ArgumentOutOfRangeException.
                if (this._impressora.ModeloImpressora == "BEMATECH 2500 TH")
                {
                    string codigo1 = codigo.Substring(0, 22);
                    string codigo2 = codigo.Substring(22);

                    retorno = 0;
                    // Configura o tamanho do código de barras na impressora
                    retorno = BematechNaoFiscal.ConfiguraCodigoBarras(100, 1, 0, 1, 5);
                    // Imprime o texto após configuração do código de barras:
                    string lf = '\n'.ToString();
                    retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.Centralizado, this._impressora.Formatacao.Centralizado.Length);
                    retorno = BematechNaoFiscal.ImprimeCodigoBarrasCODE128(codigo1);
                    retorno = BematechNaoFiscal.ComandoTX(lf, lf.Length);
                    retorno = BematechNaoFiscal.ImprimeCodigoBarrasCODE128(codigo2);
                    retorno = BematechNaoFiscal.ComandoTX(lf, lf.Length);

                }
                else
                {
                    retorno = 0;
                    // Configura o tamanho do código de barras na impressora
                    retorno = BematechNaoFiscal.ConfiguraCodigoBarras(100, 0, 0, 1, 5);
                    // Imprime o texto após configuração do código de barras:
                    retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.Centralizado, this._impressora.Formatacao.Centralizado.Length);
                    retorno = BematechNaoFiscal.ImprimeCodigoBarrasCODE128(codigo);
                }

                // retorno is reassigned at every step, so the check below tests only this closing
                // CentralizadoFim send.
                retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.CentralizadoFim, this._impressora.Formatacao.CentralizadoFim.Length);
                this.TratarRetorno(retorno, "Não foi possível imprimir código de barras na impressora " + this._impressora.ModeloImpressora + ".");
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        public void ImprimirQRCode(string qrCode)
        {
            try
            {
                int retorno = 0;

                // Correção de erro (07% - 30%)
                int errorCorrectionLevel = 0;
                // Module size 6 is used for all models except the 2500 TH, which uses 5. The other
                // arguments are error correction level 0, the normal code type, version 10 and
                // encoding mode 1.
                int moduleSize = 6;
                if (this._impressora.ModeloImpressora == "BEMATECH 2500 TH")
                    moduleSize = 5;

                int codeType = 0;
                int QRCodeVersion = 10;
                int encodingModes = 1;
                this.IniciarImpressora();
                retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.Centralizado, this._impressora.Formatacao.Centralizado.Length);
                retorno = BematechNaoFiscal.ImprimeCodigoQRCODE(errorCorrectionLevel, moduleSize, codeType, QRCodeVersion, encodingModes, qrCode);
                this.TratarRetorno(retorno, "Não foi possível imprimir QR Code na impressora " + this._impressora.ModeloImpressora + ".");
                // This closing sequence is sent after the check, so it is skipped when the QR code
                // fails and TratarRetorno throws.
                retorno = BematechNaoFiscal.ComandoTX(this._impressora.Formatacao.CentralizadoFim, this._impressora.Formatacao.CentralizadoFim.Length);
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Appends AvancoArquivoImpressao empty lines with AppendLine, which adds
        /// Environment.NewLine. For example, 3 on Windows builds "\r\n" three times, a string of
        /// length 6. The guillotine fires only when CorteArquivoImpressao is exactly "1". The port
        /// is closed at the end in every case that does not throw.
        /// </summary>
        public void CortarPapel()
        {
            try
            {
                int retorno = 0;

                StringBuilder avancoTexto = new StringBuilder();
                // Avança o número de linhas definidos na configuração
                int avanco = this._impressora.AvancoArquivoImpressao.ToInt();
                // A value of zero or less skips both the advance text and the IniciarImpressora
                // call.
                if (avanco > 0)
                {
                    for (int i = 0; i < avanco; i++)
                    {
                        avancoTexto.AppendLine();
                    }

                    // Imprime as linhas de avanço.
                    this.IniciarImpressora();
                    retorno = BematechNaoFiscal.ComandoTX(avancoTexto.ToString(), avancoTexto.ToString().Length);
                }

                // Caso a configuração de corte na impressora esteja definida, cortar utilizando a função de corte.
                if (this._impressora.CorteArquivoImpressao == "1")
                {
                    retorno = BematechNaoFiscal.AcionaGuilhotina(1);
                }

                this.FinalizarImpressora();
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        #region METODOS AUXILIARES

        /// <summary>
        /// Runs its steps in a fixed order: model code, serial rate, open port, line spacing, then
        /// the flag. Each step is checked, so the first failure throws and the later steps are not
        /// run.
        /// </summary>
        private void IniciarImpressora()
        {
            try
            {
                // Verifica se impressora ja foi iniciada.
                if (!this._impressoraIniciada)
                {
                    int retorno = 0;

                    // Informa o modelo da impressora a ser utilizada.
                    switch (this._impressora.ModeloImpressora)
                    {
                        case "BEMATECH 2500 TH":
                            retorno = BematechNaoFiscal.ConfiguraModeloImpressora(8);
                            break;
                        case "BEMATECH 4000 TH":
                            retorno = BematechNaoFiscal.ConfiguraModeloImpressora(5);
                            break;
                        case "BEMATECH 4200 TH":
                            retorno = BematechNaoFiscal.ConfiguraModeloImpressora(7);
                            break;
                        default:
                            retorno = BematechNaoFiscal.ConfiguraModeloImpressora(0);
                            break;
                    }

                    this.TratarRetorno(retorno, "Não foi possível configurar a impressora " + this._impressora.ModeloImpressora + ".");

                    // # Método para configurar a taxa que será utilizada na porta
                    // @param taxa = Velocidade da porta em bps
                    // (velocidade pode variar entre 9600, 38400, 57600, 115200).
                    // @return 1 - Se o método for executado com sucesso.
                    // @return 0 - Caso contrário.
                    retorno = BematechNaoFiscal.ConfiguraTaxaSerial(this._impressora.Velocidade.ToInt());

                    this.TratarRetorno(retorno, "Não foi possível definir velocidade da porta serial da " + this._impressora.ModeloImpressora + ".");

                    // Inicia a porta serial na velocidade definida.
                    if (this._impressora.Porta.StartsWith("COM") || this._impressora.Porta.StartsWith("USB"))
                    {
                        retorno = BematechNaoFiscal.IniciaPorta(this._impressora.Porta);
                    }
                    else
                    {
                        retorno = BematechNaoFiscal.IniciaPorta(this._impressora.IP);
                    }

                    this.TratarRetorno(retorno, "Não foi possível iniciar impressora " + this._impressora.ModeloImpressora + ".");

                    // Envia o comando ESC 3 para o espaçamento entre linhas.
                    string sConfigTX = ((char)27) + '3'.ToString() + '\x0012'.ToString();
                    retorno = BematechNaoFiscal.ComandoTX(sConfigTX, sConfigTX.Length);

                    this.TratarRetorno(retorno, "Não foi possível iniciar impressora " + this._impressora.ModeloImpressora + ".");

                    this._impressoraIniciada = true;
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// The flag is cleared only after FechaPorta returns 1. If the close fails, TratarRetorno
        /// throws first, the flag stays true, and the next IniciarImpressora skips setup.
        /// </summary>
        private void FinalizarImpressora()
        {
            int retorno = 0;
            retorno = BematechNaoFiscal.FechaPorta();
            this.TratarRetorno(retorno, "Não foi possível fechar a porta serial da impressora.");
            this._impressoraIniciada = false;
        }

        /// <summary>
        /// Any value other than 1, including 0 and negative values, throws with the given message.
        /// </summary>
        private void TratarRetorno(int retorno, string mesnsagemErro)
        {
            if (retorno != 1)
                throw new MiniImpressoraException(mesnsagemErro);
        }
        #endregion
    }
}

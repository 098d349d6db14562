/*
 * Reads a log extraction reply: indexes 0 to 4 fill the header and index 5, when present, fills
 * ArquivoRegistroOperacaoSat, labelled as base64 log text.
 */
using System.ComponentModel;
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoExtracaoLog : RetornoSatBase
    {
        private string _arquivoRegistroOperacaoSat;

        [DisplayName("Arquivo de log em base64")]
        [Description("")]
        public string ArquivoRegistroOperacaoSat
        {
            get { return _arquivoRegistroOperacaoSat; }
            set { _arquivoRegistroOperacaoSat = value; }
        }

        public RetornoExtracaoLog(string retorno)
        {
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 5);

            // Fewer than five entries leave every property null; exactly five set the log to null
            // explicitly.
            if (campos.Length >= 5)
            {
                NumeroSessao = campos[0];
                CodigoRetorno = campos[1];
                DescricaoMensagem = campos[2];
                CodigoReferenciaSefaz = campos[3];
                DescricaoMensagemSefaz = campos[4];
                ArquivoRegistroOperacaoSat = campos.Length > 5 ? campos[5] : null;
            }
        }
    }
}

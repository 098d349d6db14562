/*
 * Fills the five header properties from indexes 0 to 4 of the validated reply array and also keeps
 * the whole raw reply text.
 */
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoConsultaNumeroSessao : RetornoSatBase
    {
        private string _retorno;

        public string Retorno
        {
            get { return _retorno; }
            set { _retorno = value; }
        }

        public RetornoConsultaNumeroSessao(string retorno)
        {
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = campos[0];
            CodigoRetorno = campos[1];
            DescricaoMensagem = campos[2];
            CodigoReferenciaSefaz = campos[3];
            DescricaoMensagemSefaz = campos[4];
            // Stored unchanged, so any fields past index 4 stay reachable.
            Retorno = retorno;
        }
    }
}

/*
 * Fills the five shared header properties, in order, from the array that
 * SatExceptionHelper.ValidarRetorno returns for the raw reply; nothing beyond index 4 is read.
 */
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoConfiguracaoInterfaceRede : RetornoSatBase
    {
        public RetornoConfiguracaoInterfaceRede(string retorno)
        {
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = campos[0];
            CodigoRetorno = campos[1];
            DescricaoMensagem = campos[2];
            CodigoReferenciaSefaz = campos[3];
            DescricaoMensagemSefaz = campos[4];
        }
    }
}

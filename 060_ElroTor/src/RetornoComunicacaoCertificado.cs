/*
 * Builds a reply object by copying the first five entries returned by
 * SatExceptionHelper.ValidarRetorno into the header properties; fewer than five entries make the
 * indexing throw.
 */
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoComunicacaoCertificado : RetornoSatBase
    {
        public RetornoComunicacaoCertificado(string retorno)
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

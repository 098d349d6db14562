/*
 * Records an extra-change amount for the register by passing it to the session's ComCLS with the
 * data connection, the logged-in user and an ini path.
 */
using NFe.Util;
using ClassesMisterChefNet.Configuracoes;

namespace NFe.Business
{
    public class Caixa
    {
        public void LancarSuprimento(string valorTrocoExtra)
        {
            SessionMisterChef.ComCLS.TrocoExtraImprime(Config.ConexaoDados,
            "CAIXA", "C:\\Ms\\Misterchefnet\\misterchefnet.ini", SessionMisterChef.NomeUsuarioLogado, valorTrocoExtra);
        }
    }
}

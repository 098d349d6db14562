/*
 * Action kinds numbered from 1, so a default zero TipoAcao matches no named member.
 */
using System.Windows.Forms;

namespace Classes
{
    public static class Enumeradores
    {
        #region Nova Implementação
        public enum TipoAcao { BaixaAtualizacaoTotal = 1, BaixaAtualizacaoParcial = 2, BaixaImagens = 3, OrdenaSubgrupo = 4 }
        #endregion
    }
}

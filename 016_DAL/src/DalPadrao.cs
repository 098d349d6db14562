/*
 * Base for the DAL classes: keeps the shared ClasseFuncoesGerais and a default ConnectionManager,
 * and forwards transaction start, rollback and commit to whatever Conn holds at call time.
 */
using ClassesMisterChefNet;
using GerenciadorDeConexoes;

namespace DAL
{
    public class DalPadrao
    {
        public ClasseFuncoesGerais ComCls { get; set; }
        public ConnectionManager Conn { get; set; }

        public DalPadrao(ClasseFuncoesGerais comCls)
        {
            this.Conn = new ConnectionManager();
            this.ComCls = comCls;
        }

        public void AbrirTransacao()
        {
            this.Conn.IniciarTrancacao();
        }

        public void RollbackTransacao()
        {
            this.Conn.RollbackTransacao();
        }

        public void CommitTransacao()
        {
            this.Conn.CommitTransacao();
        }
    }
}

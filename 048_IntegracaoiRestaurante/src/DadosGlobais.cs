/*
 * Shares global values across the program: one lazily created ClasseFuncoesGerais instance and a
 * constant default interval.
 */
using ClassesMisterChefNet;
using System.Windows.Forms;
using Util;

namespace IntegracaoiRestaurante
{
    public static class DadosGlobais
    {
        private static ClasseFuncoesGerais m_ComCLS;

        public static ClasseFuncoesGerais ComCLS
        {
            get
            {
                // The instance is built on the first read only, and every later read returns that
                // same object.
                if (m_ComCLS == null)
                {
                    m_ComCLS = new ClasseFuncoesGerais();
                }

                return DadosGlobais.m_ComCLS;
            }
        }

        public static int INTERVALO_PADRAO { get { return 5; } }
    }
}

using System;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace GardaNex
{
    static class FuncoesMisterchef
    {
        /// <summary>
        /// Reads the licence record (Licenca.seg) for the store number, the till the hub knows
        /// this service by (CodigoEstabelecimento) and whether it prints (ComPrint). The module
        /// flags, Licenca_PedidoOnline among them, were already read from the same record by
        /// ConfiguracaoMrCHEF; with no record they stay false and the service stops.
        /// </summary>
        public static ClasseFuncoesGerais CarregarLicenca(ClasseFuncoesGerais ComCLS)
        {
            try
            {
                string seguranca = ClasseFuncoesGerais.UsarCPTO.VerificaSeguranca();

                if (String.IsNullOrWhiteSpace(seguranca) || seguranca.StartsWith("Erro"))
                {
                    Config.Licenca_PedidoOnline = false;
                    return ComCLS;
                }

                Config.ConfigLicenca = seguranca.Substring(0, 10).Trim();
                int caixa = Convert.ToInt32(seguranca.Substring(10, 2).Trim());
                Config.CaixaNumero = caixa.ToString();
                Config.TerminalNumero = (caixa + 31).ToString();
                // printing, as the other programs' licence loads read it: a blank field prints
                string impressao = Microsoft.VisualBasic.Strings.Mid(seguranca, 2751, 10).Trim();
                ComCLS.ComPrint = impressao == "" || Util.Conversoes.Converters.CBool2(impressao);
            }
            catch (Exception ex)
            {
                Config.Licenca_PedidoOnline = false;
                ComCLS.cErro.GravaLogErro(ex, null, "Carregar licença", false);
            }

            return ComCLS;
        }
    }
}

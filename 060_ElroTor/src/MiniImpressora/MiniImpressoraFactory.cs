/*
 * Picks the printer class by searching the upper-cased model name for BEMATECH or DARUMA, and
 * creates a new object on each matching call.
 */
using System;
using System.Linq;

using ElroTor.MiniImpressora.Implementacao;
using ElroTor.Exceptions;

namespace ElroTor.MiniImpressora
{
    public class MiniImpressoraFactory
    {
        // Instance para implementação de IImpressao
        private static IImpressao instance;

        public static IImpressao ObterInstancia(ConfiguracaoImpressora impressora)
        {
            if (impressora.ModeloImpressora.ToUpper().Contains("BEMATECH")) instance = new Bematech(impressora);
            // If a name contains both brands, Daruma wins because it is checked second.
            if (impressora.ModeloImpressora.ToUpper().Contains("DARUMA")) instance = new Daruma(impressora);

            return instance;
        }
    }
}

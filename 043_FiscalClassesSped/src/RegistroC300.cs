/*
 * Holds one consolidation record as eleven string fields and renders it as a single pipe-delimited
 * line. Callers fill the properties after construction, then call ToString to get the line.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    //REGISTRO CONSOLIDAÇÃO DE NOTA MODELO 2
    public class RegistroC300
    {
        public string REG { get; set; }
        public string COD_MOD { get; set; }
        public string SER { get; set; }
        public string SUB { get; set; }
        public string NUM_DOC_INI { get; set; }
        public string NUM_DOC_FIN { get; set; }
        public string DT_DOC { get; set; }
        public string VL_DOC { get; set; }
        public string VL_PIS { get; set; }
        public string VL_COFINS { get; set; }
        public string COD_CTA { get; set; }

        /// <summary>
        /// Every field starts as an empty string, so ToString never hands null to SetPadraoSped
        /// unless a caller assigns null later.
        /// </summary>
        public RegistroC300()
        {
            REG = String.Empty;
            COD_MOD = String.Empty;
            SER = String.Empty;
            SUB = String.Empty;
            NUM_DOC_INI = String.Empty;
            NUM_DOC_FIN = String.Empty;
            DT_DOC = String.Empty;
            VL_DOC = String.Empty;
            VL_PIS = String.Empty;
            VL_COFINS = String.Empty;
            COD_CTA = String.Empty;
        }

        public override string ToString()
        {
            string a = "";
            try
            {
                // The line opens and closes with a pipe, so eleven values sit between twelve
                // pipes. REG is written unchanged, while every other field, dates and amounts
                // included, goes through SetPadraoSped with identical arguments.
                a = string.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|{10}|", REG,
                COD_MOD.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), SER.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), 
                SUB.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), NUM_DOC_INI.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), 
                NUM_DOC_FIN.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), DT_DOC.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0),
                VL_DOC.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0),VL_PIS.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0),
                VL_COFINS.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0), COD_CTA.SetPadraoSped(TipoDadoEFD.STRING_OBRIG, 3, 0));

            }
            catch (Exception xc)
            {
                throw xc;
            }
            // On failure the exception propagates and no line is returned.
            return a;
        }
    }
}

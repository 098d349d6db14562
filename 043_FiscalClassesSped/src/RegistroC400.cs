/*
 * Stores five string values for one record and writes them as a pipe-delimited line through
 * ToString. REG is placed as is. COD_MOD, ECF_MOD, ECF_FAB and ECF_CX each pass through
 * SetPadraoSped with the same arguments, so any difference in their output comes from the value
 * alone.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC400 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String cod_mod;      

        public String COD_MOD
        {
            get { return cod_mod; }
            set { cod_mod = value; }
        }
        private String ecf_mod;

        public String ECF_MOD {
            get { return ecf_mod; }
            set { ecf_mod = value; }
        }
        private String ecf_fab;

        public String ECF_FAB
        {
            get { return ecf_fab; }
            set { ecf_fab = value; }
        }
        private String ecf_cx;

        public String ECF_CX
        {
            get { return ecf_cx; }
            set { ecf_cx = value; }
        }
        #endregion
        #region Construtor
        /// <summary>
        /// Starting every property at an empty string keeps a fresh record formattable before any
        /// property is assigned.
        /// </summary>
        public RegistroC400()
        {
            this.REG = string.Empty;
            this.COD_MOD = string.Empty;
            this.ECF_MOD = string.Empty;
            this.ECF_FAB = string.Empty;
            this.ECF_CX = string.Empty;
        }
        #endregion

        #region Métodos

        public override String ToString() {
            String linha = "";

            try {

                // Five placeholders match five values, so the line always has six pipes. For
                // example, REG "C400" and four formatted values w, x, y, z give "|C400|w|x|y|z|".
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|",
             this.REG
           , this.COD_MOD.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.ECF_MOD.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.ECF_FAB.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.ECF_CX.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
                
            } catch (Exception ex) {
                // Failures from formatting are passed on unchanged, and no line is returned.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

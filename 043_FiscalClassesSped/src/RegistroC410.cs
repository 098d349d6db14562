/*
 * Holds three string values for one record and formats them as a pipe-delimited line, with REG
 * written as given and VL_PIS and VL_COFINS passed through SetPadraoSped.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC410 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String vl_pis;

        public String VL_PIS
        {
            get { return vl_pis; }
            set { vl_pis = value; }
        }
        private String vl_cofins;

        public String VL_COFINS
        {
            get { return vl_cofins; }
            set { vl_cofins = value; }
        }

        #endregion
        #region Construtor
        public RegistroC410()
        {
            this.REG = string.Empty;
            this.VL_PIS = string.Empty;
            this.VL_COFINS = string.Empty;
        }
        #endregion

        #region Métodos

        public override String ToString() {
            String linha = "";

            try {

                // Three placeholders give four pipes. For example, REG "C410" with formatted
                // values a and b yields "|C410|a|b|".
                linha = String.Format("|{0}|{1}|{2}|",
             this.REG
           , this.VL_PIS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_COFINS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
            } catch (Exception ex) {
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

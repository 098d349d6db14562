/*
 * Keeps seven string values for one record and joins them into a pipe-delimited line when ToString
 * is called. All values, including DT_DOC and the numeric-looking ones, are stored and formatted
 * as text, so callers convert dates and numbers before assigning them. Only REG skips
 * SetPadraoSped. The other six go through it with identical arguments.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC405 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String dt_doc;

        public String DT_DOC {
            get { return dt_doc; }
            set { dt_doc = value; }
        }
        private String cro;

        public String CRO {
            get { return cro; }
            set { cro = value; }
        }
        private String crz;

        public String CRZ {
            get { return crz; }
            set { crz = value; }
        }
        private String num_coo_fin;

        public String NUM_COO_FIN {
            get { return num_coo_fin; }
            set { num_coo_fin = value; }
        }
        private String gt_fin;

        public String GT_FIN {
            get { return gt_fin; }
            set { gt_fin = value; }
        }
        private String vl_brt;

        public String VL_BRT {
            get { return vl_brt; }
            set { vl_brt = value; }
        }

        #endregion

        #region Construtor
        /// <summary>
        /// All seven properties are set to empty strings, so ToString never starts from a null
        /// property unless a caller assigns one later.
        /// </summary>
        public RegistroC405() {
            this.REG         = string.Empty;
            this.DT_DOC      = string.Empty;
            this.CRO         = string.Empty;
            this.CRZ         = string.Empty;
            this.NUM_COO_FIN = string.Empty;
            this.GT_FIN      = string.Empty;
            this.VL_BRT      = string.Empty;
        }
        #endregion
        #region Métodos

        public override String ToString() {
            String linha = "";

            try {

                // Seven placeholders give a line with eight pipes. With REG "C405" and the six
                // formatted values p..u, the output is "|C405|p|q|r|s|t|u|". Adding a property
                // means adding both a placeholder and an argument at the same position.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|",
             this.REG
           , this.DT_DOC.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.CRO.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.CRZ.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.NUM_COO_FIN.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.GT_FIN.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_BRT.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
            } catch (Exception ex) {
                // The exception is rethrown to the caller, so linha is returned only when
                // formatting succeeded.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

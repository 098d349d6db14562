/*
 * Holds the nine values of one record as strings and turns them into a single pipe-delimited line.
 * Callers set the properties and then call ToString. Nothing here parses or checks the values, so
 * each must already be text in the form the line needs. REG is written exactly as given, while the
 * other eight values each pass through SetPadraoSped with identical arguments before being placed.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC390 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String cst_icms;

        public String CST_ICMS {
            get { return cst_icms; }
            set { cst_icms = value; }
        }
        private String cfop;

        public String CFOP {
            get { return cfop; }
            set { cfop = value; }
        }
        private String aliq_icms;

        public String ALIQ_ICMS {
            get { return aliq_icms; }
            set { aliq_icms = value; }
        }
        private String vl_opr;

        public String VL_OPR {
            get { return vl_opr; }
            set { vl_opr = value; }
        }
        private String vl_bc_icms;

        public String VL_BC_ICMS {
            get { return vl_bc_icms; }
            set { vl_bc_icms = value; }
        }
        private String vl_icms;

        public String VL_ICMS {
            get { return vl_icms; }
            set { vl_icms = value; }
        }
        private String vl_red_bc;

        public String VL_RED_BC {
            get { return vl_red_bc; }
            set { vl_red_bc = value; }
        }
        private String cod_obs;

        public String COD_OBS
        {
            get { return cod_obs; }
            set { cod_obs = value; }
        }


        #endregion

        #region Construtor
        /// <summary>
        /// Every property starts as an empty string instead of null, so a record that is created
        /// and formatted straight away still produces a line. An unset REG then shows as nothing
        /// between the first two pipes.
        /// </summary>
        public RegistroC390() {
            this.REG              = string.Empty;
            this.CST_ICMS         = string.Empty;
            this.CFOP             = string.Empty;
            this.ALIQ_ICMS        = string.Empty;
            this.VL_OPR           = string.Empty;
            this.VL_BC_ICMS       = string.Empty;
            this.VL_ICMS          = string.Empty;
            this.VL_RED_BC        = string.Empty;
            this.COD_OBS          = string.Empty;
        }
        #endregion

        #region Métodos

        /// <summary>
        /// Builds the line in one String.Format call and returns it only after that call completes.
        /// </summary>
        public override String ToString() {
            String linha = "";

            try {

                // Nine placeholders take the nine values in declaration order, giving a leading
                // pipe and one pipe after each value. With REG "C390" and the other values
                // formatting to a..h, the result is "|C390|a|b|c|d|e|f|g|h|". Reordering the
                // arguments reorders the columns.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|",
             this.REG
           , this.CST_ICMS.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.CFOP.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.ALIQ_ICMS.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.VL_OPR.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.VL_BC_ICMS.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.VL_ICMS.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.VL_RED_BC.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true)
           , this.COD_OBS.SetPadraoSped(TipoDadoEFD.Texto , 3 , 0 , true));
            } catch (Exception ex) {
                // An exception from Format or from any SetPadraoSped call reaches the caller, so a
                // partial line is never returned.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

/*
 * Holds five string values of one record and emits them as a single pipe-delimited line from
 * ToString. The constructor ensures each property starts as an empty string. Formatting then
 * places REG directly and sends the remaining four values through SetPadraoSped with the same
 * arguments.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC420 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String cod_tot_par;

        public String COD_TOT_PAR {
            get { return cod_tot_par; }
            set { cod_tot_par = value; }
        }
        private String vlr_acum_tot;

        public String VLR_ACUM_TOT
        {
            get { return vlr_acum_tot; }
            set { vlr_acum_tot = value; }
        }
        private String nr_tot;

        public String NR_TOT
        {
            get { return nr_tot; }
            set { nr_tot = value; }
        }
        private String descr_nr_tot;

        public String DESCR_NR_TOT {
            get { return descr_nr_tot; }
            set { descr_nr_tot = value; }
        }

        #endregion
        #region Construtor
        /// <summary>
        /// Empty defaults mean an unfilled record still formats as "|" followed by five more pipes
        /// around its formatted values.
        /// </summary>
        public RegistroC420()
        {
            this.REG = string.Empty;
            this.COD_TOT_PAR = string.Empty;
            this.VLR_ACUM_TOT = string.Empty;
            this.NR_TOT = string.Empty;
            this.DESCR_NR_TOT = string.Empty;
        }
        #endregion

        #region Métodos

        public override String ToString() {
            String linha = "";

            try {

                // Argument order fixes column order: COD_TOT_PAR, VLR_ACUM_TOT, NR_TOT, then
                // DESCR_NR_TOT after REG. For REG "C420" and formatted values a..d, the line is
                // "|C420|a|b|c|d|".
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|",
             this.REG
           , this.COD_TOT_PAR.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VLR_ACUM_TOT.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.NR_TOT.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.DESCR_NR_TOT.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
                
            } catch (Exception ex) {
                // Any error from the SetPadraoSped calls or Format propagates, so the caller never
                // receives the empty initial value of linha.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

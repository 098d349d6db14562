/*
 * Holds eleven string values of one record and writes them as a pipe-delimited line from ToString.
 * Quantities, the cancelled quantity, amounts and codes are all kept as text that the caller
 * prepares beforehand. The constructor blanks every property. Formatting places REG unchanged and
 * runs the other ten through SetPadraoSped with identical arguments, so no value receives separate
 * treatment.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC470 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String cod_item;

        public String COD_ITEM {
            get { return cod_item; }
            set { cod_item = value; }
        }
        private String qtd;

        public String QTD {
            get { return qtd; }
            set { qtd = value; }
        }
        private String qtd_canc;

        public String QTD_CANC {
            get { return qtd_canc; }
            set { qtd_canc = value; }
        }
        private String unid;

        public String UNID {
            get { return unid; }
            set { unid = value; }
        }
        private String vl_item;

        public String VL_ITEM {
            get { return vl_item; }
            set { vl_item = value; }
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
        private String vl_pis;

        public String VL_PIS {
            get { return vl_pis; }
            set { vl_pis = value; }
        }
        private String vl_cofins;

        public String VL_COFINS {
            get { return vl_cofins; }
            set { vl_cofins = value; }
        }

        #endregion
        #region Construtor
        /// <summary>
        /// Setting each of the eleven properties to an empty string lets a partially filled record
        /// format, with blank values between their pipes.
        /// </summary>
        public RegistroC470() {
            this.REG        = string.Empty;
            this.COD_ITEM   = string.Empty;
            this.QTD        = string.Empty;
            this.QTD_CANC   = string.Empty;
            this.UNID       = string.Empty;
            this.VL_ITEM    = string.Empty;
            this.CST_ICMS   = string.Empty;
            this.CFOP       = string.Empty;
            this.ALIQ_ICMS  = string.Empty;
            this.VL_PIS     = string.Empty;
            this.VL_COFINS  = string.Empty;
        }
        #endregion

        #region Métodos

        /// <summary>
        /// Returns the line only after every value has been formatted and joined. If any step
        /// throws, nothing is returned.
        /// </summary>
        public override String ToString() {
            String linha = "";

            try {

                // Eleven placeholders take REG, then COD_ITEM through VL_COFINS in declaration
                // order, giving twelve pipes. With REG "C470" and formatted values a..j, the
                // output is "|C470|a|b|c|d|e|f|g|h|i|j|". A new property needs a placeholder and
                // an argument at the matching index.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|{10}|",
             this.REG
           , this.COD_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.QTD.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.QTD_CANC.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.UNID.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.CST_ICMS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.CFOP.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.ALIQ_ICMS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_PIS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_COFINS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
            } catch (Exception ex) {
                // Exceptions from SetPadraoSped or Format are passed to the caller instead of
                // yielding a partial or empty line.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

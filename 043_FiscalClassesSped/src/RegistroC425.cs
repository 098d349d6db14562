/*
 * Represents one record of seven string values and serialises it to a pipe-delimited line via
 * ToString. Quantities and amounts are kept as text, so any numeric formatting has to happen
 * before they are assigned. REG is written untouched. Each other value passes through
 * SetPadraoSped with the same arguments.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC425 {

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
        /// Each property is initialised to an empty string so that formatting a new record does not
        /// feed null into the SetPadraoSped calls.
        /// </summary>
        public RegistroC425() {
            this.REG       = string.Empty;
            this.COD_ITEM  = string.Empty;
            this.QTD       = string.Empty;
            this.UNID      = string.Empty;
            this.VL_ITEM   = string.Empty;
            this.VL_PIS    = string.Empty;
            this.VL_COFINS = string.Empty;
        }
        #endregion
        #region Métodos

        public override String ToString() {
            String linha = "";

            try {

                // Seven placeholders map to REG followed by COD_ITEM, QTD, UNID, VL_ITEM, VL_PIS
                // and VL_COFINS. With REG "C425" and formatted values a..f, the result is
                // "|C425|a|b|c|d|e|f|", with eight pipes in all.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|",
             this.REG
           , this.COD_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.QTD.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.UNID.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_PIS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_COFINS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
            } catch (Exception ex) {
                // The exception goes back to the caller, and no line is produced for this record.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

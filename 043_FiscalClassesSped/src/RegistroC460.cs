/*
 * Stores ten string values describing one record and turns them into a single pipe-delimited line.
 * The values, including document numbers, dates, amounts and CPF_CNPJ, are held purely as text,
 * and no check is made on their content or length here. REG is inserted exactly as assigned. The
 * nine others each pass through SetPadraoSped with the same argument set before being joined.
 */
using System;
using System.Windows.Forms;
using UteisExtensions;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped {
    public class RegistroC460 {

        #region Propriedades

        private String reg;

        public String REG {
            get { return reg; }
            set { reg = value; }
        }
        private String cod_mod;

        public String COD_MOD {
            get { return cod_mod; }
            set { cod_mod = value; }
        }
        private String cod_sit;

        public String COD_SIT {
            get { return cod_sit; }
            set { cod_sit = value; }
        }
        private String num_doc;

        public String NUM_DOC {
            get { return num_doc; }
            set { num_doc = value; }
        }
        private String dt_doc;

        public String DT_DOC {
            get { return dt_doc; }
            set { dt_doc = value; }
        }
        private String vl_doc;

        public String VL_DOC {
            get { return vl_doc; }
            set { vl_doc = value; }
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
        private String cpf_cnpj;

        public String CPF_CNPJ
        {
            get { return cpf_cnpj; }
            set { cpf_cnpj = value; }
        }
        private String nom_adq;

        public String NOM_ADQ
        {
            get { return nom_adq; }
            set { nom_adq = value; }
        }
        #endregion
        #region Construtor
        /// <summary>
        /// All ten properties begin as empty strings, so optional values such as CPF_CNPJ or
        /// NOM_ADQ can be left unset and still format without a null.
        /// </summary>
        public RegistroC460()
        {
            this.REG = string.Empty;
            this.COD_MOD = string.Empty;
            this.COD_SIT = string.Empty;
            this.NUM_DOC = string.Empty;
            this.DT_DOC = string.Empty;
            this.VL_DOC = string.Empty;
            this.VL_PIS = string.Empty;
            this.VL_COFINS = string.Empty;
            this.CPF_CNPJ = string.Empty;
            this.NOM_ADQ = string.Empty;
        }
        #endregion

        #region Métodos

        /// <summary>
        /// Produces the record's line in one step. It has no side effects on the properties, so it
        /// can be called repeatedly and returns the same text while the values are unchanged.
        /// </summary>
        public override String ToString() {
            String linha = "";

            try {

                // Ten placeholders match the ten values in order, giving eleven pipes. With REG
                // "C460" and formatted values a..i, the line is "|C460|a|b|c|d|e|f|g|h|i|".
                // Removing an argument without removing its placeholder makes Format throw.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
             this.REG
           , this.COD_MOD.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.COD_SIT.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.NUM_DOC.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.DT_DOC.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_DOC.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_PIS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.VL_COFINS.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.CPF_CNPJ.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true)
           , this.NOM_ADQ.SetPadraoSped(TipoDadoEFD.Texto, 3, 0, true));
                
            } catch (Exception ex) {
                // Errors are rethrown to the caller rather than swallowed, so the empty starting
                // value of linha is never returned.
                throw (ex);
            }
            return linha;
        }
        #endregion
    }
}

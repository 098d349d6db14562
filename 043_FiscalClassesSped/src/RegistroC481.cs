/*
 * Holds the fields of one PIS line as strings and renders them as a single pipe-delimited text
 * line. A caller creates the object, which starts with every field set to an empty string, then
 * assigns the properties it needs and calls ToString to get the finished line. Nothing in the
 * class validates, parses or converts the values, so whatever text is assigned is what gets
 * formatted.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC481
    {
        #region Propriedades

        /// <summary>
        /// Backing fields, one per public property; their order matches the column order that
        /// ToString writes.
        /// </summary>
        private string registro;
        private string cst_pis;
        private string vl_item;
        private string vl_bc_pis;
        private string aliq_pis;
        private string quant_bc_pis;
        private string aliq_pis_quant;
        private string vl_pis;
        private string cod_item;
        private string cod_cta;

        /// <summary>
        /// The properties are plain get/set pairs with no checks, so any string, including null,
        /// can be stored; a null REG prints as empty text because string.Format renders null
        /// arguments that way.
        /// </summary>
        public string REG { get { return registro; } set { registro = value; } }
        public string CST_PIS { get { return cst_pis; } set { cst_pis = value; } }
        public string VL_ITEM { get { return vl_item; } set { vl_item = value; } }
        public string VL_BC_PIS { get { return vl_bc_pis; } set { vl_bc_pis = value; } }
        public string ALIQ_PIS { get { return aliq_pis; } set { aliq_pis = value; } }
        public string QUANT_BC_PIS { get { return quant_bc_pis; } set { quant_bc_pis = value; } }
        public string ALIQ_PIS_QUANT { get { return aliq_pis_quant; } set { aliq_pis_quant = value; } }
        public string VL_PIS { get { return vl_pis; } set { vl_pis = value; } }
        public string COD_ITEM { get { return cod_item; } set { cod_item = value; } }        
        public string COD_CTA { get { return cod_cta; } set { cod_cta = value; } }
        #endregion Propriedades

        #region Construtores
        /// <summary>
        /// Setting every field to String.Empty means a line built without assigning anything still
        /// yields ten slots rather than relying on null formatting.
        /// </summary>
        public RegistroC481()
        {
            this.REG = String.Empty;
            this.CST_PIS = String.Empty;
            this.VL_ITEM = String.Empty;
            this.VL_BC_PIS = String.Empty;
            this.ALIQ_PIS = String.Empty;
            this.QUANT_BC_PIS = String.Empty;
            this.ALIQ_PIS_QUANT = String.Empty;
            this.VL_PIS = String.Empty;            
            this.COD_ITEM = String.Empty;
            this.COD_CTA = String.Empty;
        }
        #endregion Construtores

        /// <summary>
        /// Each value is placed between pipes, giving eleven pipe characters around ten fields; REG
        /// is written unchanged while the other nine pass through SetPadraoSped first. Reordering
        /// the arguments moves values to different columns of the output.
        /// </summary>
        public override string ToString()
        {
            string retorno = "";
            // Any exception raised while formatting is rethrown, so a caller never receives a
            // partially built or empty line in place of an error.
            try
            {
                retorno = string.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
                   this.REG,
                   this.CST_PIS.SetPadraoSped(),
                   this.VL_ITEM.SetPadraoSped(),
                   this.VL_BC_PIS.SetPadraoSped(),
                   this.ALIQ_PIS.SetPadraoSped(),
                   this.QUANT_BC_PIS.SetPadraoSped(),
                   this.ALIQ_PIS_QUANT.SetPadraoSped(),
                   this.VL_PIS.SetPadraoSped(),                   
                   this.COD_ITEM.SetPadraoSped(),
                   this.COD_CTA.SetPadraoSped());
                 
            }
            catch (Exception erro)
            {               
                throw erro;
            }
            return retorno;
        }

    }
}

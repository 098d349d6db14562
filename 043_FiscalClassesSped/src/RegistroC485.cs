/*
 * Holds the fields of one COFINS line as strings and turns them into a pipe-delimited text line,
 * in the same shape as the PIS record. The caller fills the properties after construction, which
 * leaves every field empty, and then reads the line through ToString. Values are stored exactly as
 * assigned; the only transformation happens at output time, when all fields except REG go through
 * SetPadraoSped.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC485
    {
        #region Propriedades

        /// <summary>
        /// One backing field per property, listed in the order the columns appear in the output
        /// line.
        /// </summary>
        private string registro;
        private string cst_cofins;
        private string vl_item;
        private string vl_bc_cofins;
        private string aliq_cofins;
        private string quant_bc_cofins;
        private string aliq_cofins_quant;
        private string vl_cofins;
        private string cod_item;
        private string cod_cta;

        /// <summary>
        /// Setters accept any string without checks; only the formatting step in ToString shapes
        /// the stored text.
        /// </summary>
        public string REG { get { return registro; } set { registro = value; } }
        public string CST_COFINS { get { return cst_cofins; } set { cst_cofins = value; } }
        public string VL_ITEM { get { return vl_item; } set { vl_item = value; } }
        public string VL_BC_COFINS { get { return vl_bc_cofins; } set { vl_bc_cofins = value; } }
        public string ALIQ_COFINS { get { return aliq_cofins; } set { aliq_cofins = value; } }
        public string QUANT_BC_COFINS { get { return quant_bc_cofins; } set { quant_bc_cofins = value; } }
        public string ALIQ_COFINS_QUANT { get { return aliq_cofins_quant; } set { aliq_cofins_quant = value; } }
        public string VL_COFINS { get { return vl_cofins; } set { vl_cofins = value; } }
        public string COD_ITEM { get { return cod_item; } set { cod_item = value; } }      
        public string COD_CTA { get { return cod_cta; } set { cod_cta = value; } }
        #endregion Propriedades

        #region Construtores
        /// <summary>
        /// Every field starts as String.Empty so that ToString always receives non-null values for
        /// properties the caller never sets.
        /// </summary>
        public RegistroC485()
        {
            this.REG = String.Empty;
            this.CST_COFINS = String.Empty;
            this.VL_ITEM = String.Empty;
            this.VL_BC_COFINS = String.Empty;
            this.ALIQ_COFINS = String.Empty;
            this.QUANT_BC_COFINS = String.Empty;
            this.ALIQ_COFINS_QUANT = String.Empty;
            this.VL_COFINS = String.Empty;           
            this.COD_ITEM = String.Empty;
            this.COD_CTA = String.Empty;
        }
        #endregion Construtores

        /// <summary>
        /// The format string wraps ten values in eleven pipes, for example REG, then CST_COFINS,
        /// and so on through COD_CTA. REG is emitted as stored, and the remaining nine values are
        /// passed through SetPadraoSped before being inserted. Keeping this argument order is what
        /// keeps each value in its expected column.
        /// </summary>
        public override string ToString()
        {
            string retorno = "";
            // Failures from string.Format or SetPadraoSped are rethrown to the caller instead of
            // being swallowed, so retorno is returned only when formatting completes.
            try
            {
                retorno = string.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
                   this.REG,
                   this.CST_COFINS.SetPadraoSped(),
                   this.VL_ITEM.SetPadraoSped(),
                   this.VL_BC_COFINS.SetPadraoSped(),
                   this.ALIQ_COFINS.SetPadraoSped(),
                   this.QUANT_BC_COFINS.SetPadraoSped(),
                   this.ALIQ_COFINS_QUANT.SetPadraoSped(),
                   this.VL_COFINS.SetPadraoSped(),              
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

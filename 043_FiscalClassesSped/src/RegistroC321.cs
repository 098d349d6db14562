/*
 * Holds one record's ten values as text and renders them as one pipe-delimited line. Each property
 * is a plain get/set over its own private field, and the constructor sets all of them to
 * String.Empty. ToString writes REG unchanged and sends the other nine values through the
 * SetPadraoSped extension, each with TipoDadoEFD.NUMERICO and the same arguments. The results are
 * joined in the order COD_ITEM, QTD, UNID, then the five value fields.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC321
    {
        /// <summary>
        /// These backing fields take any string a caller assigns, with no check or conversion. The
        /// stored text is only shaped for output inside ToString.
        /// </summary>
        private String _reg;
        private String _codItem;
        private String _qtd;
        private String _unid;
        private String _vlItem;
        private String _vlDesc;
        private String _vlBcIcms;
        private String _vlIcms;
        private String _vlPis;
        private String _vlCofins;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String COD_ITEM
        {
            get { return _codItem; }
            set { _codItem = value; }
        }

        public String QTD
        {
            get { return _qtd; }
            set { _qtd = value; }
        }

        public String UNID
        {
            get { return _unid; }
            set { _unid = value; }
        }

        public String VL_ITEM
        {
            get { return _vlItem; }
            set { _vlItem = value; }
        }

        public String VL_DESC
        {
            get { return _vlDesc; }
            set { _vlDesc = value; }
        }

        public String VL_BC_ICMS
        {
            get { return _vlBcIcms; }
            set { _vlBcIcms = value; }
        }

        public String VL_ICMS
        {
            get { return _vlIcms; }
            set { _vlIcms = value; }
        }

        public String VL_PIS
        {
            get { return _vlPis; }
            set { _vlPis = value; }
        }

        public String VL_COFINS
        {
            get { return _vlCofins; }
            set { _vlCofins = value; }
        }

        public RegistroC321()
        {
            // Setting every property to String.Empty means a record that is printed before it is
            // filled passes no null value into the formatting calls.
            this.REG        = String.Empty;
            this.COD_ITEM   = String.Empty;
            this.QTD        = String.Empty;
            this.UNID       = String.Empty;
            this.VL_ITEM    = String.Empty;
            this.VL_DESC    = String.Empty;
            this.VL_BC_ICMS = String.Empty;
            this.VL_ICMS    = String.Empty;
            this.VL_PIS     = String.Empty;
            this.VL_COFINS  = String.Empty;
        }

        /// <summary>
        /// Joins ten values with pipes. Ten placeholders produce eleven pipe characters, one before
        /// each value plus one that closes the line.
        /// </summary>
        public override String ToString()
        {
            String srtRetorno = "";

            try
            {
                // Only REG is written exactly as stored. COD_ITEM and UNID go through the same
                // NUMERICO call as the amounts, so whatever that extension does to numeric text is
                // applied to them as well. Placeholder {n} takes the argument at position n after
                // the format string, so adding or reordering a field means keeping both in step.
                srtRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
                                            this.REG,
                                            this.COD_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                            this.QTD.SetPadraoSped(TipoDadoEFD.NUMERICO       , 3, 0, true),
                                            this.UNID.SetPadraoSped(TipoDadoEFD.NUMERICO      , 3, 0, true),
                                            this.VL_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO   , 3, 0, true),
                                            this.VL_DESC.SetPadraoSped(TipoDadoEFD.NUMERICO   , 3, 0, true),
                                            this.VL_BC_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.VL_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO   , 3, 0, true),
                                            this.VL_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO    , 3, 0, true),
                                            this.VL_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true)
                                            );
            }
            catch (Exception ex)
            {
                // An exception from any SetPadraoSped call or from String.Format propagates to the
                // caller, and no partial line is returned.
                throw ex;
            }

            // Reached only when the whole line was built. The empty starting value is always
            // overwritten first.
            return srtRetorno;
        }
    }
}

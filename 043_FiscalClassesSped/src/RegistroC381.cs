/*
 * Holds one record's ten values as text and renders them as a single pipe-delimited line.
 * Properties are plain get/set pairs over private fields, and the constructor sets every one to
 * String.Empty. ToString writes REG unchanged and passes eight of the remaining nine values
 * through SetPadraoSped with TipoDadoEFD.NUMERICO and the same arguments. COD_ITEM instead uses
 * the overload that takes no arguments, so it is the one field here formatted differently from the
 * rest.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC381
    {
        /// <summary>
        /// Backing fields keep whatever text the caller assigns, with no parsing, range check or
        /// conversion.
        /// </summary>
        private String _reg;
        private String _cstPis;
        private String _codItem;
        private String _vlItem;
        private String _vlBcPis;
        private String _aliqPis;
        private String _quantBcPis;
        private String _aliqPisQuant;
        private String _vlPis;
        private String _codCta;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String CST_PIS
        {
            get { return _cstPis; }
            set { _cstPis = value; }
        }

        public String COD_ITEM
        {
            get { return _codItem; }
            set { _codItem = value; }
        }

        public String VL_ITEM
        {
            get { return _vlItem; }
            set { _vlItem = value; }
        }

        public String VL_BC_PIS
        {
            get { return _vlBcPis; }
            set { _vlBcPis = value; }
        }

        public String ALIQ_PIS
        {
            get { return _aliqPis; }
            set { _aliqPis = value; }
        }

        public String QUANT_BC_PIS
        {
            get { return _quantBcPis; }
            set { _quantBcPis = value; }
        }

        public String ALIQ_PIS_QUANT
        {
            get { return _aliqPisQuant; }
            set { _aliqPisQuant = value; }
        }

        public String VL_PIS
        {
            get { return _vlPis; }
            set { _vlPis = value; }
        }

        public String COD_CTA
        {
            get { return _codCta; }
            set { _codCta = value; }
        }

        public RegistroC381()
        {
            // Every property is set to String.Empty so a record printed before being filled passes
            // no null value into the formatting calls.
            this.REG            = String.Empty;
            this.CST_PIS        = String.Empty;
            this.COD_ITEM       = String.Empty;
            this.VL_ITEM        = String.Empty;
            this.VL_BC_PIS      = String.Empty;
            this.ALIQ_PIS       = String.Empty;
            this.QUANT_BC_PIS   = String.Empty;
            this.ALIQ_PIS_QUANT = String.Empty;
            this.VL_PIS         = String.Empty;
            this.COD_CTA        = String.Empty;         
           
        }

        /// <summary>
        /// Joins ten values with pipes. Ten placeholders give eleven pipe characters, one before
        /// each value plus one that closes the line.
        /// </summary>
        public override String ToString()
        {
            String strRetorno = "";

            try
            {
                // REG goes in as stored. COD_ITEM uses the parameterless SetPadraoSped overload,
                // while the rate, base, quantity, amount and account fields all take the NUMERICO
                // call with 3, 0, true. Switching COD_ITEM to the numeric call, or the reverse for
                // another field, changes how that field is written. Placeholder {n} takes the
                // argument at position n, so the list and the format string must change together.
                strRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
                                           this.REG,
                                           this.CST_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO       , 3, 0, true),
                                           this.COD_ITEM.SetPadraoSped(),
                                           this.VL_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO       , 3, 0, true),
                                           this.VL_BC_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO     , 3, 0, true),
                                           this.ALIQ_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO      , 3, 0, true),
                                           this.QUANT_BC_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                           this.ALIQ_PIS_QUANT.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                           this.VL_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO        , 3, 0, true),
                                           this.COD_CTA.SetPadraoSped(TipoDadoEFD.NUMERICO       , 3, 0, true)                                        
                                           );
            }
            catch (Exception ex)
            {
                // An exception from any SetPadraoSped call or from String.Format propagates to the
                // caller, and no partial line is returned.
                throw ex;
            }

            // Reached only after the whole line was built. The empty starting value is always
            // replaced before this point.
            return strRetorno;
        }
    }
}

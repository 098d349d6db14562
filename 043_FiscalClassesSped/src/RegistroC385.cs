/*
 * Holds one record's ten values as text and renders them as a single pipe-delimited line. It has
 * the same layout as the record with PIS fields, with COFINS fields in their place. Each property
 * is a plain get/set over its own private field, and the constructor sets them all to
 * String.Empty. ToString writes REG unchanged, formats COD_ITEM with the SetPadraoSped overload
 * that takes no arguments, and formats every other value with SetPadraoSped using
 * TipoDadoEFD.NUMERICO and the same arguments.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC385
    {
        /// <summary>
        /// These fields store raw caller text. Nothing is validated or converted until ToString
        /// formats it.
        /// </summary>
        private String _reg;
        private String _cstCofins;
        private String _codItem;
        private String _vlItem;
        private String _vlBcCofins;      
        private String _aliqCofins;
        private String _quantBcCofins;
        private String _aliqCofinsQuant;
        private String _vlCofins;
        private String _codCta;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String CST_COFINS
        {
            get { return _cstCofins; }
            set { _cstCofins = value; }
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

        public String VL_BC_COFINS
        {
            get { return _vlBcCofins; }
            set { _vlBcCofins = value; }
        }

        public String ALIQ_COFINS
        {
            get { return _aliqCofins; }
            set { _aliqCofins = value; }
        }

        public String QUANT_BC_COFINS
        {
            get { return _quantBcCofins; }
            set { _quantBcCofins = value; }
        }

        public String ALIQ_COFINS_QUANT
        {
            get { return _aliqCofinsQuant; }
            set { _aliqCofinsQuant = value; }
        }

        public String VL_COFINS
        {
            get { return _vlCofins; }
            set { _vlCofins = value; }
        }

        public String COD_CTA
        {
            get { return _codCta; }
            set { _codCta = value; }
        }

      
        public RegistroC385()
        {
            // All properties start as String.Empty, so even an unfilled record reaches ToString
            // with no null field.
            this.REG                = String.Empty;
            this.CST_COFINS         = String.Empty;
            this.COD_ITEM           = String.Empty;
            this.VL_ITEM            = String.Empty;
            this.VL_BC_COFINS       = String.Empty;
            this.ALIQ_COFINS        = String.Empty;
            this.QUANT_BC_COFINS    = String.Empty;
            this.ALIQ_COFINS_QUANT  = String.Empty;
            this.VL_COFINS          = String.Empty;
            this.COD_CTA            = String.Empty;
        }

        /// <summary>
        /// Ten placeholders, {0} to {9}, produce eleven pipe characters: one before each value and
        /// one closing the line.
        /// </summary>
        public override String ToString()
        {
            String strRetorno = "";

            try
            {
                // Only REG is inserted exactly as stored. COD_ITEM is the single field that uses
                // the parameterless SetPadraoSped overload. CST_COFINS, the value, base, rate,
                // quantity and amount fields, and COD_CTA all share the NUMERICO call with 3, 0,
                // true. A change to one field's treatment belongs in its own call here. Argument
                // order has to stay matched to the placeholder numbers, or values land in the
                // wrong slots.
                strRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|",
                                       this.REG,
                                       this.CST_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO       , 3, 0, true),
                                       this.COD_ITEM.SetPadraoSped(),
                                       this.VL_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO          , 3, 0, true),
                                       this.VL_BC_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO     , 3, 0, true),
                                       this.ALIQ_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO      , 3, 0, true),
                                       this.QUANT_BC_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                       this.ALIQ_COFINS_QUANT.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                       this.VL_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO        , 3, 0, true),
                                       this.COD_CTA.SetPadraoSped(TipoDadoEFD.NUMERICO          , 3, 0, true)                             
                                       );
            }
            catch (Exception ex)
            {
                // Exceptions raised during formatting propagate to the caller, and no partially
                // built line is returned.
                throw ex;
            }

            // Only reached once every value has been formatted and joined. The initial empty
            // string is always overwritten first.
            return strRetorno;
        }
    }
}

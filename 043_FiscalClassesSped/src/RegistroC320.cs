/*
 * Holds one record's nine values as text and turns them into a single pipe-delimited line. Callers
 * fill the properties, each a plain get/set over its own private field, and then call ToString.
 * The constructor first sets every property to String.Empty. ToString writes REG unchanged and
 * passes each of the other eight values through the SetPadraoSped extension, all with the same
 * arguments, before joining them.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC320
    {
        /// <summary>
        /// Each property reads and writes only its own backing field. No setter checks or converts
        /// its input, so any formatting happens only when ToString runs.
        /// </summary>
        private String _reg;
        private String _cstIcms;
        private String _cfop;
        private String _aliqIcms;
        private String _vlOpr;
        private String _vlBcIcms;
        private String _vlIcms;
        private String _vlRedBc;
        private String _codObs;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String CST_ICMS
        {
            get { return _cstIcms; }
            set { _cstIcms = value; }
        }

        public String CFOP
        {
            get { return _cfop; }
            set { _cfop = value; }
        }

        public String ALIQ_ICMS
        {
            get { return _aliqIcms; }
            set { _aliqIcms = value; }
        }

        public String VL_OPR
        {
            get { return _vlOpr; }
            set { _vlOpr = value; }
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

        public String VL_RED_BC
        {
            get { return _vlRedBc; }
            set { _vlRedBc = value; }
        }

        public String COD_OBS
        {
            get { return _codObs; }
            set { _codObs = value; }
        }

        public RegistroC320()
        {
            // Every property starts as String.Empty rather than null, so a record that is built
            // and printed without being filled still reaches ToString with no null value.
            this.REG        = String.Empty;
            this.CST_ICMS   = String.Empty;
            this.CFOP       = String.Empty;
            this.ALIQ_ICMS  = String.Empty;
            this.VL_OPR     = String.Empty;
            this.VL_BC_ICMS = String.Empty;
            this.VL_ICMS    = String.Empty;
            this.VL_RED_BC  = String.Empty;
            this.COD_OBS    = String.Empty;
        }

        /// <summary>
        /// Builds the line by placing the nine values between pipes. Nine placeholders give ten
        /// pipe characters: one before each value and one that closes the line.
        /// </summary>
        public override String ToString()
        {
            String strRetorno = "";

            try
            {
                // REG is placed as stored, and String.Format prints a null argument as nothing.
                // CST_ICMS through COD_OBS each go through SetPadraoSped with TipoDadoEFD.NUMERICO
                // and the same 3, 0, true arguments. Changing how one field is written means
                // changing its own call here, and the argument order must stay matched to the
                // placeholder numbers.
                strRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|",
                                           this.REG,
                                           this.CST_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                           this.CFOP.SetPadraoSped(TipoDadoEFD.NUMERICO      , 3, 0, true),
                                           this.ALIQ_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.VL_OPR.SetPadraoSped(TipoDadoEFD.NUMERICO    , 3, 0, true),
                                           this.VL_BC_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                           this.VL_ICMS.SetPadraoSped(TipoDadoEFD.NUMERICO   , 3, 0, true),
                                           this.VL_RED_BC.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.COD_OBS.SetPadraoSped(TipoDadoEFD.NUMERICO   , 3, 0, true)
                                          );
            }
            catch (Exception ex)
            {
                // Any exception raised by SetPadraoSped or String.Format reaches the caller, and
                // no line is returned in that case.
                throw ex;
            }

            // The empty initial value is never returned, because the try block either assigns the
            // full line or throws.
            return strRetorno;
        }
    }
}

/*
 * Holds one record's twelve values as text and renders them as a single pipe-delimited line. Every
 * property is a plain get/set over its own private field, and the constructor sets all of them to
 * String.Empty so nothing is null until a caller assigns it. ToString writes REG unchanged and
 * passes the remaining eleven values, from SER through COD_CTA, through the SetPadraoSped
 * extension. Each of those calls uses TipoDadoEFD.NUMERICO and the same 3, 0, true arguments.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC350
    {
        /// <summary>
        /// The backing fields store whatever string is assigned, including text for dates and
        /// document numbers, without parsing or validating it.
        /// </summary>
        private String _reg;
        private String _ser;
        private String _subSer;
        private String _numDoc;
        private String _dtDoc;
        private String _cnpjCpf;
        private String _vlMerc;
        private String _vlDoc;
        private String _vlDesc;
        private String _vlPis;
        private String _vlCofins;
        private String _codCta;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String SER
        {
            get { return _ser; }
            set { _ser = value; }
        }

        public String SUB_SER
        {
            get { return _subSer; }
            set { _subSer = value; }
        }

        public String NUM_DOC
        {
            get { return _numDoc; }
            set { _numDoc = value; }
        }

        public String DT_DOC
        {
            get { return _dtDoc; }
            set { _dtDoc = value; }
        }

        public String CNPJ_CPF
        {
            get { return _cnpjCpf; }
            set { _cnpjCpf = value; }
        }

        public String VL_MERC
        {
            get { return _vlMerc; }
            set { _vlMerc = value; }
        }

        public String VL_DOC
        {
            get { return _vlDoc; }
            set { _vlDoc = value; }
        }

        public String VL_DESC
        {
            get { return _vlDesc; }
            set { _vlDesc = value; }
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

        public String COD_CTA
        {
            get { return _codCta; }
            set { _codCta = value; }
        }

        public RegistroC350()
        {
            // Every property begins as String.Empty, so an unfilled record can still be passed to
            // ToString without any null field.
            this.REG       = String.Empty;
            this.SER       = String.Empty;
            this.SUB_SER   = String.Empty;
            this.NUM_DOC   = String.Empty;
            this.DT_DOC    = String.Empty;
            this.CNPJ_CPF  = String.Empty;
            this.VL_MERC   = String.Empty;
            this.VL_DOC    = String.Empty;
            this.VL_DESC   = String.Empty;
            this.VL_PIS    = String.Empty;
            this.VL_COFINS = String.Empty;
            this.COD_CTA   = String.Empty; 
        }

        /// <summary>
        /// Produces the record as one line. Twelve placeholders, {0} to {11}, give thirteen pipe
        /// characters: one before each value and a final closing pipe.
        /// </summary>
        public override String ToString()
        {
            // The variable is always replaced by the formatted line before it is returned.
            String strRetorno = "";

            try
            {
                // REG is inserted as stored. SER, SUB_SER, NUM_DOC, DT_DOC, CNPJ_CPF and COD_CTA
                // all use the same NUMERICO call as the money fields, so any change to how
                // SetPadraoSped treats numeric text also changes how they appear. The argument
                // list must stay in the same order as the placeholder numbers. With twelve
                // arguments, a missing one makes String.Format throw a FormatException when it
                // meets {11}.
                strRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|{10}|{11}|",
                                           this.REG,
                                           this.SER.SetPadraoSped(TipoDadoEFD.NUMERICO     , 3, 0, true),
                                           this.SUB_SER.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.NUM_DOC.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.DT_DOC.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                           this.CNPJ_CPF.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                           this.VL_MERC.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.VL_DOC.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                           this.VL_DESC.SetPadraoSped(TipoDadoEFD.NUMERICO , 3, 0, true),
                                           this.VL_PIS.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true),
                                           this.VL_COFINS.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                           this.COD_CTA.SetPadraoSped(TipoDadoEFD.NUMERICO  , 3, 0, true)
                                           );
            }
            catch (Exception ex)
            {
                // Exceptions from the formatting calls propagate to the caller, so no partially
                // built line is ever returned.
                throw ex;
            }

            // Only reached once all twelve values were formatted and joined.
            return strRetorno;
        }
    }
}

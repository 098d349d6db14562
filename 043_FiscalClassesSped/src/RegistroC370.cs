/*
 * Holds one record's seven values as text and renders them as a single pipe-delimited line.
 * Properties are plain get/set pairs over private fields, and the constructor sets them all to
 * String.Empty. ToString writes REG unchanged and passes NUM_ITEM, COD_ITEM, QTD, UNID, VL_ITEM
 * and VL_DESC through the SetPadraoSped extension with the same NUMERICO arguments.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    public class RegistroC370
    {
        /// <summary>
        /// The fields store raw caller text; formatting is applied only when ToString runs.
        /// </summary>
        private String _reg;
        private String _numItem;
        private String _codItem;
        private String _qtd;
        private String _unid;
        private String _vlItem;
        private String _vlDesc;

        public String REG
        {
            get { return _reg; }
            set { _reg = value; }
        }

        public String NUM_ITEM
        {
            get { return _numItem; }
            set { _numItem = value; }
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

        public RegistroC370()
        {
            // Starting every property at String.Empty keeps an unfilled record free of null values
            // when it is printed.
            this.REG      = String.Empty;
            this.NUM_ITEM = String.Empty;
            this.COD_ITEM = String.Empty;
            this.QTD      = String.Empty;
            this.UNID     = String.Empty;
            this.VL_ITEM  = String.Empty;
            this.VL_DESC  = String.Empty;
        }

        /// <summary>
        /// Seven placeholders give eight pipe characters: one before each value and one at the end
        /// of the line.
        /// </summary>
        public override String ToString()
        {
            String strRetorno = "";

            try
            {
                // Only REG is written as stored. Each of the other six fields uses the identical
                // SetPadraoSped call, including COD_ITEM and UNID. Argument positions must match
                // placeholder numbers {1} to {6}.
                strRetorno = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|",
                                            this.REG,
                                            this.NUM_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.COD_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.QTD.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.UNID.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.VL_ITEM.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true),
                                            this.VL_DESC.SetPadraoSped(TipoDadoEFD.NUMERICO, 3, 0, true)
                                            );
            }
            catch (Exception ex)
            {
                // Any exception raised while formatting propagates to the caller, and no line is
                // returned.
                throw ex;
            }

            return strRetorno;
        }
    }
}

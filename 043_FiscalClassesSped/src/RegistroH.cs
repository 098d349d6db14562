/*
 * Models the block H records of the SPED file as string-property classes: H001, H005, H010 and
 * H990. Each one's ToString renders a single pipe-delimited record. The constructors set every
 * field to String.Empty except VL_ITEM_IR. Each ToString puts REG unformatted in the first slot
 * and runs the other fields through the SetPadraoSped extension. The returned line has leading and
 * trailing pipes and no line terminator.
 */
using System;
using UteisExtensions;

namespace Fiscal.ClassesSped
{
    /// <summary>
    /// Renders two slots; IND_MOV is the only field in this file formatted as TipoDadoEFD.Numerico,
    /// and all others use Texto.
    /// </summary>
    public class RegistroH001
    {
        public string REG { get; set; }
        public string IND_MOV { get; set; }

        public RegistroH001()
        {
            REG = String.Empty;
            IND_MOV = String.Empty;
        }

        public override string ToString()
        {
            String linha = "";

            try
            {
                // For example, REG "H001" yields "|H001|", followed by the formatted IND_MOV and a
                // closing pipe.
                linha = String.Format("|{0}|{1}|"
                    , REG
                    , IND_MOV.SetPadraoSped(TipoDadoEFD.Numerico, 3));
            }
            catch (Exception ex)
            {
                throw ex;
            }

            return linha;
        }
    }

    /// <summary>
    /// DT_INV, VL_INV and MOT_INV are held as strings, so no DateTime or decimal conversion happens
    /// in this class.
    /// </summary>
    public class RegistroH005
    {
        public string REG { get; set; }
        public string DT_INV { get; set; }
        public string VL_INV { get; set; }
        public string MOT_INV { get; set; }

        public RegistroH005()
        {
            REG = String.Empty;
            DT_INV = String.Empty;
            VL_INV = String.Empty;
            MOT_INV = String.Empty;
        }

        public override string ToString()
        {
            String linha = "";

            try
            {
                linha = String.Format("|{0}|{1}|{2}|{3}|"
                    , REG
                    , DT_INV.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , VL_INV.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , MOT_INV.SetPadraoSped(TipoDadoEFD.Texto, 3));
            }
            catch (Exception ex)
            {
                throw ex;
            }

            return linha;
        }
    }

    public class RegistroH010
    {
        public string REG { get; set; }
        public string COD_ITEM { get; set; }
        public string UNID { get; set; }
        public string QTD { get; set; }
        public string VL_UNIT { get; set; }
        public string VL_ITEM { get; set; }
        public string IND_PROP { get; set; }
        public string COD_PART { get; set; }
        public string TXT_COMPL { get; set; }
        public string COD_CTA { get; set; }
        public string VL_ITEM_IR { get; set; }

        public RegistroH010()
        {
            REG = String.Empty;
            COD_ITEM = String.Empty;
            UNID = String.Empty;
            QTD = String.Empty;
            VL_UNIT = String.Empty;
            VL_ITEM = String.Empty;
            IND_PROP = String.Empty;
            COD_PART = String.Empty;
            TXT_COMPL = String.Empty;
            COD_CTA = String.Empty;
            // VL_ITEM_IR alone starts as null rather than empty, which is what lets ToString leave
            // its slot out entirely.
            VL_ITEM_IR = null;
        }

        public override string ToString()
        {
            String linha = "";

            try
            {
                // The format string fixes ten slots, from REG to COD_CTA, whatever their content.
                linha = String.Format("|{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}|{9}|"
                    , REG
                    , COD_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , UNID.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , QTD.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , VL_UNIT.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , VL_ITEM.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , IND_PROP.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , COD_PART.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , TXT_COMPL.SetPadraoSped(TipoDadoEFD.Texto, 3)
                    , COD_CTA.SetPadraoSped(TipoDadoEFD.Texto, 3));

                // When set, VL_ITEM_IR is appended raw, without SetPadraoSped, as an eleventh
                // slot; for example, "15,00" turns a line ending in "|COD_CTA value|" into one
                // ending in "|COD_CTA value|15,00|". An empty string still adds a slot, since only
                // null is skipped.
                if (VL_ITEM_IR != null)
                {
                    linha += VL_ITEM_IR + "|";
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }

            return linha;
        }
    }

    /// <summary>
    /// Closes block H; QTD_LIN_H is whatever count string the caller assigns, formatted as Texto.
    /// </summary>
    public class RegistroH990
    {
        public string REG { get; set; }
        public string QTD_LIN_H { get; set; }

        public RegistroH990()
        {
            REG = String.Empty;
            QTD_LIN_H = String.Empty;
        }

        public override string ToString()
        {
            String linha = "";

            try
            {
                linha = String.Format("|{0}|{1}|"
                    , REG
                    , QTD_LIN_H.SetPadraoSped(TipoDadoEFD.Texto, 3));
            }
            catch (Exception ex)
            {
                throw ex;
            }

            return linha;
        }
    }
}

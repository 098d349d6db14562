/*
 * Extension methods that turn loosely typed values (database cells that may hold DBNull, or plain
 * strings) into decimal, integer, boolean and date values. Null or empty input maps to a default,
 * and text that does not parse throws. The object overloads replace null, empty and DBNull with a
 * default before parsing; the string overloads also treat blank text as the default. SetPadraoSped
 * picks a format by TipoDadoEFD and calls ToDecimal, ToInt64, ToBoolean and FormataCasasDecimais.
 * Truncar rebuilds the number as comma-separated text and parses it back with the string
 * ToDecimal.
 */
using System;
using System.Linq;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;

namespace UteisExtensions
{
    public static class ExtensionsMethods
    {
        /// <summary>
        /// Serializes source into an in-memory stream and reads it back, giving a new object graph
        /// that shares no references with the original; every type in the graph must be
        /// serializable or Serialize throws.
        /// </summary>
        public static T DeepClone<T>(this T source)
                            where T : class
        {
            using (var ms = new MemoryStream())
            {
                var formatter = new BinaryFormatter();
                formatter.Serialize(ms, source);

                // Rewinds to the start, since after Serialize the position sits at the end of the
                // written data.
                ms.Position = 0;
                return (T)formatter.Deserialize(ms);
            }
        }

        public static String ToStringDBNull(this object value)
        {
            String ret = "";

            if (value != DBNull.Value)
            {
                ret = value.ToString();
            }

            return ret;
        }

        /// <summary>
        /// Null, empty text and DBNull all become "0", so they give 0; any other value is parsed
        /// from its ToString with the current culture, and text that does not parse throws.
        /// </summary>
        public static decimal ToDecimal(this object value)
        {
            if (value == null)
            {
                value = "0";
            }
            // DBNull.Value.ToString() returns an empty string, so DBNull is already mapped to "0"
            // by this check.
            if (value.ToString() == "")
            {
                value = "0";
            }
            if (value == DBNull.Value)
            {
                value = "0";
            }

            decimal retorno = 0;
            if (!decimal.TryParse(value.ToString(), out retorno))
            {
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Decimal");
            }

            return retorno;
        }

        /// <summary>
        /// Same handling as the object ToDecimal; int.TryParse with default styles also rejects
        /// fractional text such as "2.5" and values outside the Int32 range, which then throw.
        /// </summary>
        public static int ToInt32(this object value)
        {
            if (value == null)
            {
                value = "0";
            }
            if (value.ToString() == "")
            {
                value = "0";
            }
            if (value == DBNull.Value)
            {
                value = "0";
            }

            int retorno;
            if (!int.TryParse(value.ToString(), out retorno))
            {
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int32");
            }

            return retorno;
        }

        /// <summary>
        /// Same as the object ToInt32, with the wider long range.
        /// </summary>
        public static long ToInt64(this object value)
        {
            if (value == null)
            {
                value = "0";
            }
            if (value.ToString() == "")
            {
                value = "0";
            }
            if (value == DBNull.Value)
            {
                value = "0";
            }

            long retorno;
            if (!long.TryParse(value.ToString(), out retorno))
            {
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int64");
            }

            return retorno;
        }


        /// <summary>
        /// Text equal to "true" or "false" in any letter case goes straight to Convert.ToBoolean;
        /// otherwise null and DBNull give false, only the texts "1" and "0" are accepted, and
        /// anything else throws. Example: "TRUE" gives true, a boxed int 1 gives true through its
        /// text "1", and "yes" throws.
        /// </summary>
        public static bool ToBoolean(this object value)
        {
            if (value != null && (value.ToString().ToLower() == "false" || value.ToString().ToLower() == "true"))
            {
                return Convert.ToBoolean(value);
            }

            if (value == null)
            {
                value = "false";
            }
            if (value == DBNull.Value)
            {
                value = "false";
            }

            bool retorno = false;

            switch (value.ToString())
            {
                case "1":
                    retorno = true;
                    break;
                case "0":
                    retorno = false;
                    break;
                case "false":
                    retorno = false;
                    break;
                case "true":
                    retorno = true;
                    break;
                default:
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Boolean");
            }

            return retorno;
        }

        /// <summary>
        /// Null, empty text and DBNull (whose ToString is empty) all become 1900-01-01 before
        /// parsing; other values are parsed from their text with the current culture.
        /// </summary>
        public static DateTime ToDateTime(this object value)
        {
            if (value == null || value.ToString() == "")
            {
                value = "1900-01-01";
            }

            DateTime retorno = DateTime.MinValue;

            if (value != DBNull.Value)
            {
                if (!DateTime.TryParse(value.ToString(), out retorno))
                {
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo DateTime");
                }
            }

            return retorno;
        }

        /// <summary>
        /// Null and empty text are replaced by "0", and whitespace-only text skips parsing and
        /// keeps ret at 0; other text is parsed with the current culture and throws if that fails.
        /// </summary>
        public static decimal ToDecimal(this string value)
        {
            if (value == null)
            {
                value = "0";
            }
            if (value.ToString() == "")
            {
                value = "0";
            }

            decimal ret = 0;

            if (!String.IsNullOrEmpty(value.Trim()))
            {
                if (!decimal.TryParse(value, out ret))
                {
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Decimal");
                }
            }

            return ret;
        }

        /// <summary>
        /// Same handling as the string ToDecimal, limited to whole numbers in the Int32 range.
        /// </summary>
        public static int ToInt32(this string value)
        {
            if (value == null)
            {
                value = "0";
            }
            if (value.ToString() == "")
            {
                value = "0";
            }

            int ret = 0;

            if (!String.IsNullOrEmpty(value.Trim()))
            {
                if (!int.TryParse(value, out ret))
                {
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int32");
                }
            }

            return ret;
        }

        /// <summary>
        /// Same handling as the string ToInt32, with the long range.
        /// </summary>
        public static long ToInt64(this string value)
        {
            if (value == null)
            {
                value = "0";
            }
            if (value.ToString() == "")
            {
                value = "0";
            }

            long ret = 0;

            if (!String.IsNullOrEmpty(value.Trim()))
            {
                if (!long.TryParse(value, out ret))
                {
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int64");
                }
            }

            return ret;
        }

        /// <summary>
        /// Unlike the object overload, there is no DBNull case: "true" or "false" in any case are
        /// handled first, null gives false, "1" and "0" map to true and false, and anything else,
        /// including empty text, throws.
        /// </summary>
        public static bool ToBoolean(this string value)
        {
            if (value != null && (value.ToString().ToLower() == "false" || value.ToString().ToLower() == "true"))
            {
                return Convert.ToBoolean(value);
            }

            if (value == null)
            {
                value = "false";
            }

            bool retorno = false;

            switch (value)
            {
                case "1":
                    retorno = true;
                    break;
                case "0":
                    retorno = false;
                    break;
                case "false":
                    retorno = false;
                    break;
                case "true":
                    retorno = true;
                    break;
                default:
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Boolean");
            }

            return retorno;
        }

        /// <summary>
        /// Blank text gives DateTime.MinValue, whereas the object overload gives 1900-01-01 for
        /// empty input; the Trim call needs a non-null string.
        /// </summary>
        public static DateTime ToDateTime(this string value)
        {
            DateTime retorno = DateTime.MinValue;

            if(!String.IsNullOrEmpty(value.Trim()))
            {
                if (!DateTime.TryParse(value, out retorno))
                {
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo DateTime");
                }
            }

            return retorno;
        }

        //Efetua o truncamento de valores
        public static decimal Truncar(this decimal value, int numCasas)
        {
            // Works on the text form and splits at a comma, so it expects the current culture to
            // write decimals with a comma.
            string valorRec = value.ToString();
            string[] arrValor = valorRec.Split(',');
            // Keeps numCasas places and cuts without rounding, e.g. 12.349 with 2 places gives
            // "12,34", so 12.34, and 7 gives "7,00", so 7.
            if (arrValor.Length > 1)
            {
                // The two checks both test the original fraction length, so at most one runs:
                // shorter fractions are padded with zeros, equal or longer ones are cut, e.g.
                // "12,3" with 2 places becomes "12,30".
                if (arrValor[1].Length < numCasas)
                {
                    valorRec = string.Format("{0},{1}", arrValor[0], arrValor[1].PadRight(numCasas, '0'));
                }
                if (arrValor[1].Length >= numCasas)
                {
                    valorRec = string.Format("{0},{1}", arrValor[0], arrValor[1].Substring(0, numCasas));
                }
            }
            else
            {
                valorRec = string.Format("{0},{1}", arrValor[0], new String('0', numCasas));
            }
            return UteisExtensions.ExtensionsMethods.ToDecimal(valorRec);
        }

        /// <summary>
        /// Formats a value as text for a SPED field according to its kind. Text passes unchanged,
        /// numbers are reformatted only when campoObrigatorio is set, booleans become "1" or "0",
        /// and dates become ddMMyyyy. Any other kind gives the empty string.
        /// </summary>
        public static string SetPadraoSped(this string value, TipoDadoEFD tipoDado = TipoDadoEFD.Caracter, int tamanho = 0, int casasDecimais = 0, bool campoObrigatorio = false)
        {
            String valorFinal = "";

            switch (tipoDado)
            {
                case TipoDadoEFD.Caracter:
                    valorFinal = String.Format("{0}", value);
                    break;
                case TipoDadoEFD.Numerico:
                    if (campoObrigatorio)
                    {
                        if (casasDecimais > 0)
                        {
                            // Cuts to casasDecimais places without rounding; with a comma-decimal
                            // culture, "3,456" with 2 places gives "3,45".
                            valorFinal = (String.Format("{0}", value.ToDecimal()).FormataCasasDecimais(casasDecimais));
                        }
                        else
                        {
                            // Zero-pads the integer on the left to tamanho digits, e.g. "42" with
                            // tamanho 5 gives "00042"; tamanho 0 adds no padding.
                            valorFinal = String.Format("{0:D" + tamanho.ToString() + "}", value.ToInt64());
                        }
                    }
                    else
                    {
                        valorFinal = String.Format("{0}", (value));
                    }
                    break;
                case TipoDadoEFD.Booleano:
                    if (value.ToBoolean())
                    {
                        valorFinal = "1";
                    }
                    else
                    {
                        valorFinal = "0";
                    }
                    break;
                case TipoDadoEFD.Data:
                    DateTime dataTratada = DateTime.Now;

                    // Only the exact empty string stays empty; whitespace, null or unparsable text
                    // throws ArgumentException.
                    if (value == "")
                    {
                        valorFinal = "";
                    }
                    else if (!DateTime.TryParse(value, out dataTratada))
                    {
                        throw new ArgumentException("Data inválida.");
                    }
                    else
                    {
                        valorFinal = dataTratada.ToString("ddMMyyyy");
                    }
                    break;
                default:
                    break;
            }

            return valorFinal;
        }

        /// <summary>
        /// Blank text gives an empty field instead of the zero that FormataCasasDecimais would
        /// produce for empty input.
        /// </summary>
        public static String FormataCasasDecimaisOpcional(this string value, int numeroCasas)
        {
            if (String.IsNullOrWhiteSpace(value))
            {
                return String.Empty;
            }

            return FormataCasasDecimais(value, numeroCasas);
        }

        /// <summary>
        /// Turns dots into commas, parses with the current culture, and prints the number with a
        /// fixed run of fraction digits. It then keeps the integer part plus the first numeroCasas
        /// digits, cutting rather than rounding; numeroCasas 0 drops the separator and fraction.
        /// Example: "2.5" with 3 places becomes "2,5", then "2,500".
        /// </summary>
        public static String FormataCasasDecimais(this string value, int numeroCasas)
        {
            value = value.Replace(".", ",");

            string ret = "0";

            // A format mask of "0." followed by 100 zeros forces 100 fraction digits, so retArr[1]
            // is long enough for any numeroCasas up to 100.
            string zeros = new String('0', 100);

            if (!String.IsNullOrEmpty(value))
            {
                decimal dec = Convert.ToDecimal(value);

                ret = dec.ToString("0." + zeros);
            }
            else
            {
                ret = (Convert.ToDecimal(ret).ToString("0." + zeros));
            }

            // The split on ',' expects the culture to print a comma as the decimal separator.
            string[] retArr = ret.Split(',');

            ret = retArr[0];

            if (numeroCasas > 0)
            {
                ret = ret + "," + retArr[1].Substring(0, numeroCasas);
            }


            return ret;
        }

        /// <summary>
        /// Blank input gives an empty string. Otherwise line breaks become spaces, the text is cut
        /// to at most length characters, and then it is trimmed, so the result can be shorter than
        /// length. Example: "ab\ncd" with 4 gives "ab c".
        /// </summary>
        public static String LimitarTamanho(this string value, int length)
        {
            if (String.IsNullOrWhiteSpace(value))
            {
                return "";
            }

            value = value.ToString().Replace("\r", " ").Replace("\n", " ");

            return value.Substring(0, Math.Min(length, value.Length)).Trim();
        }


    }
}

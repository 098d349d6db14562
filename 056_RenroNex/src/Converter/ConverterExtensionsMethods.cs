/*
 * Extension methods that turn loosely typed values (object, string, possibly null or DBNull) into
 * decimal, int, long, bool and DateTime, map empty input to a default, and raise a plain Exception
 * when text cannot be parsed. The string overloads feed Truncar and SetPadraoSped, which formats a
 * field by its TipoDadoEFD kind and hands numeric fields with decimals to FormataCasasDecimais,
 * which cuts digits instead of rounding. Truncar and FormataCasasDecimais split text on ',', so
 * they assume the current culture writes decimals with a comma. DeepClone copies an object graph
 * by serializing and deserializing it.
 */
using RenroNex.Converter;
using System;
using System.Data;
using System.Linq;
using System.Text;

namespace RenroNex.Extensions
{
    /// <summary>
    /// A value typed as string binds to the string overloads, not the object ones, so the same text
    /// can behave differently: "  " gives 0 through ToDecimal(string) but throws through
    /// ToDecimal(object).
    /// </summary>
    public static class ConverterExtensionsMethods
    {
        /// <summary>
        /// converte qualquer objeto em um outro objeto igual mas com novas referencias de memoria
        /// </summary>
        public static T DeepClone<T>(this T source)
            where T : class
        {
            if (source == null)
                return null;

            using (var stream = new System.IO.MemoryStream())
            {
                // The runtime type, not T, is serialized, so derived members survive. The graph
                // has no item limit, and preserveObjectReferences is true, so shared references
                // and cycles are rebuilt in the copy rather than duplicated.
                var serializer = new System.Runtime.Serialization.DataContractSerializer(source.GetType(), null, int.MaxValue, false, true, null);
                serializer.WriteObject(stream, source);
                // The stream must be rewound, or ReadObject would start at the end of what was
                // just written.
                stream.Position = 0;
                T result = (T)serializer.ReadObject(stream);
                return result;
            }
        }


        /// <summary>
        /// Converter o valor do Objeto em uma string ignorando valores nulos
        /// </summary>
        /// <returns>caso  valor for nulo ou DBNull retorna um string Vazio</returns>
        public static string ToStringDBNull(this object value)
        {
            string result = "";

            if (value != null && value != DBNull.Value)
                result = value.ToString();

            return result;
        }

        /// <summary>
        /// Converter o valor do Objeto em uma decimal quando for nulo retorna 0
        /// </summary>
        public static decimal ToDecimal(this object value)
        {
            if (value == null)
                value = "0";

            // This check runs after the null test so that ToString is never called on null.
            // DBNull.Value.ToString() is empty, so DBNull is already turned into "0" here.
            if (value.ToString() == "")
                value = "0";

            if (value == DBNull.Value)
                value = "0";

            decimal ret = 0;

            // Parsing uses the current culture. Whitespace-only text is not treated as empty here,
            // so "  " throws.
            if (!decimal.TryParse(value.ToString(), out ret))
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Decimal");

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em uma int quando for nulo retorna 0
        /// </summary>
        public static int ToInt32(this object value)
        {
            if (value == null)
                value = "0";

            if (value.ToString() == "")
                value = "0";

            if (value == DBNull.Value)
                value = "0";

            int ret = 0;

            // A boxed decimal such as 1.5 becomes text with a fractional part, which int.TryParse
            // rejects, so it throws instead of truncating.
            if (!int.TryParse(value.ToString(), out ret))
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int32");

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em uma long quando for nulo retorna 0
        /// </summary>
        public static long ToInt64(this object value)
        {
            if (value == null)
                value = "0";

            if (value.ToString() == "")
                value = "0";

            if (value == DBNull.Value)
                value = "0";

            long ret = 0;

            if (!long.TryParse(value.ToString(), out ret))
                throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int64");

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em um Booleano quando for nulo retorna false
        /// </summary>
        public static bool ToBoolean(this object value)
        {
            // The test ignores case, so "TRUE", "False" and boxed bool values (whose text is
            // "True"/"False") are handled by Convert.ToBoolean.
            if (value != null && (value.ToString().ToLower() == false.ToString().ToLower() || value.ToString().ToLower() == true.ToString().ToLower()))
            {
                return Convert.ToBoolean(value);
            }
            else
            {
                // Null and DBNull become "false" and land on the "false" case. Any other text,
                // such as "yes" or " 1", reaches default and throws.
                if (value == null)
                    value = "false";

                if (value == DBNull.Value)
                    value = "false";


                bool ret = false;

                switch (value.ToString())
                {
                    case "1": ret = true; break;
                    case "0": ret = false; break;
                    case "false": ret = false; break;
                    case "true": ret = true; break;
                    default: throw new Exception("Não foi possível convert esse Valor em String para o Tipo Boolean");
                }

                return ret;
            }
        }

        /// <summary>
        /// Converter o valor do Objeto em uma DateTime quando for nulo retorna 01/01/1900
        /// </summary>
        public static DateTime ToDateTime(this object value)
        {
            // DBNull.Value.ToString() is empty, so DBNull also takes this 1900-01-01 default.
            if (value == null || value.ToString() == "")
                value = "1900-01-01";

            DateTime ret = DateTime.MinValue;

            if (value != DBNull.Value)
            {
                if (!DateTime.TryParse(value.ToString(), out ret))
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo DateTime");
            }

            return ret;
        }


        /// <summary>
        /// The value as ToDecimal reads it, rounded to casas decimal places.
        /// </summary>
        public static decimal ToDecimal(this string value, int casas)
        {
            // AwayFromZero sends midpoints outward: 2.345 with 2 places gives 2.35 and -2.345
            // gives -2.35, where banker's rounding would give 2.34.
            return Math.Round(value.ToDecimal(), casas, MidpointRounding.AwayFromZero);
        }

        /// <summary>
        /// Converter o valor do Objeto em uma decimal quando for nulo retorna 0
        /// </summary>
        public static decimal ToDecimal(this string value)
        {
            if (value == null)
                value = "0";

            if (value.ToString() == "")
                value = "0";

            decimal ret = 0;

            // Whitespace-only text trims to empty and returns 0 without parsing, unlike the object
            // overload, which throws.
            if (!string.IsNullOrEmpty(value.Trim()))
            {
                if (!decimal.TryParse(value, out ret))
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Decimal");
            }

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em uma int quando for nulo retorna 0
        /// </summary>
        public static int ToInt32(this string value)
        {
            if (value == null)
                value = "0";

            if (value.ToString() == "")
                value = "0";


            int ret = 0;

            if (!string.IsNullOrEmpty(value.Trim()))
            {
                // Text with a fractional part, such as "1.5", fails int parsing and throws.
                if (!int.TryParse(value, out ret))
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int32");
            }

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em uma long quando for nulo retorna 0
        /// </summary>
        public static long ToInt64(this string value)
        {
            if (value == null)
                value = "0";

            if (value.ToString() == "")
                value = "0";

            long ret = 0;

            if (!string.IsNullOrEmpty(value.Trim()))
            {
                if (!long.TryParse(value, out ret))
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo Int64");
            }

            return ret;
        }

        /// <summary>
        /// Converter o valor do Objeto em um Booleano quando for nulo retorna false
        /// </summary>
        public static bool ToBoolean(this string value)
        {
            if (value != null && (value.ToString().ToLower() == false.ToString().ToLower() || value.ToString().ToLower() == true.ToString().ToLower()))
            {
                return Convert.ToBoolean(value);
            }
            else
            {
                // There is no DBNull case here. Null becomes "false". Only exact "1" or "0" pass
                // the switch, and other text throws.
                if (value == null)
                    value = "false";

                bool ret = false;

                switch (value.ToString())
                {
                    case "1": ret = true; break;
                    case "0": ret = false; break;
                    case "false": ret = false; break;
                    case "true": ret = true; break;
                    default: throw new Exception("Não foi possível convert esse Valor em String para o Tipo Boolean");
                }

                return ret;
            }
        }

        /// <summary>
        /// Converter o valor do Objeto em uma DateTime quando for nulo ou vazio retorna DateTime.MinValue
        /// </summary>
        public static DateTime ToDateTime(this string value)
        {
            DateTime ret = DateTime.MinValue;

            // Null, empty and whitespace give DateTime.MinValue here, not the 1900-01-01 that the
            // object overload returns.
            if (value != null && !string.IsNullOrEmpty(value.Trim()))
            {
                if (!DateTime.TryParse(value, out ret))
                    throw new Exception("Não foi possível convert esse Valor em String para o Tipo DateTime");
            }

            return ret;
        }


        /// <summary>
        /// Keeps numCasas decimals, by cutting the text at the comma: with 2 places 12,349
        /// gives 12,34 and 5 gives 5,00.
        /// </summary>
        public static decimal Truncar(this decimal value, int numCasas)
        {
            // Cutting the text rather than rounding truncates toward zero for negatives too:
            // -12,349 with 2 places gives -12,34. The rebuilt text is parsed back by
            // ToDecimal(string).
            string retorno = value.ToString();
            string[] valores = retorno.Split(new char[] { ',' });

            if (valores.Length > 1)
            {
                if (valores[1].Length < numCasas)
                    retorno = string.Format("{0},{1}", valores[0], valores[1].PadRight(numCasas, '0'));

                if (valores[1].Length >= numCasas)
                    retorno = string.Format("{0},{1}", valores[0], valores[1].Substring(0, numCasas));
            }
            else
            {
                // No comma found means no fractional part, so numCasas zeros are appended: 7 with
                // 3 places becomes "7,000".
                retorno = string.Format("{0},{1}", valores[0], new String('0', numCasas));
            }



            return retorno.ToDecimal();
        }


        public static String SetPadraoSped(this String value, TipoDadoEFD tipoDado, int tamanho, int casasDecimais, Boolean campoObrigatorio)
        {
            string resultCampo = "";
            // Any value outside the four cases returns "".
            switch (tipoDado)
            {
                case TipoDadoEFD.Caracter:
                    // string.Format turns a null value into "".
                    resultCampo = string.Format("{0}", value);
                    break;
                case TipoDadoEFD.Numerico:

                    if (campoObrigatorio)
                    {
                        if (casasDecimais > 0)
                        {
                            // The text is parsed to decimal and then cut, not rounded, to
                            // casasDecimais: "12,349" with 2 places gives "12,34".
                            resultCampo = string.Format("{0}", value.ToDecimal()).FormataCasasDecimais(casasDecimais);
                        }
                        else
                            resultCampo = string.Format("{0:D" + tamanho.ToString() + "}", value.ToInt64());

                    }
                    else
                        resultCampo = string.Format("{0}", value);

                    break;
                case TipoDadoEFD.Booleano:
                    // ToBoolean(string) throws for text other than true/false in any case, "1" or
                    // "0".
                    if (value.ToBoolean())
                        resultCampo = "1";
                    else
                        resultCampo = "0";
                    break;
                case TipoDadoEFD.Data:

                    DateTime date = DateTime.Now;
                    // The date is parsed with the current culture. Null or unparseable text raises
                    // ArgumentException, and a valid date is written as two-digit day, two-digit
                    // month and four-digit year with no separators.
                    if (!DateTime.TryParse(value, out date))
                    {
                        throw new ArgumentException("Data inválida.");
                    }
                    resultCampo = date.ToString("ddMMyyyy");
                    break;
            }

            return resultCampo;
        }

        public static String FormataCasasDecimaisOpcional(this String value, int numeroCasas)
        {
            // Blank input yields "" here, whereas FormataCasasDecimais would yield a zero such as
            // "0,00".
            if (string.IsNullOrWhiteSpace(value))
            {
                return string.Empty;
            }

            return value.FormataCasasDecimais(numeroCasas);
        }

        /// <summary>
        /// Método para formatar casas decimais sem arredondamento.
        /// </summary>
        public static String FormataCasasDecimais(this String value, int numeroCasas)
        {
            // A '.' is turned into ',' before Convert.ToDecimal reads the text with the current
            // culture.
            value = value.Replace(".", ",");
            String resultado = "0";
            // A '0' placeholder always prints a digit, so the format writes 100 fractional digits.
            // This guarantees valor[1] exists and is long enough for Substring when numeroCasas is
            // at most 100.
            string formatoCasasDecimais = new string('0', 100);

            if (!String.IsNullOrEmpty(value))
                resultado = Convert.ToDecimal(value).ToString("0." + formatoCasasDecimais);
            else
                resultado = Convert.ToDecimal(resultado).ToString("0." + formatoCasasDecimais);

            var valor = resultado.Split(new char[] { ',' });

            // Worked trace: "12.349" with 2 places becomes "12,349", then "12,3490…0", and is cut
            // to "12" + "," + "34" = "12,34". With 0 places only "12" is returned.
            resultado = valor[0];

            if (numeroCasas > 0)
                resultado = resultado + "," + valor[1].Substring(0, numeroCasas);

            return resultado;
        }


        public static String LimitarTamanho(this String value, int length)
        {
            if (string.IsNullOrWhiteSpace(value))
            {
                return "";
            }
            else
            {
                // CR and LF become spaces before cutting. The final Trim can make the result
                // shorter than length: "ab\ncd" with 3 gives "ab " and then "ab".
                value = value.ToString().Replace("\r", " ").Replace("\n", " ");
                return value.Substring(0, Math.Min(length, value.Length)).Trim();
            }
        }


        public static String ConverteIntPtrToString(this IntPtr valor)
        {
            var textoAnsi = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(valor);
            // The ANSI-decoded text is turned back into bytes with Encoding.Default and re-read as
            // UTF-8. Native text that holds UTF-8 bytes comes out correctly when Encoding.Default
            // matches the code page PtrToStringAnsi used.
            var bytesTexto = System.Text.Encoding.Default.GetBytes(textoAnsi);

            return System.Text.Encoding.UTF8.GetString(bytesTexto);

        }
    }
}

namespace RenroNex.Converter
{
    /// <summary>
    /// Selects which branch of SetPadraoSped formats a field.
    /// </summary>
    public enum TipoDadoEFD { Caracter = 0, Numerico = 1, Booleano = 2, Data = 3 }
}

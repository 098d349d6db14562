using System;
using System.Xml;
using RenroNex.Extensions;
using System.Xml.Linq;
using System.Globalization;


namespace EmissorEletronico.Extensions
{
    /// <summary>
    /// XmlTextWriter helpers that write values with fixed formats: dot-decimal numbers, yyyy-MM-dd
    /// dates, 1/0 booleans and escaped text.
    /// </summary>
    public static class XmlTextWriterExtensionMethods
    {
        /// <summary>
        /// Decimals default to three places: 12.5 is written as "12.500".
        /// </summary>
        const int DEFAULT_PRECISION = 3;
        const string DEFAULT_FORMATO_DATA = "yyyy-MM-dd";

        #region WriteElement

        /// <summary>
        /// Whitespace-only values skip accent removal but still reach the escaping step, which
        /// trims them, so the element is written empty. A null value passes through as null.
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, string localName, string value, bool removerCaracteresEspeciais)
        {
            if (!string.IsNullOrWhiteSpace(value))
            {
                if (removerCaracteresEspeciais)
                    value = value.GetStringNoAccents();
            }

            // Text is escaped by hand and written raw, so "&" is written as "&amp;".
            string texto = substituirCaracteresReservados(value);
            xml.WriteStartElement(localName);
            if (!string.IsNullOrEmpty(texto))
                xml.WriteRaw(texto);
            xml.WriteEndElement();
        }
        
        /// <summary>
        /// Escreve uma tag com o valor informado, caso o valor seja maior que o tamanho máximo informado no parametro é feito um trunco
        /// pelo tamanho máximo definido.
        /// </summary>
        /// <param name="xml">Xml que será gravado com o elemento</param>
        /// <param name="localName">Nome da tag</param>
        /// <param name="value">Valor que será descrito na tag</param>
        /// <param name="maxLength">Tamanho máximo que o parametro Valor pode ter</param>
        public static void WriteElement(this XmlTextWriter xml, string localName, string value, int maxLength)
        {
            // Truncation happens before accents are removed and text is escaped, so escaping can
            // make the written text longer than maxLength. For example, "a&b" with maxLength 3 is
            // written as "a&amp;b".
            if (!string.IsNullOrEmpty(value))
                value = value.Substring(0, Math.Min(maxLength, value.Length));  //Se a length informada for maior que o  maxlength o maxlength pega e faz o truncamento

            WriteElement(xml, localName, value, true);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, string value)
        {
            WriteElement(xml, localName, value, true);
        }

        /// <summary>
        /// Null, empty or whitespace values write no element at all, unlike WriteElement, which
        /// writes an empty one.
        /// </summary>
        public static void WriteOptionalElement(this XmlTextWriter xml, string localName, string value, bool removerCaracteresEspeciais)
        {
            if (string.IsNullOrWhiteSpace(value))
                return;

            WriteElement(xml, localName, value, removerCaracteresEspeciais);
        }

        public static void WriteOptionalElement(this XmlTextWriter xml, string localName, string value)
        {
            WriteOptionalElement(xml, localName, value, true);
        }

        /// <summary>
        /// Writes the enum's numeric value, not its name. Convert.ToInt32 throws if the value does
        /// not fit in an int.
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, string localName, System.Enum value)
        {
            WriteElement(xml, localName, Convert.ToInt32(value));
        }

        /// <summary>
        /// A null value writes no element.
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, string localName, long? value)
        {
            if (value == null)
                return;

            WriteElement(xml, localName, value.Value);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, long value)
        {
            // Uses the current culture's integer format.
            xml.WriteElementString(localName, value.ToString());
        }

        //Decimais
        public static void WriteElement(this XmlTextWriter xml, string localName, decimal? value)
        {
            WriteElement(xml, localName, value, DEFAULT_PRECISION);
        }

        /// <summary>
        /// A value of zero writes nothing. Any other value is written with the given precision.
        /// </summary>
        public static void WriteOptionalElement(this XmlTextWriter xml, string localName, decimal value, int precision)
        {
            if (value == 0)
            {
                return;
            }

            WriteElement(xml, localName, value, precision);
        }

        /// <summary>
        /// A null value writes no element.
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, string localName, decimal? value, int precision)
        {
            if (value == null)
                return;

            WriteElement(xml, localName, value.Value, precision);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, decimal value)
        {
            WriteElement(xml, localName, value, DEFAULT_PRECISION);
        }

        /// <summary>
        /// Always uses en-US, so the decimal separator is a dot whatever the machine culture.
        /// Rounds to the given places: 1.23456 with precision 2 is written as "1.23".
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, string localName, decimal value, int precision)
        {
            // formato aceita no xml sempre separado ponto
            string formato = string.Format("f{0}", precision);
            xml.WriteElementString(localName, value.ToString(formato, CultureInfo.CreateSpecificCulture("en-US")));
        }

        //Datas
        public static void WriteElement(this XmlTextWriter xml, string localName, DateTime? value)
        {
            WriteElement(xml, localName, value, DEFAULT_FORMATO_DATA);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, DateTime? value, string format)
        {
            // A null value writes no element.
            if (value == null)
                return;

            WriteElement(xml, localName, value.Value, format);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, DateTime value)
        {
            WriteElement(xml, localName, value, DEFAULT_FORMATO_DATA);
        }

        public static void WriteElement(this XmlTextWriter xml, string localName, DateTime value, string format)
        {
            // Formatted with the current culture. Custom patterns such as yyyy-MM-dd come out the
            // same in any culture, but the culture's calendar is still applied.
            xml.WriteElementString(localName, value.ToString(format));
        }

        //Bool
        public static void WriteElement(this XmlTextWriter xml, string localName, bool value)
        {
            // Booleans are written as 1 or 0, never as true or false.
            xml.WriteElementString(localName, value ? "1" : "0");
        }
        #endregion

        /// <summary>
        /// Trims the text and replaces the five reserved characters. "&amp;" is replaced first so
        /// the ampersands added by the later replacements are not escaped a second time within this
        /// method.
        /// </summary>
        private static string substituirCaracteresReservados(string str)
        {
            if (str == null)
                return null;

            return str.Trim()
                .Replace("&", "&amp;")
                .Replace("<", "&lt;")
                .Replace(">", "&gt;")
                .Replace("\"", "&quot;")
                .Replace("'", "&#39;");
        }
    }
}

/*
 * Small extension helpers: nullable and zero numbers become zero or empty strings, trimmed strings
 * parse into numbers without throwing, typed values are written as XML elements, CNPJ and CPF
 * digits get punctuation masks, and enums yield their Description text. The XML writers funnel
 * into a few base overloads: strings are trimmed, enums and integers go out as integer text,
 * decimals as fixed-point en-US text, and dates through a format string, while the nullable and
 * optional overloads just skip writing when there is nothing to write.
 */
using System;
using System.Xml;
using System.Globalization;
using System.ComponentModel;

namespace NFe.Extensions
{
    public static class NumberExtensionMethods
    {
        /// <summary>
        /// Retorna o valor do Nullable Int32. Caso o valor seja nulo retorna 0
        /// </summary>
        public static Int32 GetDefaultIfNullable(this Int32? value)
        {
            return value ?? 0;
        }

        /// <summary>
        /// Retorna o valor do Nullable decimal. Caso o valor seja nulo retorna 0
        /// </summary>
        public static Decimal GetDefaultIfNullable(this Decimal? value)
        {
            return value ?? 0M;
        }

        public static String ToStringEmptyIfNullable(this Int32? value)
        {
            // An empty format gives the general format in the current culture, the same as calling
            // ToString() with no argument; the other parameterless overloads here rely on the same
            // rule.
            return ToStringEmptyIfNullable(value, String.Empty);
        }

        public static String ToStringEmptyIfNullable(this Int32? value, string format)
        {
            if (value == null) return String.Empty;
            // Example: 7 with format "D3" gives "007"; null gives an empty string whatever the
            // format.
            return value.Value.ToString(format);
        }

        public static String ToStringEmptyIfNullable(this Decimal? value)
        {
            return ToStringEmptyIfNullable(value, String.Empty);
        }

        public static String ToStringEmptyIfNullable(this Decimal? value, string format)
        {
            if (value == null) return String.Empty;
            return value.Value.ToString(format);
        }

        public static String ToStringEmptyIfZero(this Decimal value)
        {
            return ToStringEmptyIfZero(value, String.Empty);
        }

        public static String ToStringEmptyIfZero(this Decimal value, string format)
        {
            // Any decimal equal to zero, including 0.00 with its trailing scale, returns an empty
            // string.
            if (value == 0) return String.Empty;
            return value.ToString(format);
        }
    }

    public static class XmlTextWriterExtensionMethods
    {
        /// <summary>
        /// Decimal places used when a caller gives no precision.
        /// </summary>
        private const int DEFAULT_PRECISION = 3;
        /// <summary>
        /// Year-month-day layout with no time part, used when no date format is given.
        /// </summary>
        private const string DEFAULT_FORMATO_DATA = "yyyy-MM-dd";

        /// <summary>
        /// Escreve os elementos que não podem ficar em branco. Numeros devem ser tratados, preenchendo os valores nulos com zero (0) antes de chamar esse método
        /// </summary>
        public static void WriteElement(this XmlTextWriter xml, String localName, String value)
        {
            // The value is only trimmed; a null value is passed on as null to WriteElementString.
            xml.WriteElementString(localName, removerCaracteresInvalidos(value));
        }

        /// <summary>
        /// Escreve os elementos que podem ficar em branco.
        /// </summary>
        public static void WriteOptionalElement(this XmlTextWriter xml, String localName, String value)
        {
            // Null, empty or whitespace-only text writes no element at all, so the tag is absent
            // rather than empty.
            if (String.IsNullOrWhiteSpace(value)) return;

            WriteElement(xml, localName, value);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, System.Enum value)
        {
            // The enum is written as its underlying integer, not its name; the Int32 from
            // Convert.ToInt32 binds to the Int64 overload below.
            WriteElement(xml, localName, Convert.ToInt32(value));
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Int64? value)
        {
            // A null value writes no element.
            if (value == null) return;
            WriteElement(xml, localName, value.Value);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Int64 value)
        {
            xml.WriteElementString(localName, value.ToString());
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Decimal? value)
        {
            // Nullable decimals default to three decimal places and are skipped when null.
            WriteElement(xml, localName, value, XmlTextWriterExtensionMethods.DEFAULT_PRECISION);
        }

        public static void WriteOptionalElement(this XmlTextWriter xml, String localName, Decimal value, int precision)
        {
            // Zero counts as absent and the element is omitted; any non-zero value is written with
            // the given precision.
            if (value == 0) return;
            WriteElement(xml, localName, value, precision);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Decimal? value, int precision)
        {
            if (value == null) return;
            WriteElement(xml, localName, value.Value, precision);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Decimal value)
        {
            WriteElement(xml, localName, value, XmlTextWriterExtensionMethods.DEFAULT_PRECISION);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, Decimal value, int precision)
        {
            // Builds a fixed-point format such as f2 for precision 2; the en-US culture forces a
            // dot as decimal separator and no thousands separator, so 1234.5 with precision 3
            // becomes 1234.500.
            var formato = String.Format("f{0}", precision);
            xml.WriteElementString(localName, value.ToString(formato, CultureInfo.CreateSpecificCulture("en-US")));
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, DateTime? value)
        {
            // Nullable dates default to the year-month-day layout and are skipped when null.
            WriteElement(xml, localName, value, XmlTextWriterExtensionMethods.DEFAULT_FORMATO_DATA);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, DateTime? value, String format)
        {
            if (value == null) return;
            WriteElement(xml, localName, value.Value, format);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, DateTime value)
        {
            WriteElement(xml, localName, value, XmlTextWriterExtensionMethods.DEFAULT_FORMATO_DATA);
        }

        public static void WriteElement(this XmlTextWriter xml, String localName, DateTime value, String format)
        {
            xml.WriteElementString(localName, value.ToString(format));
        }

        /// <summary>
        /// Only surrounding whitespace is removed; no other characters are touched and null stays
        /// null.
        /// </summary>
        private static String removerCaracteresInvalidos(String str)
        {
            if (str == null)
                return null;
            return str.Trim();
        }
    }

    public static class MaskedStringExtensionMethods
    {
        public static String StringToCNPJ(this String str)
        {
            // Escaped dots are literal punctuation, so a 14-digit string such as 12345678901234
            // becomes 12.345.678/9012-34.
            var mask = new MaskedTextProvider("00\\.000\\.000/0000-00");
            // When Set rejects the input, for instance letters where digits are required, the
            // original string comes back unformatted.
            if (mask.Set(str)) return mask.ToString();
            return str;
        }

        public static String StringToCPF(this String str)
        {
            // Same approach for 11 digits: 12345678901 becomes 123.456.789-01.
            var mask = new MaskedTextProvider("000\\.000\\.000-00");
            if (mask.Set(str)) return mask.ToString();
            return str;
        }
    }

    public static class StringExtensionMethods
    {
        public static Int32? ToIntNullable(this String value)
        {
            Int32? retorno = null;
            Int32 numero = 0;
            // Trim requires a non-null value; TryParse uses the current culture, so " 42 " gives
            // 42 and "abc" gives null.
            if (Int32.TryParse(value.Trim(), out numero))
            {
                retorno = numero;
            }
            return retorno;
        }

        public static Decimal? ToDecimalNullable(this String value)
        {
            Decimal? retorno = null;
            Decimal numero = 0M;
            // Parsed with the current culture, so the decimal separator follows it; unparsable
            // text yields null.
            if (Decimal.TryParse(value.Trim(), out numero))
            {
                retorno = numero;
            }
            return retorno;
        }

        public static Decimal? ToDecimalNullableIfZero(this String value)
        {
            Decimal? retorno = null;
            Decimal numero = 0M;
            // Zero is treated like unparsable text, so "0" returns null just as "abc" does.
            if (Decimal.TryParse(value.Trim(), out numero) && numero != 0)
            {
                retorno = numero;
            }
            return retorno;
        }

        public static Int32 ToInt(this String value)
        {
            Int32 retorno = 0;
            // TryParse sets retorno to 0 on failure, so unparsable text and "0" both return 0 and
            // cannot be told apart here.
            Int32.TryParse(value.Trim(), out retorno);
            return retorno;
        }

        public static Decimal ToDecimal(this String value)
        {
            Decimal retorno = 0;
            // Same as ToInt: a failed parse leaves 0.
            Decimal.TryParse(value.Trim(), out retorno);
            return retorno;
        }
    }

    public static class EnumExtensionMethods
    {
        public static string GetEnumDescription(this System.Enum value)
        {
            // Looks up the enum field named by value.ToString(), so the value is expected to match
            // a single named member.
            System.Reflection.FieldInfo fieldInfo = value.GetType().GetField(value.ToString());
            DescriptionAttribute[] attributes = (DescriptionAttribute[])fieldInfo.GetCustomAttributes(typeof(DescriptionAttribute), false);

            if (attributes != null && attributes.Length > 0)
            {
                // Only the first DescriptionAttribute is used; without one, the member name is
                // returned.
                return attributes[0].Description;
            }
            else
            {
                return value.ToString();
            }
        }
    }
}

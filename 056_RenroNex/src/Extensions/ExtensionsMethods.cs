using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml;

namespace RenroNex.Extensions
{
    /// <summary>
    /// Text and type extensions called through RenroNex.Extensions beside those of
    /// ConverterExtensionsMethods.
    /// </summary>
    public static class ExtensionsMethods
    {
        /// <summary>
        /// Null or text that is no whole number gives 0.
        /// </summary>
        public static int ToInt(this string value)
        {
            int retorno = 0;
            int.TryParse(value, out retorno);
            return retorno;
        }

        /// <summary>
        /// Null or text that is no whole number gives null.
        /// </summary>
        public static int? ToIntNullable(this string value)
        {
            int retorno;
            if (int.TryParse(value, out retorno))
                return retorno;

            return null;
        }

        /// <summary>
        /// Null or text that is no number gives null.
        /// </summary>
        public static decimal? ToDecimalNullable(this string value)
        {
            decimal retorno;
            if (decimal.TryParse(value, out retorno))
                return retorno;

            return null;
        }

        /// <summary>
        /// Zero, null or text that is no number gives null.
        /// </summary>
        public static decimal? ToDecimalNullableIfZero(this string value)
        {
            decimal? retorno = value.ToDecimalNullable();
            return retorno == 0 ? null : retorno;
        }

        public static decimal GetDefaultIfNullable(this decimal? value)
        {
            return value ?? 0M;
        }

        public static string ToStringEmptyIfNullable(this decimal? value, string format)
        {
            return value == null ? string.Empty : value.Value.ToString(format);
        }

        public static string ToStringEmptyIfZero(this decimal value)
        {
            return value == 0 ? string.Empty : value.ToString();
        }

        /// <summary>
        /// 14 digits become 12.345.678/9012-34; text that does not fit the mask is returned as it came.
        /// </summary>
        public static string StringToCNPJ(this string str)
        {
            var mask = new MaskedTextProvider("00\\.000\\.000/0000-00");
            return mask.Set(str) ? mask.ToString() : str;
        }

        /// <summary>
        /// 11 digits become 123.456.789-01; text that does not fit the mask is returned as it came.
        /// </summary>
        public static string StringToCPF(this string str)
        {
            var mask = new MaskedTextProvider("000\\.000\\.000-00");
            return mask.Set(str) ? mask.ToString() : str;
        }

        /// <summary>
        /// 8 digits become 01310-100; text that does not fit the mask is returned as it came.
        /// </summary>
        public static string StringToCEP(this string str)
        {
            var mask = new MaskedTextProvider("00000-000");
            return mask.Set(str) ? mask.ToString() : str;
        }

        /// <summary>
        /// Tira os pontos, traços e barras de CPF, CNPJ, IE, CEP ou telefone.
        /// </summary>
        public static string RemoverSeparadoresDocumento(this string value)
        {
            if (string.IsNullOrEmpty(value))
                return value;

            return value.Replace(".", "").Replace("-", "").Replace("/", "");
        }

        /// <summary>
        /// Reads the text in the given format and writes it as dd/MM/yyyy, HH:mm:ss or both;
        /// text that does not fit the format is returned as it came.
        /// </summary>
        public static string ToDateTimeFomatted(this string value, string formato, TipoData tipoData)
        {
            DateTime data;
            if (!DateTime.TryParseExact(value, formato, CultureInfo.InvariantCulture, DateTimeStyles.None, out data))
                return value;

            switch (tipoData)
            {
                case TipoData.ApenasData: return data.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture);
                case TipoData.ApenasHoras: return data.ToString("HH:mm:ss", CultureInfo.InvariantCulture);
                default: return data.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture);
            }
        }

        /// <summary>
        /// True for a generic type (List, Collection ...) that implements T; string and arrays are not generic.
        /// </summary>
        public static bool ImplementsGenericType<T>(this Type type)
        {
            return type.IsGenericType && typeof(T).IsAssignableFrom(type);
        }

        /// <summary>
        /// The item type of IEnumerable&lt;X&gt;, or null.
        /// </summary>
        public static Type GetEnumerableType(this Type type)
        {
            foreach (Type interfaceType in type.GetInterfaces())
            {
                if (interfaceType.IsGenericType && interfaceType.GetGenericTypeDefinition() == typeof(IEnumerable<>))
                    return interfaceType.GetGenericArguments()[0];
            }

            return null;
        }
    }

    public static class EnumExtensionMethods
    {
        /// <summary>
        /// The text of the member's [Description], or the member's name when it has none.
        /// </summary>
        public static string GetEnumDescription(this System.Enum value)
        {
            var campo = value.GetType().GetField(value.ToString());
            var atributos = (DescriptionAttribute[])campo.GetCustomAttributes(typeof(DescriptionAttribute), false);
            return atributos.Length > 0 ? atributos[0].Description : value.ToString();
        }

        /// <summary>
        /// The member of T named (or numbered) by the text, as a procedure returns a status.
        /// </summary>
        public static T ToEnum<T>(this string value) where T : struct
        {
            return (T)System.Enum.Parse(typeof(T), value, true);
        }

        /// <summary>
        /// The member of T whose description (GetEnumDescription) is the text, or null when none is.
        /// </summary>
        public static T? ToEnumNullableByDescripton<T>(this string value) where T : struct
        {
            foreach (System.Enum membro in System.Enum.GetValues(typeof(T)))
                if (membro.GetEnumDescription() == value)
                    return (T)(object)membro;
            return null;
        }

        /// <summary>
        /// The member's [AmbientValue] as T, or the member's name when it has none.
        /// </summary>
        public static T GetEnumAmbientValue<T>(this System.Enum value)
        {
            var campo = value.GetType().GetField(value.ToString());
            var atributos = (AmbientValueAttribute[])campo.GetCustomAttributes(typeof(AmbientValueAttribute), false);
            return (T)Convert.ChangeType(atributos.Length > 0 ? atributos[0].Value : value.ToString(), typeof(T));
        }
    }

    public static class StringExtensionMethods
    {
        /// <summary>
        /// Control characters (the NULs a DLL leaves in a buffer) dropped and the spaces around
        /// trimmed: a "00" return code read from a padded buffer compares as "00".
        /// </summary>
        public static string RemoveInvalidCharacters(this string value)
        {
            return value == null ? null : new string(value.Where(c => !char.IsControl(c)).ToArray()).Trim();
        }

        /// <summary>
        /// Base64 text back to the UTF-8 text it holds.
        /// </summary>
        public static string Base64Decode(this string value)
        {
            return Encoding.UTF8.GetString(Convert.FromBase64String(value));
        }

        /// <summary>
        /// Only the digits of the text, as typed or pasted with separators: "3519 0112-345" gives "35190112345".
        /// </summary>
        public static string ExtractNumber(this string value)
        {
            return value == null ? null : new string(value.Where(char.IsDigit).ToArray());
        }

        /// <summary>
        /// Accented letters become plain ones (ç becomes c); with removerCaracterEspecial what is
        /// then left outside printable ASCII (º, ª, – ...) is dropped.
        /// </summary>
        public static string GetStringNoAccents(this string value, bool removerCaracterEspecial = true)
        {
            if (value == null)
                return null;

            var texto = new StringBuilder();
            foreach (char c in value.Normalize(NormalizationForm.FormD))
            {
                if (CharUnicodeInfo.GetUnicodeCategory(c) == UnicodeCategory.NonSpacingMark)
                    continue;
                if (removerCaracterEspecial && (c < ' ' || c > '~'))
                    continue;
                texto.Append(c);
            }
            return texto.ToString().Normalize(NormalizationForm.FormC);
        }
    }

    public static class MaskedStringExtensionMethods
    {
        /// <summary>
        /// Zeros on the left up to the width of the mask ("000000"): "42" becomes "000042".
        /// </summary>
        public static string FormartarZerosAEsquerda(string value, string mascara)
        {
            return value.PadLeft(mascara.Length, '0');
        }
    }

    public static class NumberExtensionMethods
    {
        /// <summary>
        /// Cuts the value to the given decimal places without rounding: 1.239 gives 1.23.
        /// </summary>
        public static decimal TruncateDigits(this decimal value, int digits)
        {
            decimal fator = (decimal)Math.Pow(10, digits);
            return Math.Truncate(value * fator) / fator;
        }

        /// <summary>
        /// Rounds up to the given decimal places: 1.231 gives 1.24.
        /// </summary>
        public static decimal RoundUp(this decimal value, int digits)
        {
            decimal fator = (decimal)Math.Pow(10, digits);
            return Math.Ceiling(value * fator) / fator;
        }
    }

    public static class XmlElementExtensionMethods
    {
        /// <summary>
        /// This element when it has the given tag name, else the first element below it that has,
        /// or null (a signature goes into the document's root element, as NF-e's NFe and evento).
        /// </summary>
        public static XmlElement GetChildElementByTagName(this XmlElement element, string tagName)
        {
            if (element.LocalName == tagName || element.Name == tagName) return element;
            return element.GetElementsByTagName(tagName).OfType<XmlElement>().FirstOrDefault();
        }
    }
}

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;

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
    }
}

/*
 * Formats digit strings with fixed masks using MaskedTextProvider, and returns the input unchanged
 * when it does not fit the mask.
 */
using System.ComponentModel;

namespace PedidosOnline.Extensions
{
    public static class MaskedStringExtensionMethods
    {
        public static string StringToCNPJ(this string str)
        {
            MaskedTextProvider mask = new MaskedTextProvider(@"00\.000\.000/0000-00");
            // Set returns false when the text cannot be placed in the mask, such as a letter in a
            // digit slot; for example, "12345678000195" becomes "12.345.678/0001-95".
            if (mask.Set(str))
                return mask.ToString();
            else
                return str;
        }

        public static string StringToCPF(this string str)
        {
            MaskedTextProvider mask = new MaskedTextProvider(@"000\.000\.000-00");
            if (mask.Set(str))
                return mask.ToString();
            else
                return str;
        }

        public static string StringToCEP(this string str)
        {
            MaskedTextProvider mask = new MaskedTextProvider(@"00000-000");
            if (mask.Set(str))
                return mask.ToString();
            else
                return str;
        }
    }
}

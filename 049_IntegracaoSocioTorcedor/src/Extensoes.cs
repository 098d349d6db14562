using System;

namespace IntegracaoSocioTorcedor
{
    public static class Extensoes
    {
        /// <summary>
        /// The value in the current culture with casas decimal places, rounded or else cut.
        /// </summary>
        public static decimal ToDecimal(this string valor, int casas, bool arredondar)
        {
            decimal numero = Convert.ToDecimal(valor);
            decimal fator = (decimal)Math.Pow(10, casas);
            return arredondar ? Math.Round(numero, casas, MidpointRounding.AwayFromZero) : Math.Truncate(numero * fator) / fator;
        }
    }
}

/*
 * Serializable settings of three strings, plus a nested Consumacao created eagerly so it is
 * non-null on construction.
 */
using System;


namespace ServicoIntegracao
{
    [Serializable]
    public class ConfigCartao
    {
        public String cadastroPortaria = "", gerarCartoes = "", cobrarConsumacao = "";
        public Classes.Consumacao consumacao = new Classes.Consumacao();
    }
}

/*
 * Serializable pair of strings, masculina and feminina, both defaulting to empty.
 */
using System;

namespace ServicoIntegracao.Classes
{
    [Serializable]
    public class Consumacao
    {
        public String masculina = "", feminina = "";
    }
}

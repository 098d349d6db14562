/*
 * Serializable item with a double qtd that can hold fractions; the remaining fields default to
 * zero or empty.
 */
using System;

namespace ServicoIntegracao
{
    [Serializable]
    public class ItemPedido
    {
        public Int64 codigo = 0;
        public Double qtd = 0;
        public String obs = "";
        public int numItem = 0;
        public String comanda = "";
    }
}

/*
 * Serializable record whose numero defaults to the string "0", not empty.
 */
using System;

namespace ServicoIntegracao
{
    [Serializable]
    public class Mesa
    {
        public String numero = "0", status = "", comanda = "";
        public Int64 agrupada = 0;
        }
}

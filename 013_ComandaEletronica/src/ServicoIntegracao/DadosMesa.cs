/*
 * Serializable record whose agrupamento starts at -1, with mesaValida and comanda empty and
 * fechada false.
 */
using System;

namespace ServicoIntegracao
{
    [Serializable]
    public class DadosMesa
    {
        public Int64 agrupamento = -1;
        public String mesaValida = "";
        public Boolean fechada = false;
        public String comanda = "";
    }
}

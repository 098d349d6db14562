/*
 * Serializable holder of four public fields with defaults; agrupamento starts at -1.
 */
using System;

namespace ServicoIntegracao.Classes
{
    [Serializable()]
    public class DadosMesa
    {
        public long agrupamento = -1;
        public string mesaValida = "";
        public bool fechada = false;
        public string comanda = "";
    }
}

/*
 * Serializable item record; qtd and precoUnit are double, so quantity times price can carry binary
 * rounding error.
 */
using System;

namespace ServicoIntegracao
{
    [Serializable]
    public class ItemConf
    {
        public Int64 codigo = 0;
        public String nomeProduto = "";
        public Double qtd = 0;
        public double precoUnit = 0;
        public int numeroItem = 0;
        public bool servico = false;
        public String comanda = "";
    }
}

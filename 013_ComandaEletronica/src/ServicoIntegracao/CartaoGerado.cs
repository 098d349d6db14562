/*
 * Serializable card record whose strings start as empty strings, not null, and whose consumacao
 * field starts as a new instance.
 */
using System;

namespace ServicoIntegracao
{
    [Serializable]
    public class CartaoGerado
    {
        public String cartao = "";
        public String nome = "";
        public String cobrarConsumacao = "";
        public String sexo = "";
        public Classes.Consumacao consumacao = new Classes.Consumacao();
    }
}

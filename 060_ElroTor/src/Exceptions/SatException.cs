/*
 * Exception for SAT failures that keeps a return code, a message and an observation, with the
 * message also passed to the base Exception. ToString puts code and message on separate lines and
 * adds the observation line only when it is non-empty.
 */
using System;
using System.Text;

namespace ElroTor.Exceptions
{
    public  class SatException : Exception
    {
        public string CodigoRetorno { get; set; }

        public string Mensagem { get; set; }

        public string Observacao { get; set; }

        public SatException(string codigoRetorno, string mensagem, string observacao) : base(mensagem)
        {
            CodigoRetorno = codigoRetorno;
            Mensagem = mensagem;
            Observacao = observacao;
        }

        public override string ToString()
        {
            StringBuilder sb = new StringBuilder();
            sb.AppendFormat("Código Retorno: {0}", CodigoRetorno).AppendLine();
            sb.AppendFormat("Mensagem: {0}", Mensagem).AppendLine();

            if (!string.IsNullOrEmpty(Observacao))
                sb.AppendFormat("Observação: {0}", Observacao).AppendLine();

            return sb.ToString();
        }
    }
}

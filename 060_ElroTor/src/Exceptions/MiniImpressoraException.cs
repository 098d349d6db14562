/*
 * Exception that carries only a message, handed to the base Exception.
 */
using System;

namespace ElroTor.Exceptions
{
    public class MiniImpressoraException : Exception
    {
        public MiniImpressoraException(string mensagem) : base(mensagem)
        {
        }
    }
}

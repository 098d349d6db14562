/*
 * Exception that wraps another, reusing its message and keeping it as the inner exception.
 */
using System;

namespace ImportadorFechamentoCaixa
{
    public class InternetException : Exception
    {
            public InternetException()
        {
        }

        public InternetException(Exception innerExecption)
            :
            base(innerExecption != null ? innerExecption.Message : "", innerExecption)
        {
        }
    }
}

/*
 * Follows InnerException links to return the deepest exception in a chain, or null when given
 * null.
 */
using System;

namespace PedidosOnline.Extensions
{
    public static class ExceptionExtensionMethods
    {
        public static Exception GetInception(this Exception ex)
        {
            if (ex == null)
                return null;

            Exception atual = ex;
            while (atual.InnerException != null)
                atual = atual.InnerException;

            return atual;
        }
    }
}

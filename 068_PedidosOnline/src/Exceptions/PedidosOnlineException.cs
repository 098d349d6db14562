/*
 * Application exception type that only passes its message to Exception.
 */
using System;

namespace PedidosOnline.Exceptions
{
    public class PedidosOnlineException : Exception
    {
        public PedidosOnlineException(String message)
            : base(message)
        {

        }
    }
}

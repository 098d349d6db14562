/*
 * Generic completion payload that pairs a request ID with a typed result.
 */
using System;

namespace PedidosOnline.InObjects
{
    public abstract class CallbackIn<T>: BaseIn
    {
        public Guid RequestID { get; set; }
        public T Resultado { get; set; }
    }
}

/*
 * Authentication completion, keyed by request ID, that reports whether the login was valid.
 */
using System;

namespace PedidosOnline.InObjects.Seguranca
{
    public class AutenticarFuncionarioCompletedIn : BaseIn
    {
        public Guid RequestID { get; set; }
        public Boolean Valido { get; set; }
    }
}

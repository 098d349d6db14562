/*
 * Authentication response in which Valido is false unless it is set.
 */
using System;

namespace PedidosOnline.OutObjects.Seguranca
{
    public class AutenticarFuncionarioOut : BaseOut
    {
        public Boolean Valido { get; set; }
    }
}

/*
 * Identifies an employee by code and name.
 */
using System;

namespace PedidosOnline.Common
{
    public class FuncionarioDTO
    {
        public Int32 Codigo { get; set; }

        public String Nome { get; set; }
    }
}

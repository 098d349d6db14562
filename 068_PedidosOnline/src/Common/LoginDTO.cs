/*
 * Login input; code 9999 is checked against the master password.
 */
using System;

namespace PedidosOnline.Common
{
    public class LoginDTO
    {
        public Int32 Codigo { get; set; }

        public String Senha { get; set; }
    }
}

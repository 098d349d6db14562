/*
 * Base response type whose Erros list holds error messages and stays null unless it is assigned.
 */
using System;
using System.Collections.Generic;

namespace PedidosOnline.OutObjects
{
    public class BaseOut
    {
        public List<String> Erros { get; set; }
    }
}

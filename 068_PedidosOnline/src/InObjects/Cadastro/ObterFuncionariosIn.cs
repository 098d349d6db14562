/*
 * Employee-list request input with the establishment and integration code, plus a completion
 * payload that pairs a request ID with the returned employees.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Cadastro
{
    public class ObterFuncionariosCompletedIn
    {
        public Guid RequestID { get; set; }
        public List<FuncionarioDTO> Funcionarios { get; set; }
    }

    public class ObterFuncionariosIn : BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
    }
}

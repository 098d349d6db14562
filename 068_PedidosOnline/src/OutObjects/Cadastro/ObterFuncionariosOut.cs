/*
 * Employee-list response carrying the returned employees alongside the inherited errors.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Cadastro
{
    public class ObterFuncionariosOut : BaseOut
    {
        public List<FuncionarioDTO> Funcionarios { get; set; }
    }
}

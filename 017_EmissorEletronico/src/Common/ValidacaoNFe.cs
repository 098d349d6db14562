/*
 * Reports a validation result. The error list stays null until it is assigned.
 */
using System.Collections.Generic;

namespace EmissorEletronico.Common
{
    public class ValidacaoNFe : BaseDTO
    {
        public bool Valido { get; set; }
        public List<DetalheErroNFe> Erros { get; set; }
    }
}

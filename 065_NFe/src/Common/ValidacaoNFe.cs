/*
 * Validation result: a validity flag plus a list of DetalheErroNFe errors.
 */
using System;
using System.Collections.Generic;

namespace NFe.Common
{
    public class ValidacaoNFe: IBaseDTO
    {
        public Boolean Valido { get; set; }
        public List<DetalheErroNFe> Erros { get; set; }
    }
}

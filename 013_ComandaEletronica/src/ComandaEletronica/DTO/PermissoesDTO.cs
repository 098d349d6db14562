/*
 * Serializable record of string flags defaulting to "false", with comanda defaulting to empty.
 */
using System;

namespace ComandaEletronica.DTO
{
	[Serializable]
	public class PermissoesDTO
	{
        public String lancamento = "false",
		fechamento = "false",
		transferencia = "false",
		contaSemServico = "false",
		comanda = "",
        aplicarDesconto = "false";

    }
}

/*
 * One payment line of a note: the payment type and the amount paid with it.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class FormaPagamentoDTO : BaseDTO
    {
        #region Propriedades
        public TipoFormaPagamentoEnum Tipo { get; set; }
        public Decimal Valor { get; set; }
        #endregion Propriedades
    }
}

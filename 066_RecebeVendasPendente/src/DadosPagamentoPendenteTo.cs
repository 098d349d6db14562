/*
 * Holds one pending account read from the database: its store, screen type, payment type, account
 * number and amounts, which the payment screens then settle.
 */
using System;

namespace RecebeVendasPendente
{
    public class DadosPagamentoPendenteTo
    {
        public String TipoTela{ get; set; }
        public int Loja{ get; set; }
        public string TipoPagamento{ get; set; }
        public double NumConta{ get; set; }
        public decimal ValorSubtotal{ get; set; }
        public decimal ValorServico{ get; set; }
        public decimal ValorTotal{ get; set; }
        public decimal ValorDesconto{ get; set; }
        public decimal ValorAcrescimo{ get; set; }
        public decimal ValorDiferencaConsumacao{ get; set; }
    }
}

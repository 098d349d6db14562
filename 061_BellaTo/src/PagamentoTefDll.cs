/*
 * Carries one card payment with no logic, only auto-properties: paid and total amounts, a sale
 * Guid, the payment form, card brand code and description, client and establishment receipts, card
 * digits and security code, the host NSU, discount and discounted totals, the bill total and a
 * card-split count.
 */
using System;

namespace BellaTo
{
    public class PagamentoTefDll
    {
        public int Id { get; set; }

        public decimal ValorPago { get; set; }

        public decimal ValorTotal { get; set; }

        public Guid GuidVenda { get; set; }

        public BellaTo.Enumerator.FormaPagamentoEnum FormaPagamento { get; set; }

        public string CodigoBandeiraCartao { get; set; }

        public string DescricaoBandeiraCartao { get; set; }

        public string ComprovanteCliente { get; set; }

        public string ComprovanteEstabelecimento { get; set; }

        public string QuatroUltimosDigitosCartao { get; set; }

        public string CodigoSegurancaCartao { get; set; }

        /// <summary>
        /// Campo numero do comprovante de venda (NSU Host)
        /// </summary>
        public string nsuHost { get; set; }

        public decimal DescontoCieloPremia { get; set; }

        public decimal ValorTotalComDesconto { get; set; }

        public decimal ValorTotalConta { get; set; }

        public int QuantidadeDivisaoCartao { get; set; }
    }
}

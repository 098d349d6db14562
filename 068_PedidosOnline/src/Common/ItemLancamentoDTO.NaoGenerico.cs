/*
 * Carries one ordered item together with the data needed to launch it: table and item numbers,
 * sale Guid, movement sequence, customer, integration and external codes, CPF-on-receipt and
 * paid-online flags.
 */
using System;

namespace PedidosOnline.Common
{
    internal class ItemLancamentoDTO
    {
        public int NumeroMesa { get; set; }
        public int NumeroItem { get; set; }
        public Guid GuidVenda { get; set; }
        public ClienteDTO Cliente { get; set; }
        public int NumeroSequenciaMovimentacao { get; set; }
        public int CodigoCliente { get; set; } //Integracao
        public int CodigoIntegracao { get; set; }
        public string CodigoExterno { get; set; }
        public bool IncluirCPFNaNota { get; set; } //Integracao
        public bool PagoOnline { get; set; }
        public ItemPedidoDTO ItemPedido { get; set; }
    }
}

/*
 * Menu request input with the establishment, integration code and an optional update date, plus a
 * completion payload that pairs a request ID with the returned products.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Cadastro
{
    public class ObterCardapioCompletedIn
    {
        public Guid RequestID { get; set; }
        public List<ProdutoDTO> Produtos { get; set; }
    }

    public class ObterCardapioIn : BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public DateTime? DataAtualizacao { get; set; }
    }
}

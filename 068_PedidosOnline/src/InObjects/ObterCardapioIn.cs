/*
 * Menu query input; DataAtualizacao is nullable, so a query may omit the date.
 */
using System;

namespace PedidosOnline.InObjects
{
    public class ObterCardapioIn : BaseIn
    {
        public string CodigoEstabelecimento { get; set; }
        public DateTime? DataAtualizacao { get; set; }
    }
}

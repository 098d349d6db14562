using System;
using System.Collections.Generic;

namespace Classes
{
    /// <summary>
    /// A product the partial menu update brought from the central store.
    /// </summary>
    [Serializable]
    public class ProdutosAtualizado
    {
        public string codigoProduto { get; set; }
        public string descricao { get; set; }
    }

    [Serializable]
    public class listProdutosAtualizados : List<ProdutosAtualizado>
    {
    }
}

namespace NFe.Data
{
    using System;
    using System.Collections.Generic;
    using NFe.Util;

    using ClassesMisterChefNet.Configuracoes;
    using EmissorEletronico.Common;

    public class EstoqueData
    {

        /// <summary>
        /// Each item is passed on separately, with no transaction around the loop, so a failure
        /// partway leaves the earlier items already moved.
        /// </summary>
        public void Movimentar(List<ItemNotaFiscalEletronicaDTO> _listaProdutos, NFe.Enum.TipoMovimentacaoEstoque _tipoMovimentacaoEstoque)
        {
            foreach (var item in _listaProdutos)
            {
                // Entrada sends the quantity negated and any other value sends it unchanged.
                // For example, a quantity of 2.5 with Entrada is sent as "-2.5".
                SessionMisterChef.ComCLS.VerificaBaixaEstoque(Config.ConexaoDados.ToString(),
                    false, item.Produto.Codigo.ToString(), (item.Quantidade * (_tipoMovimentacaoEstoque == NFe.Enum.TipoMovimentacaoEstoque.Entrada ? -1 : 1)).ToString(), string.Empty, string.Empty,
                            SessionMisterChef.CodigoLojaSelecionada.ToString(), false, false, DateTime.Now.ToShortDateString(), false, false, false, false, false, true);
            }

        }

    }
}

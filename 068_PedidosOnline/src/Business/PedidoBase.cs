/*
 * Validates online orders against the product catalog and applies catalog-driven post-processing,
 * generic over the order DTO and its item DTO type. Validation runs top-down from the order to its
 * item list to each item, recursing into fraction parts and adicionais, and gathers message
 * strings instead of throwing, so one call can report several problems. Catalog data comes from
 * one shared CadastroData instance, and logging and stock calls go through the ClasseFuncoesGerais
 * passed in. A subclass validates first, then calls AlterarPrecoMaior before saving and
 * BaixarEstoqueOnline after; static Config switches decide how fractions are priced and whether
 * stock is lowered.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ClassesMisterChefNet;
using PedidosOnline.Common;
using PedidosOnline.Data;
using PedidosOnline.Enum;
using RenroNex.Extensions;
using ClassesMisterChefNet.Configuracoes;
using PedidosOnline.Exceptions;

namespace PedidosOnline.Business
{
    public abstract class PedidoBase<T, T2>
        where T : PedidoDTO<T2>
        where T2 : ItemPedidoDTO<T2>
    {
        protected const String OPERADOR_DESCONTO_PADRAO = "PEDIDO ONLINE";
        protected const String MOTIVO_DESCONTO_PADRAO = "DESCONTO ONLINE";

        internal CadastroData CadastroDataService
        {
            get
            {
                return m_CadastroDataService;
            }
        }

        protected ClasseFuncoesGerais m_ComCLS = null;
        private CadastroData m_CadastroDataService;

        private int m_NumeroMesaTemporarioAtual = 0;

        /// <summary>
        /// Only these quantities are accepted for a part of a split item; 0.333 and 0.334 exist so
        /// three parts can add up to exactly 1 (0.333 + 0.333 + 0.334), which the sum check in
        /// Validar requires.
        /// </summary>
        private readonly decimal[] FRACOES_PERMITIDAS = new decimal[] { 0.25m, 0.333m, 0.334m, 0.5m };

        public PedidoBase(ClasseFuncoesGerais ComCLS)
        {
            this.m_ComCLS = ComCLS;
            this.m_CadastroDataService = new CadastroData();
        }

        /// <summary>
        /// Does nothing unless Config_Vendas_Baixar_Estoque_OnLine is on; otherwise the whole item
        /// tree is walked, and any failure to lower stock surfaces as an exception to the caller.
        /// </summary>
        protected void BaixarEstoqueOnline(T pedido)
        {
            if (!Config.Config_Vendas_Baixar_Estoque_OnLine)
            {
                return;
            }

            this.baixarEstoqueOnlineItens(pedido.Itens);
        }

        /// <summary>
        /// With Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, each part of a split item is charged
        /// at the dearest part's price: the difference goes in AcrescimoDiferencaFracionada.
        /// </summary>
        protected T AlterarPrecoMaior(T pedido)
        {
            // Returns the order untouched when the setting is off or there are no items; otherwise
            // the DTOs are changed in place and the same object is returned.
            if (!Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior || pedido.Itens == null)
                return pedido;

            // Only split items with at least one part are repriced, so Max below never sees an
            // empty list.
            foreach (T2 item in pedido.Itens.Where(a => a.TipoItem == TipoItemEnum.Fracionado && a.ItensFracao != null && a.ItensFracao.Count > 0))
            {
                decimal maiorPreco = item.ItensFracao.Max(a => a.Produto.PrecoVenda);
                // Example: parts of 0.5 at 40.00 and 0.5 at 30.00 give maiorPreco 40.00, so the
                // first part gets 0 and the second gets (40.00 - 30.00) * 0.5 = 5.00.
                foreach (T2 itemFracao in item.ItensFracao)
                    itemFracao.AcrescimoDiferencaFracionada = (maiorPreco - itemFracao.Produto.PrecoVenda) * itemFracao.Quantidade;
            }

            return pedido;
        }

        /// <summary>
        /// Totals the adicionais below an item without the item's own ValorTotal: each part and
        /// each adicional is walked recursively, then this item's direct adicionais are added.
        /// Example: an adicional worth 3.00 that carries its own adicional worth 1.00 contributes
        /// 1.00 from the recursion plus 3.00 directly, 4.00 in all.
        /// </summary>
        protected decimal CalcularTotalAdicionais(T2 item)
        {
            decimal retorno = 0;

            if (item.ItensFracao != null)
            {
                retorno += item.ItensFracao.Sum(a => this.CalcularTotalAdicionais(a));
            }

            if (item.ItensAdicionais != null)
            {
                retorno += item.ItensAdicionais.Sum(a => this.CalcularTotalAdicionais(a));
            }

            retorno += item.ItensAdicionais == null ? 0 : item.ItensAdicionais.Sum(b => b.ValorTotal);

            return retorno;
        }

        /// <summary>
        /// A null order yields only MSG_ERRO_04 and stops there. An invalid integration code adds
        /// MSG_ERRO_05, but the items are still checked, so both kinds of errors can come back
        /// together.
        /// </summary>
        protected virtual List<String> Validar(int codigoIntegracao, T pedido)
        {
            List<String> erros = new List<string>();
            try
            {
                if (pedido == null)
                {
                    erros.Add(ResourceErros.MSG_ERRO_04);
                    return erros;
                }

                if (codigoIntegracao <= 0)
                {
                    erros.Add(ResourceErros.MSG_ERRO_05);
                }

                erros.AddRange(this.Validar(codigoIntegracao, pedido.Itens));
            }
            catch (Exception ex)
            {
                // Any exception from the checks, including catalog lookups, is logged and reported
                // as MSG_ERRO_29 next to the errors already gathered, so the caller still gets a
                // list.
                m_ComCLS.cErro.GravaLogErro(ex);
                erros.Add(ResourceErros.MSG_ERRO_29);
            }

            return erros;
        }

        protected virtual List<String> Validar(int codigoIntegracao, List<T2> itens)
        {
            List<String> retorno = new List<string>();
            // An order with no items gets MSG_ERRO_18; top-level items are always validated with
            // the total check on.
            if (itens == null || itens.Count == 0)
            {
                retorno.Add(ResourceErros.MSG_ERRO_18);
            }
            else
            {
                foreach (T2 item in itens)
                {
                    retorno.AddRange(this.Validar(codigoIntegracao, item, true));
                }
            }

            return retorno;
        }

        /// <summary>
        /// Checks one item and everything below it. validarTotal decides whether a normal item's
        /// ValorTotal must equal quantity times price plus Acrescimo minus Desconto; fraction parts
        /// pass false when fractions are charged at the dearest price. Any TipoItem other than
        /// Normal or Fracionado gets only the adicionais checks.
        /// </summary>
        protected virtual List<String> Validar(int codigoIntegracao, T2 item, Boolean validarTotal)
        {
            List<String> retorno = new List<string>();
            // A null item, or a normal item with no Produto, gets MSG_ERRO_19 and nothing else is
            // checked, which keeps the Produto dereferences below from failing.
            if (item == null || item.TipoItem == TipoItemEnum.Normal && item.Produto == null)
            {
                retorno.Add(ResourceErros.MSG_ERRO_19);
            }
            else
            {
                if (item.TipoItem == TipoItemEnum.Normal)
                {
                    // The catalog record may be null; Validar(produto, ...) reports that, and the
                    // later checks that need the record are skipped.
                    ProdutoCompleto produtoMisterchef = this.m_CadastroDataService.ObterProdutoCompleto(item.Produto.Codigo);
                    retorno.AddRange(this.Validar(item.Produto, produtoMisterchef));

                    // Quantity must be positive and have at most three decimals: 1.2345 truncates
                    // to 1.234, differs, and gives MSG_ERRO_41.
                    if (item.Quantidade <= 0)
                    {
                        retorno.Add(String.Format(ResourceErros.MSG_ERRO_20, item.Produto.Descricao));
                    }
                    else if (item.Quantidade != item.Quantidade.TruncateDigits(3))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_41);
                    }

                    // ValorTotal may have at most two decimals; only when it passes are the total
                    // check and the fractional-sale check run.
                    if (item.ValorTotal != item.ValorTotal.TruncateDigits(2))
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_40);
                    }
                    else
                    {
                        // Example: quantity 2, price 10.50, Acrescimo 1.00 and Desconto 0.50 give
                        // 21.50, so ValorTotal must be exactly 21.50. The fractional-sale check
                        // after this runs only if the total check passed or was skipped.
                        if (validarTotal && item.ValorTotal != (item.Quantidade * item.Produto.PrecoVenda + item.Acrescimo - item.Desconto).TruncateDigits(2))
                        {
                            retorno.Add(String.Format(ResourceErros.MSG_ERRO_21, item.Produto.Descricao));
                        }
                        else if (produtoMisterchef != null && !produtoMisterchef.PermitirVendaFracionada && Math.Truncate(item.Quantidade) != item.Quantidade)
                        {
                            retorno.Add(String.Format(ResourceErros.MSG_ERRO_22, item.Produto.Descricao));
                        }
                    }

                    if (produtoMisterchef != null)
                    {
                        // A maximum of 0 means no limit; the same holds for the adicionais bounds
                        // below, which compare the summed quantity of adicionais rather than their
                        // count.
                        if (produtoMisterchef.QuantidadeMaximaVenda > 0 && item.Quantidade > produtoMisterchef.QuantidadeMaximaVenda)
                        {
                            retorno.Add(String.Format(ResourceErros.MSG_ERRO_47, item.Produto.Descricao));
                        }

                        Decimal quantidadeAdicionais = item.ItensAdicionais != null ? item.ItensAdicionais.Sum(a => a.Quantidade) : 0;
                        
                        if (produtoMisterchef.AdicionaisQuantidadeMaxima > 0 && quantidadeAdicionais > produtoMisterchef.AdicionaisQuantidadeMaxima)
                        {
                            retorno.Add(String.Format(ResourceErros.MSG_ERRO_48, item.Produto.Descricao));
                        }

                        if (produtoMisterchef.AdicionaisQuantidadeMinima > 0 && quantidadeAdicionais < produtoMisterchef.AdicionaisQuantidadeMinima)
                        {
                            retorno.Add(String.Format(ResourceErros.MSG_ERRO_49, item.Produto.Descricao));
                        }
                    }

                    if (item.ItensFracao != null && item.ItensFracao.Count > 0)
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_43);
                    }
                }
                else if (item.TipoItem == TipoItemEnum.Fracionado)
                {
                    if (item.ItensFracao == null || item.ItensFracao.Count < 2)
                    {
                        retorno.Add(ResourceErros.MSG_ERRO_39);
                    }
                    else
                    {
                        foreach (T2 itemFracao in item.ItensFracao)
                        {
                            // Each part is validated as an item in its own right. It must also be
                            // Normal and use one of FRACOES_PERMITIDAS as its quantity.
                            retorno.AddRange(this.Validar(codigoIntegracao, itemFracao, !Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior));
                            if (!FRACOES_PERMITIDAS.Contains(itemFracao.Quantidade))
                            {
                                retorno.Add(ResourceErros.MSG_ERRO_36);
                            }

                            if (itemFracao.TipoItem != TipoItemEnum.Normal)
                            {
                                retorno.Add(ResourceErros.MSG_ERRO_44);
                            }
                        }

                        // Parts must add up to exactly one unit, e.g. 0.5 + 0.25 + 0.25; using
                        // 0.333 three times gives 0.999 and fails.
                        if (item.ItensFracao.Sum(a => a.Quantidade) != 1)
                        {
                            retorno.Add(ResourceErros.MSG_ERRO_37);
                        }

                        // A split item may not carry its own adicionais; its parts can.
                        if (item.ItensAdicionais != null && item.ItensAdicionais.Count > 0)
                        {
                            retorno.Add(ResourceErros.MSG_ERRO_50);
                        }

                        if (Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior)
                        {
                            // Example: parts priced 40.00 and 30.00 require ValorTotal 40.00, the
                            // full price of the dearest part regardless of the fractions.
                            if (item.ValorTotal != item.ItensFracao.Max(a => a.Produto.PrecoVenda))
                            {
                                retorno.Add(ResourceErros.MSG_ERRO_38);
                            }
                        }
                        else
                        {
                            if (item.ValorTotal != item.ItensFracao.Sum(a => a.ValorTotal))
                            {
                                retorno.Add(ResourceErros.MSG_ERRO_42);
                            }
                        }
                    }
                }

                // Runs for any item that has a Produto. Each adicional must be Normal, must appear
                // in the product's list of allowed adicional codes (a null list rejects every
                // one), and must pass a full validation with the total check on.
                if (item.ItensAdicionais != null && item.Produto != null)
                {
                    List<String> adicionaisProduto = this.m_CadastroDataService.ObterAdicionaisProduto(item.Produto.Codigo);
                    foreach (T2 itemAdicional in item.ItensAdicionais)
                    {
                        if (itemAdicional.TipoItem != TipoItemEnum.Normal)
                        {
                            retorno.Add(ResourceErros.MSG_ERRO_45);
                        }

                        if (itemAdicional.Produto != null)
                        {
                            if (adicionaisProduto == null || !adicionaisProduto.Contains(itemAdicional.Produto.Codigo))
                            {
                                retorno.Add(String.Format(ResourceErros.MSG_ERRO_46, itemAdicional.Produto.Descricao, item.Produto.Descricao));
                            }
                        }

                        retorno.AddRange(this.Validar(codigoIntegracao, itemAdicional, true));
                    }
                }
            }

            return retorno;
        }

        /// <summary>
        /// The submitted price must match the catalog price exactly; a matching price that is zero
        /// or negative is still rejected with MSG_ERRO_25.
        /// </summary>
        protected virtual List<String> Validar(ProdutoVendaDTO produto, ProdutoCompleto produtoMisterchef)
        {
            List<String> retorno = new List<string>();
            if (produtoMisterchef == null)
            {
                retorno.Add(String.Format(ResourceErros.MSG_ERRO_23, produto.Descricao));
            }
            else
            {
                if (produtoMisterchef.PrecoVenda != produto.PrecoVenda)
                {
                    retorno.Add(String.Format(ResourceErros.MSG_ERRO_24, produto.Descricao));
                }
                else if (produtoMisterchef.PrecoVenda <= 0)
                {
                    retorno.Add(String.Format(ResourceErros.MSG_ERRO_25, produto.Descricao));
                }
            }

            return retorno;
        }

        /// <summary>
        /// Walks items depth-first: split items recurse into their parts, and other items lower
        /// stock for themselves and then recurse into their adicionais. A split item's own
        /// adicionais are not visited.
        /// </summary>
        private void baixarEstoqueOnlineItens(List<T2> itens)
        {
            if (itens == null)
            {
                return;
            }

            foreach (T2 item in itens)
            {
                if (item.TipoItem == TipoItemEnum.Fracionado)
                {
                    this.baixarEstoqueOnlineItens(item.ItensFracao);
                }
                else
                {
                    // Relies on the item having a Produto and a catalog record, which a passing
                    // validation guarantees for normal items.
                    ProdutoCompleto produtoMisterchef = this.CadastroDataService.ObterProdutoCompleto(item.Produto.Codigo);
                    // Only products flagged EstoqueOnline are lowered here; their adicionais are
                    // walked either way.
                    if (produtoMisterchef.EstoqueOnline)
                    {
                        try
                        {
                            if (!this.m_ComCLS.VerificaBaixaEstoque(Config.ConexaoDados,
                                                                    true,
                                                                    produtoMisterchef.Codigo.ToString(),
                                                                    item.Quantidade.ToString(),
                                                                    Config.TerminalNumero,
                                                                    produtoMisterchef.LocalImpressao,
                                                                    ClasseFuncoesGerais.ConfigLoja,
                                                                    false,
                                                                    false,
                                                                    Config.ConfigDataCaixa,
                                                                    false,
                                                                    false,
                                                                    produtoMisterchef.EstoqueOnline,
                                                                    false,
                                                                    false,
                                                                    false))
                            {
                                throw new PedidosOnlineException(ResourceErros.MSG_ERRO_51);
                            }
                        }
                        catch(Exception ex)
                        {
                            // The rethrown exception keeps only the message, so callers see a
                            // plain Exception rather than PedidosOnlineException.
                            throw new Exception(ex.Message);
                        }
                    }

                    this.baixarEstoqueOnlineItens(item.ItensAdicionais);
                }
            }
        }
    }
}

/*
 * Exposes lookups for clients, store note data, returns, states, stores, issuers, products, note
 * types and emission settings, plus one product update. Each call is passed straight to a single
 * CadastroData created in the constructor, and its result is returned unchanged. Only the product
 * lookup adds a value of its own: the store currently selected in SessionMisterChef.
 */
using System;
using System.Collections.Generic;

using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using NFe.Data;
using NFe.Enum;
using NFe.Util;

namespace NFe.Business
{
    public class Cadastro
    {
        /// <summary>
        /// Shared by every method; it is set once in the constructor and never replaced.
        /// </summary>
        private CadastroData m_serviceData;

        public Cadastro()
        {
            m_serviceData = new CadastroData();
        }

        public List<ClienteDTO> ObterCliente(CriterioPesquisaDestinatarioEnum criterioPesquisa, string textoPesquisa, int loja)
        {
            return m_serviceData.ObterCliente(criterioPesquisa, textoPesquisa, loja);
        }

        public DadosNotaFiscalEletronicaDTO ObterDadosNfe(int numeroLoja)
        {
            return m_serviceData.ObterDadosNfe(numeroLoja);
        }

        public List<DevolucaoDTO> ObterDevolucao(int? numeroNota, TipoOperacaoEnum tipoOperacao, DateTime? dataEmissao, string emitente)
        {
            return m_serviceData.ObterDevolucao(numeroNota, tipoOperacao, dataEmissao, emitente);
        }

        public List<EstadosDTO> ObterEstados()
        {
            return m_serviceData.ObterEstados();
        }

        public LojaDTO ObterLojaEstabelecimento(int Codigoloja)
        {
            // Goes to ObterLojaSelecionada with the code passed in, not with the session's
            // selected store.
            return m_serviceData.ObterLojaSelecionada(Codigoloja);
        }

        public ProdutoDTO ObterProdutoPorCodigo(long CodigoProduto)
        {
            // The store code comes from the session, so the same product code can give different
            // results after the user switches store.
            return m_serviceData.ObterProdutoPorCodigo(CodigoProduto, SessionMisterChef.CodigoLojaSelecionada);
        }

        public List<TipoNotaDTO> ObterTiposNotaEmissaoNFe()
        {
            return m_serviceData.ObterTiposNotaEmissaoNFe();
        }

        public ConfiguracaoEmissao ObterConfiguracaoEmissaoNFe(int codigoloja)
        {
            return m_serviceData.ObterConfiguracaoEmissaoNFe(codigoloja);
        }

        public ConfiguracaoTipoNotaDTO ObterConfiguracaoTipoNota(int idTipoNota)
        {
            return m_serviceData.ObterConfiguracaoTipoNota(idTipoNota);
        }

        public void AtualizarNCM(ProdutoDTO produto)
        {
            // Passes the whole product to AtualizarDadosProduto, so what is written is whatever
            // that call saves from the DTO, not an NCM value alone.
            m_serviceData.AtualizarDadosProduto(produto);
        }

        public List<LojaDTO> ObterLojas(int quantidadeMultilojas)
        {
            return m_serviceData.ObterLojas(quantidadeMultilojas);
        }

        public List<EmitenteDTO> ObterEmitentes(int quantidadeMultilojas)
        {
            return m_serviceData.ObterEmitentes(quantidadeMultilojas);        
        }

        public List<string> ObterLojasCadastradas()
        {
            return m_serviceData.ObterLojasCadastradas();        
        }
    }
}

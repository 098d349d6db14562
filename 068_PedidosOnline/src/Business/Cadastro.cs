/*
 * Serves catalog reads (the menu and the staff list) by passing each call to a CadastroData
 * instance. Any exception is logged and turned into a null result, so callers must treat null as a
 * failure rather than as an empty list.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Data;
using ClassesMisterChefNet;
using PedidosOnline.Common;
using RenroNex.Extensions;

namespace PedidosOnline.Business
{
    public class Cadastro
    {
        private ClasseFuncoesGerais m_ComCLS = null;
        private CadastroData m_CadastroDataService = null;

        /// <summary>
        /// The parameterless form builds its own ClasseFuncoesGerais and calls
        /// ConfiguracaoMrCHEF(false, false) on it after the chained constructor has stored it; an
        /// injected instance is used as given.
        /// </summary>
        public Cadastro()
            : this(new ClasseFuncoesGerais())
        {
            m_ComCLS.ConfiguracaoMrCHEF(false, false);
        }

        public Cadastro(ClasseFuncoesGerais ComCLS)
        {
            this.m_ComCLS = ComCLS;
            this.m_CadastroDataService = new CadastroData();
        }

        public List<ProdutoDTO> ObterCardapio()
        {
            return this.ObterCardapio(null);
        }

        public List<ProdutoDTO> ObterCardapio(Nullable<DateTime> dataAtualizacao)
        {
            List<ProdutoDTO> retorno = null;
            try
            {
                retorno = this.m_CadastroDataService.ObterCardapio(dataAtualizacao);
            }
            catch (Exception ex)
            {
                this.m_ComCLS.cErro.GravaLogErro(ex.GetInception(), null);
            }

            return retorno;
        }

        public List<FuncionarioDTO> ObterFuncionarios()
        {
            List<FuncionarioDTO> retorno = null;
            try
            {
                retorno = this.m_CadastroDataService.ObterFuncionarios();
            }
            catch (Exception ex)
            {
                this.m_ComCLS.cErro.GravaLogErro(ex.GetInception(), null);
            }

            return retorno;
        }

    }
}

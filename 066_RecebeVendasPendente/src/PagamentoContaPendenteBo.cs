/*
 * Does the data and sales-screen work for the pending-sales pass. It lists pending accounts from a
 * stored procedure, checks, opens and closes the cash register through the register screens, and
 * settles each account by calling the matching sales screen's steps in order. ComCLS must be set
 * before ChecarCaixaAberto or any payment method runs, since they use it and the payment methods
 * write the account's screen type into its FrmVenda. Each payment method reports success by
 * reading the static FuncoesDados.ECF_OK after the screen calls. Caught errors are rethrown as new
 * exceptions that keep only a fixed prefix and the original message.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using Util;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace RecebeVendasPendente
{
    class PagamentoContaPendenteBo
    {
        private ClasseFuncoesGerais _comCLS;
		
        public ClasseFuncoesGerais ComCLS
        {
            get { return _comCLS; }
            set { _comCLS = value; }
        }

        #region Listar Contas Pendentes
        /// <summary>
        /// Listar contas abertas referentes ao requisito XLVII do PAF
        /// </summary>
        /// <param name="loja">Código da loja</param>
        /// <returns>Lista de entidade com as contas pendentes</returns>
        public List<DadosPagamentoPendenteTo> ListarContasPendentes(int loja, string dataMovimento)
        {
            // An empty list is returned when the procedure's first table has no rows.
            List<DadosPagamentoPendenteTo> list = new List<DadosPagamentoPendenteTo>();
            DadosPagamentoPendenteTo to = null;

            Banco banco = null;
            DataSet ds = new DataSet();

            string sql = string.Empty;

            try
            {
                // The date text passes through Data.banco before it is appended to the EXEC
                // statement.
                sql = "EXEC [CONTAS_ANTIGAS_ABERTAS] "+ Data.banco(dataMovimento,false);

                banco = new Banco(Config.ConexaoDados);
                    
                ds = banco.ds(sql, false);

                if (ds.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow row in ds.Tables[0].Rows)
                    {
                        // A missing column becomes an empty string. That is harmless for
                        // TipoPagamento and TipoTela, but it makes the Convert calls for NumConta
                        // and the amounts throw, which fails the whole listing. Loja comes from
                        // the configured store, not the row, and ValorServico and
                        // ValorDiferencaConsumacao stay 0.
                        to = new DadosPagamentoPendenteTo()
                        {
                            NumConta = Convert.ToInt64(RetornarValorCampo(row, "NumConta")),
                            TipoPagamento = RetornarValorCampo(row, "TipoPagamento"),
                            TipoTela = RetornarValorCampo(row, "TipoTela"),
							Loja = Convert.ToInt32(Config.NumeroLojaIni),
                            ValorAcrescimo = Convert.ToDecimal(RetornarValorCampo(row, "ValorAcrescimo")),
                            ValorDesconto = Convert.ToDecimal(RetornarValorCampo(row, "ValorDesconto")),
                            ValorSubtotal = Convert.ToDecimal(RetornarValorCampo(row, "ValorSubtotal")),
                            ValorTotal = Convert.ToDecimal(RetornarValorCampo(row, "ValorTotal"))
                        };
                        
                        list.Add(to);
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao listar contas pendentes!" + Environment.NewLine + ex.Message);
            }

            return list;
        }

        /// <summary>
        /// Returns the field as text, or an empty string when the table has no such column; a
        /// DBNull value also turns into an empty string through ToString.
        /// </summary>
        private string RetornarValorCampo(DataRow drLinha, string campo)
        {
            string retorno = "";
            if (drLinha.Table.Columns.Contains(campo))
                retorno = drLinha[campo].ToString();

            return retorno;
        } 
        #endregion

        #region Abertura Fechamento de Dia
       
        /// <summary>
        /// A non-empty Config.ConfigDataCaixa counts as open without a query. Otherwise the opening
        /// procedure runs: no rows means closed, and the first row's opening date/time, period and
        /// register number are copied into Config, so the next call takes the short path.
        /// </summary>
        public bool ChecarCaixaAberto()
        {
            bool caixaAberto = false;
            DataTable dt = null;
            try
            {
                if (!String.IsNullOrEmpty(Config.ConfigDataCaixa))
                    caixaAberto = true;
                else
                {
                    dt = ComCLS.GetDataTable(Config.ConexaoDados, "Execute Fita_Caixa_Seleciona_Dados_Abertura", true);
                    if (dt.Rows.Count == 0)
                        caixaAberto = false;
                    else
                    {
                        Config.ConfigDataCaixa = dt.Rows[0]["Data/Hora Abertura"].ToString();
                        Config.ConfigPeriodo = dt.Rows[0]["Período Abertura"].ToString();
                        Config.ConfigCxUnificado = dt.Rows[0]["Nº Caixa"].ToString();
                        caixaAberto = true;
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception("Erro na verificação da existencia de abertura de caixa!" + Environment.NewLine + ex.Message);
            }
            return caixaAberto;
        }

        /// <summary>
        /// Opens the register through the opening screen, with the change amount set to 0.00 and
        /// the coupon-number reset flag on. It returns true or throws and never returns false.
        /// </summary>
        public bool AbrirCaixaBackground()
        {
            try
            {
                TalraRel.FRM_Abertura_Caixa abertura = new TalraRel.FRM_Abertura_Caixa();

                abertura.FrmLoad();
                abertura.txtTroco.Text = "0.00";
                Config.Config_Caixa_Zerar_Numero_Cupom = true;
                abertura.FinalizaAbertura(true);

                return true;
            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao realizar Abertura de Caixa BackGround" + Environment.NewLine + ex.Message);
            }   
        }

        /// <summary>
        /// The closing screen's abre and finaliza(true, true) are called in that order; any error
        /// is rethrown with the closing prefix.
        /// </summary>
        public void FecharCaixaBackground()
        {
            try
            {
                TalraRel.FRM_Fechamento_Caixa_New fechamento = new TalraRel.FRM_Fechamento_Caixa_New();

                fechamento.abre();
                fechamento.finaliza(true, true);
            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao realizar Fechamento de Caixa BackGround" + Environment.NewLine + ex.Message);
            }
            
        }
       
        #endregion


        #region Realizar pagamento de venda pendente

        #region Realizar pagamento de entrega

        /// <summary>
        /// Fills the discount combo for the account, loads the delivery screen, sets the operation
        /// to "Pedido" with the account number and triggers F5. If the screen then shows
        /// "Entregador", "9999" is entered and Enter is processed. The result is
        /// FuncoesDados.ECF_OK as it stands after the last step.
        /// </summary>
        public bool RealizarPagamentoEntrega(DadosPagamentoPendenteTo dadosPagamento, TalraRel.FRM_Vendas_Entrega _frmPgtoEntrega, RenbeTia.Combo combo)
        {
            _comCLS.FrmVenda = dadosPagamento.TipoTela;

            combo.MontarComboBanco(Config.ConexaoDadosLocal, dadosPagamento.NumConta.ToString(),_comCLS.ConfigUsuarioLoja);
            _frmPgtoEntrega.comboDesconto = combo;
            _frmPgtoEntrega.FrmLoad(true);
            _frmPgtoEntrega.lblOperacoes.Text = "Pedido";
            _frmPgtoEntrega.txtInputDado.Text = dadosPagamento.NumConta.ToString();
            _frmPgtoEntrega.AnalisaF5(true);
            bool retorno = TalraRel.FuncoesDados.ECF_OK;
            
            if (_frmPgtoEntrega.lblOperacoes.Text == "Entregador")
            {
                _frmPgtoEntrega.txtInputDado.Text = "9999";
                _frmPgtoEntrega.AnalisaEnter(true);
                retorno = TalraRel.FuncoesDados.ECF_OK;
            }
            

            return retorno;
        }

        #endregion

        #region Realizar pagamento de balcão

        /// <summary>
        /// Follows the same pattern for counter sales, but the account number is entered as a
        /// pending coupon number and confirmed through CupomPendente and Enter; no second prompt is
        /// handled.
        /// </summary>
        public bool RealizarPagamentoBalcao(DadosPagamentoPendenteTo dadosPagamento, TalraRel.FRM_Vendas_Balcao frmPgtoBalcao, RenbeTia.Combo combo)
        {
            _comCLS.FrmVenda = dadosPagamento.TipoTela;
            
            combo.MontarComboBanco(Config.ConexaoDadosLocal, dadosPagamento.NumConta.ToString(), _comCLS.ConfigUsuarioLoja);

            frmPgtoBalcao.comboDesconto = combo;
            frmPgtoBalcao.FrmLoad(true);
            frmPgtoBalcao.lblOperacoes.Text = "Nº Cupom Pendente";
            frmPgtoBalcao.txtInputDado.Text = dadosPagamento.NumConta.ToString();
            frmPgtoBalcao.CupomPendente(true);
            frmPgtoBalcao.AnalisaEnter(true);
            bool retorno = TalraRel.FuncoesDados.ECF_OK;
            
            return retorno;
        }

        #endregion

        #region Realizar pagamento de Mesa
        /// <summary>
        /// Mesa and Cartão accounts use the same screen class and the same steps: PageLoad, the
        /// account number in the input box, then ContaRecebimento(true, false).
        /// </summary>
        public bool RealizarPagamentoMesa(DadosPagamentoPendenteTo dadosPagamento, TalraRel.FRM_Vendas_Cartao_Consumo frmPgtoMesa, RenbeTia.Combo combo)
        {
            _comCLS.FrmVenda = dadosPagamento.TipoTela;

            combo.MontarComboBanco(Config.ConexaoDadosLocal, dadosPagamento.NumConta.ToString(), _comCLS.ConfigUsuarioLoja);
            frmPgtoMesa.comboDesconto = combo;
            frmPgtoMesa.PageLoad(true);
            frmPgtoMesa.txtInputDado.Text = dadosPagamento.NumConta.ToString();
            frmPgtoMesa.ContaRecebimento(true, false);
            bool retorno = TalraRel.FuncoesDados.ECF_OK;
            
            return retorno;
        }
        #endregion

        #region Realizar pagamento de Cartão
        public bool RealizarPagamentoCartao(DadosPagamentoPendenteTo dadosPagamento, TalraRel.FRM_Vendas_Cartao_Consumo frmPgtoCartao, RenbeTia.Combo combo)
        {
            _comCLS.FrmVenda = dadosPagamento.TipoTela;

            combo.MontarComboBanco(Config.ConexaoDadosLocal, dadosPagamento.NumConta.ToString(), _comCLS.ConfigUsuarioLoja);
            frmPgtoCartao.comboDesconto = combo;
            frmPgtoCartao.PageLoad(true);
            frmPgtoCartao.txtInputDado.Text = dadosPagamento.NumConta.ToString();
            frmPgtoCartao.ContaRecebimento(true, false);
            bool retorno = TalraRel.FuncoesDados.ECF_OK;

            return retorno;
        }
        #endregion

        /// <summary>
        /// Prefers the configured ECF number and falls back to the peripheral series when that
        /// number is null or empty.
        /// </summary>
        protected string RetornaSerieEcf()
        {
            if (String.IsNullOrEmpty(ClassesMisterChefNet.Configuracoes.Config.ConfigNumeroECF))
                return ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF;
            else
                return ClassesMisterChefNet.Configuracoes.Config.ConfigNumeroECF;
        }

        /// <summary>
        /// Appends "-CUPOM AUTOMATICO" to the payment type of the row with the highest COO for this
        /// series and store, but only when the text is shorter than 25 characters. Example:
        /// "DINHEIRO" (8) becomes "DINHEIRO-CUPOM AUTOMATICO" (25), which the length filter then
        /// excludes. Quotes in the series are doubled, and null becomes empty.
        /// </summary>
        private void RealizarAlteracao(string NumeroECF, int Loja)
        {
            try
            {
                string strSql = "UPDATE [CAIXA LOCAL] SET ";
                strSql += "  [TIPO PAGAMENTO] = [TIPO PAGAMENTO] + '-CUPOM AUTOMATICO'";
                strSql += "  WHERE [COO] = (";
                strSql += " SELECT COO = MAX(COO) FROM [CAIXA LOCAL] WHERE NUMEROSERIEECF= '" + (NumeroECF ?? "").Replace("'", "''") + "' AND LOJA = " + Loja.ToString() + "  )";
                strSql += " AND NUMEROSERIEECF= '" + (NumeroECF ?? "").Replace("'", "''") + "' AND LOJA = " + Loja.ToString() + " AND LEN([TIPO PAGAMENTO])<25 ";
                ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSql, false);

            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao atualizar tipo de pagamento venda!" + Environment.NewLine + ex.Message);
            }
        }

        public void ChecarCupomPendente()
        {
            TalraRel.Frm_Checagem_ECF frmChecagem = new TalraRel.Frm_Checagem_ECF();
            frmChecagem.IniciaChecagem(true);
        }
        #endregion
    }
}

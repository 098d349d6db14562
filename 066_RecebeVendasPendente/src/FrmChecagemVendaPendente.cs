/*
 * Runs one unattended pass over pending sales. The constructor loads the configuration and sets up
 * the ECF application. The load handler starts a one-second timer, and its tick calls
 * ChecarRecebimentoContaPendentePDV. That method lists pending accounts through
 * PagamentoContaPendenteBo, opens the cash register if it is not open, and passes the list to
 * GerarPagamentoContaAberta. GerarPagamentoContaAberta drives one sales screen per screen type and
 * moves the progress bar. The user, the consumer-data flag and the current sales screen in Config
 * are changed during the pass and put back at the end, and the finally block closes the ECF port
 * and exits the application.
 */
using RecebeVendasPendente;
using System;
using System.Linq;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using Util;
using System.Collections.Generic;
using TalraRel;
using TorneVan;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace RecebeVendasPendente
{
    public partial class FrmChecagemVendaPendente : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// The setter also writes the model into the global Config, so later code that reads
        /// Config.Config_Perifericos_Modelo_ECF sees the command-line value; SerieEcf below follows
        /// the same pattern.
        /// </summary>
        public string ModeloEcf
        {
            get
            {
                return _modeloEcf;
            }
            set
            {
                _modeloEcf = value;
                ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF = _modeloEcf;
            }
        }
        private string _modeloEcf;
        public string DataMovimento { get; set; }
        public string SerieEcf 
        {
            get
            {
                return _serieEcf;

            }
            set
            {
                _serieEcf = value;
                ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF = _serieEcf;
            }
        }
        
        private string _serieEcf;
        private ClasseFuncoesGerais _comCLS;
        private ClassesFiscais _classesFiscais;
        private bool Ecf_Ok = true;
        private PagamentoContaPendenteBo _pagamentoContaPendenteBo = new PagamentoContaPendenteBo();

        /// <summary>
        /// Model and series are read from Config straight into the backing fields, so the setters
        /// do not run here. The ECF application is configured with this configured model before
        /// Main can apply a command-line model.
        /// </summary>
        public FrmChecagemVendaPendente()
        {
            InitializeComponent();
            _comCLS = new ClasseFuncoesGerais();
            _classesFiscais = new ClassesFiscais();
            _comCLS.ConfiguracaoMrCHEF(false,false);
            string seguranca = ClasseFuncoesGerais.UsarCPTO.VerificaSeguranca();
            TalraRel.FuncoesDados.leSeguranca(seguranca,null);
            _modeloEcf = ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF;
            _serieEcf = ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF;
            // The match ignores case, so any model name containing daruma gets its quantity
            // decimal places set from SetCasasDecimaisQtdeDaruma.
            if (_modeloEcf.ToUpper().Contains("DARUMA"))
                ClassesMisterChefNet.Configuracoes.Config.ConfigNumeroCasasQuantidadeDaruma = _classesFiscais.SetCasasDecimaisQtdeDaruma();

            string _mensagemSimplesICMS = string.Empty;
            if (!ClassesMisterChefNet.Configuracoes.Config.ConfigSimples_Estadual)
            {
                _mensagemSimplesICMS = ""; 
            }
            else
            {
                _mensagemSimplesICMS = ClassesMisterChefNet.Configuracoes.Config.ConfigSimples_Mensagem_ICMS;
            }

            // The application text sent to the ECF is paf_nome and the version text joined by one
            // space; the Simples ICMS message is empty unless the state Simples option is on.
            _classesFiscais.ConfiguraAplicativoECF(ModeloEcf, ClassesMisterChefNet.Configuracoes.Config.paf_nome + " " + ClassesMisterChefNet.Configuracoes.Config.ConfigTextoVersao.ToString(), _mensagemSimplesICMS, false);
        }

        private void FrmChecagemVendaPendente_Load(object sender, EventArgs e)
        {
            // Work starts on the first timer tick (Interval 1000 ms), not inside the Load handler.
            timer1.Enabled = true;
        }

        #region Importa dados tabelas temporarias para tabelas matriz

        public void ChecarRecebimentoContaPendentePDV()
        {
            //Gravar o Tipo do Cupom conforme é lido, para caso use o mod ECF, liberar para emitir cupom adicional
            bool Emitir_Cupom_Fiscal = ClassesMisterChefNet.Configuracoes.Config.Config_Pedir_Dados_Consumidor_ECF;
            // The current sales screen is saved because each payment call overwrites
            // _comCLS.FrmVenda with the account's screen type; it is written back on success and
            // in the catch.
            string vendaTemp = _comCLS.FrmVenda;

            // True only when this pass opened the register itself; it decides whether the register
            // is closed again.
            bool AbrirFecharFita = false;

            //Colocar objeto usuario como "Usuário Master", para não bugar ao invocar imprimir extrato de venda
            ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome = "USUARIO MASTER";
            ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = "USUARIO MASTER";
            ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo = "9999";

            _pagamentoContaPendenteBo.ComCLS = _comCLS;
            List<DadosPagamentoPendenteTo> lstDadosPagamento;
           
            
            try
            {
                lblStatusNow.Text = "Checando vendas pendentes referentes ao requisitos XLVII do PAF ECF para recebimento";

                lstDadosPagamento = new List<DadosPagamentoPendenteTo>();

                // The store number is Config.NumeroLojaIni converted with Convert.ToInt32, and
                // text that is not a number throws into the catch below.
                lstDadosPagamento = _pagamentoContaPendenteBo.ListarContasPendentes(Convert.ToInt32(ClassesMisterChefNet.Configuracoes.Config.NumeroLojaIni), DataMovimento);

                if (lstDadosPagamento.Count > 0)
                {
                    
                    // A register that is already open is left alone. AbrirCaixaBackground either
                    // returns true or throws, so the flag is set only after a successful opening.
                    if (!_pagamentoContaPendenteBo.ChecarCaixaAberto())
                        AbrirFecharFita = _pagamentoContaPendenteBo.AbrirCaixaBackground();

                    GerarPagamentoContaAberta(lstDadosPagamento);

                    if (AbrirFecharFita)
                    {
                        lblStatusNow.Text = "Encerrando recebimentos...";
                        // Cleared first, so a closing that fails is not tried again in the catch.
                        AbrirFecharFita = false;
                        _pagamentoContaPendenteBo.FecharCaixaBackground();
                    }

                    _comCLS.FrmVenda = vendaTemp;
                }
            }
            catch (Exception e)
            {
                // Any failure from listing, opening, paying or closing ends here. The register is
                // closed if the flag is still set, the sales screen is restored, and the message
                // is shown in a box.
                lblStatusNow.Text = "Encerrando recebimentos...";
                if (AbrirFecharFita)
                    _pagamentoContaPendenteBo.FecharCaixaBackground();
                _comCLS.FrmVenda = vendaTemp;
                _comCLS.MontaMsgBox("Não foi possível realizar o Pagamento no sistema MisterchefNet. Erro: " + Environment.NewLine + e.Message,"2", Config.paf_nome);
            }
            finally
            {
                // This block runs on success and on failure: it closes the ECF port for the model,
                // restores the consumer-data flag saved at the start and asks the application to
                // exit.
                TorneVan.ClassesFiscais.FechaPortaECF(_modeloEcf);
                ClassesMisterChefNet.Configuracoes.Config.Config_Pedir_Dados_Consumidor_ECF = Emitir_Cupom_Fiscal;
                Application.Exit();
            }
            
        }

        public void GerarPagamentoContaAberta(List<DadosPagamentoPendenteTo> lstDadosPagamento)
        {
            DadosPagamentoPendenteTo dadosPagamento = new DadosPagamentoPendenteTo();
            
            
            //Disparar gerar pagamento (baixa)
            _comCLS.comTempECF = true;
            _comCLS.UsandoECF = true;

            _comCLS.FrmVenda = dadosPagamento.TipoTela;

            FRM_Vendas_Entrega _frmPgtoEntrega = null;
            FRM_Vendas_Balcao _frmPgtoBalcao = null;
            FRM_Vendas_Cartao_Consumo _frmPgtoMesa = null;
            FRM_Vendas_Cartao_Consumo _frmPgtoCartao = null;
            FuncoesDados.ComCLS = _comCLS;
            FuncoesDados.ECF_OK = Ecf_Ok;

            

            // One discount combo serves every account; each payment method rebuilds it for its
            // account before handing it to the screen.
            RenbeTia.Combo comboDesconto = new RenbeTia.Combo();

            //Instanciar forms de pagamento
            if (lstDadosPagamento.Where(x => x.TipoTela == "Mesa").Count() > 0)
                _frmPgtoMesa = new TalraRel.FRM_Vendas_Cartao_Consumo();

            // A screen is created only for types that appear in the list, and absent types leave
            // their variable null, which ClearForm ignores. Mesa and Cartão get separate instances
            // of the same screen class.
            if(lstDadosPagamento.Where(x => x.TipoTela == "Cartão").Count() > 0)
                _frmPgtoCartao = new TalraRel.FRM_Vendas_Cartao_Consumo();

            if(lstDadosPagamento.Where(x => x.TipoTela == "Balcão").Count() > 0)
                _frmPgtoBalcao = new TalraRel.FRM_Vendas_Balcao();

            if(lstDadosPagamento.Where(x => x.TipoTela == "Entrega").Count() > 0)
                _frmPgtoEntrega = new TalraRel.FRM_Vendas_Entrega();
            
            //Fazer os pagamentos conforme a tela de origem
            decimal Cont = 0;

            #region Recebimento de Mesa

            // Types are paid in the fixed order Mesa, Cartão, Balcão, Entrega by exact TipoTela
            // match, so an item with any other TipoTela is never paid. A false result returns at
            // once and leaves the rest of the list unprocessed.
            foreach (DadosPagamentoPendenteTo item in lstDadosPagamento.Where(x => x.TipoTela == "Mesa"))
            {
                dadosPagamento = item;

                if (_pagamentoContaPendenteBo.RealizarPagamentoMesa(dadosPagamento, _frmPgtoMesa, comboDesconto))
                {
                    Cont = AlimentarBarraProgresso(lstDadosPagamento, Cont, "Mesa");
                }
                else
                {
                    return;
                }
            }
                 
            ClearForm(_frmPgtoMesa);  
            // The counter restarts for each type, so the bar and label show progress within the
            // current type only.
            Cont = 0;
            #endregion

            #region Recebimento Cartão

            foreach (DadosPagamentoPendenteTo item in lstDadosPagamento.Where(x => x.TipoTela == "Cartão"))
            {
                dadosPagamento = item;

                if (_pagamentoContaPendenteBo.RealizarPagamentoCartao(dadosPagamento, _frmPgtoCartao, comboDesconto))
                {
                    Cont = AlimentarBarraProgresso(lstDadosPagamento, Cont, "Cartão");
                }
                else
                    return;
            }

            ClearForm(_frmPgtoCartao);

            Cont = 0;

            #endregion

            #region Recebimento Balcão

            foreach (DadosPagamentoPendenteTo item in lstDadosPagamento.Where(x => x.TipoTela == "Balcão"))
            {
                dadosPagamento = item;

                if (_pagamentoContaPendenteBo.RealizarPagamentoBalcao(dadosPagamento, _frmPgtoBalcao, comboDesconto))
                {
                    Cont = AlimentarBarraProgresso(lstDadosPagamento, Cont, "Balcão");
                }
                else
                    return;
            }

            ClearForm(_frmPgtoBalcao);

            Cont = 0;

            #endregion

            #region Recebimento Entrega

            foreach (DadosPagamentoPendenteTo item in lstDadosPagamento.Where(x => x.TipoTela == "Entrega"))
            {
                dadosPagamento = item;

                if (_pagamentoContaPendenteBo.RealizarPagamentoEntrega(dadosPagamento, _frmPgtoEntrega, comboDesconto))
                {
                    Cont = AlimentarBarraProgresso(lstDadosPagamento, Cont, "Entrega");
                }
                else

                    return;
            }
            
            ClearForm(_frmPgtoEntrega);

            #endregion
            
            
        }

        /// <summary>
        /// After disposing, a full collection is forced and the method waits for pending
        /// finalizers, so these run before the next type's screen is used; a null screen is
        /// skipped.
        /// </summary>
        private static void ClearForm(Form frmPgto)
        {
            if (frmPgto != null)
            {
                frmPgto.Dispose();
                GC.Collect();
                GC.WaitForPendingFinalizers();
            }
        }
        /// <summary>
        /// The total is the count of items of the given type, which is at least one because this is
        /// called for such an item, so the division never divides by zero. Example: with three Mesa
        /// items, the second call raises Cont from 1 to 2. 2/3 is 0.666…, Convert.ToInt32(66.66…)
        /// gives 67, and the label ends "a realizar 2 de 3".
        /// </summary>
        private decimal AlimentarBarraProgresso(List<DadosPagamentoPendenteTo> lstDadosPagamento, decimal Cont, string tipoTela)
        {
            Cont++;

            decimal TotalContador = Convert.ToDecimal(lstDadosPagamento.Where(x => x.TipoTela == tipoTela).Count());

            decimal Progresso = Convert.ToDecimal(Cont / TotalContador);

            pBar.Value = Convert.ToInt32(Progresso * 100);

            lblStatusNow.Text = string.Format("Vendas em modo " + tipoTela + " a realizar {0} de {1}", Cont.ToString(), lstDadosPagamento.Where(x => x.TipoTela == tipoTela).Count());

            return Cont;
        }

        /// <summary>
        /// The timer is stopped first so no tick re-enters while the check runs or a message box is
        /// open; the bar starts from zero for each pass.
        /// </summary>
        private void timer1_Tick(object sender, EventArgs e)
        {
            timer1.Enabled = false;
            pBar.Value = 0;
            ChecarRecebimentoContaPendentePDV();
            timer1.Enabled = true;
        }

        #endregion

        
    }
}

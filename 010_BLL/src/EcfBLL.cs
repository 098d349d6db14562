/*
 * Drives one fiscal sale on the ECF printer and keeps the local log and an auxiliary file in step
 * with it. The constructor obtains a configured ACBrECF through ConfiguracaoEcfBLL. Vender
 * activates the device, creates a fresh ArquivoAuxiliarEcf, opens a DAL transaction, and runs
 * AbrirCupom, VenderItens and FinalizaCupom in that order, followed by optional TEF, contra-vale
 * and queue-clearing steps. Before printer commands, ValidarPendenciasEcfNaVenda checks the clock,
 * serial number and grand total against the printer and the auxiliary file. A failure rolls back
 * the transaction, logs the error and rethrows it, and Vender's finally block deactivates the
 * device.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DAL;
using Model;

using ACBrFramework;
using ACBrFramework.ECF;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using Util.Conversoes;
using System.Data;
using System.IO;
using UteisExtensions;
using RenbeTia;

namespace BLL
{
    [Serializable]
    public class EcfBLL : IDisposable
    {
        private ClasseFuncoesGerais _comCls;
        private ACBrECF _ecf;
        private EcfLogDAL _dal;
        private ConfiguracaoEcfBLL _config;
        /// <summary>
        /// Auxiliary-file state. Vender replaces it for each sale, and the Comparar methods and
        /// FinalizaCupom decrypt, read and rewrite it, so they need it set before they are called.
        /// </summary>
        public ArquivoAuxiliarEcf _ecfSeg { get; set; }


        /// <summary>
        /// gEcf is passed through to the configuration lookup, and the paper-low event is
        /// subscribed once here.
        /// </summary>
        public EcfBLL(bool gEcf, ClasseFuncoesGerais comCls)
        {
            _comCls = comCls;
            _dal = new EcfLogDAL(comCls);
            _config = new ConfiguracaoEcfBLL(comCls);
            _ecf = _config.ConfigurarEcf(gEcf);

            _ecf.OnMsgPoucoPapel += new EventHandler(ecf_OnMsgPoucoPapel);
        }

        /// <summary>
        /// A screen name of ENTREGA, in any case, records the COO as a delivery entry. Every other
        /// screen finalizes the COO on the coupon. In both cases the COO string is parsed to an int
        /// and paired with the serial number the printer reports now.
        /// </summary>
        public void AtualizarCoo(string tela, int numCupom, string conexaoGecfRemoto, string coo)
        {
            if (tela.ToUpper() == "ENTREGA")
            {
                _dal.EntregaFiscalInsertCOO(numCupom, coo.ToInt32(), _ecf.NumSerie, conexaoGecfRemoto);
            }
            else
            {
                _dal.FinalizaCoo(numCupom, coo.ToInt32(), _ecf.NumSerie, conexaoGecfRemoto);
            }
        }

        public void Vender(Venda venda, bool excluirFilaGecf)
        {
            try
            {
                AtivarEcf();
                // This must precede AbrirCupom, because the pending checks it triggers decrypt and
                // compare this object.
                _ecfSeg = new ArquivoAuxiliarEcf();
                // The sale's log writes through _dal happen between this call and CommitTransacao
                // or RollbackTransacao.
                _dal.AbrirTransacao();

                AbrirCupom(venda, _ecf);
                VenderItens(venda);
                FinalizaCupom(venda);

                if (venda.IsTef)
                {
                    ImprimirTef(venda);
                }

                if (venda.IsTefPorDll)
                {
                    ImprimirTefPorDll(venda);
                    // The stored DLL TEF record is deleted only after its slips have printed.
                    _dal.DeletarTefPorDll(venda.GuidVendaGravar, venda.ConexaoGecfRemoto);
                }

                if (venda.ContraVeleRetorno > 0)
                {
                    ImprimirContraVale(venda);
                }

                // Queue completion runs only when the caller asks for it. The COO is written back,
                // the queue entry is removed with the literal function code shown, and the COO is
                // passed to Combo.
                if (excluirFilaGecf)
                {
                    AtualizarCoo(venda.Tela, venda.NumCupom.ToInt32(), venda.ConexaoGecfRemoto, venda.DadosEcf.COO);
                    LimparFila(venda.Nsu, venda.DadosEcf.NumSerieECF, "0001", venda.DadosEcf.COO, venda.DadosEcf.NumeroEcf);
                    var combo = new Combo();
                    combo.AtualizarCooGecf(venda.DadosEcf.NumSerieECF, venda.DadosEcf.COO.ToInt32(), venda.DadosEcf.NumLoja, venda.Nsu);
                }
                _dal.CommitTransacao();
            }
            catch (Exception e)
            {
                // The rollback runs before logging. The device baud goes into the error log and
                // the exception is rethrown to the caller.
                _dal.RollbackTransacao();
                e.GravarLogErro(this, _ecf.Device.Baud.ToString());
                throw e;
            }
            finally
            {
                DesativarEcf();
            }
        }

        /// <summary>
        /// Prints the change voucher as a managerial report whose index is looked up by the exact
        /// description Contra-Vale. The purchase is Ticket + ContraVale - ContraVeleRetorno and the
        /// payment is Ticket + ContraVale. For example, a ticket of 50, a voucher of 10 and a
        /// return of 5 print a purchase of 55, a payment of 60 and a voucher of 5.
        /// </summary>
        private void ImprimirContraVale(Venda venda)
        {
            var textoVinculado = new List<string>();
            // One model family, matched on ModeloStr, gets an extra blank first line.
            if (_ecf.ModeloStr.ToUpper().Contains("BEMATECH"))
            {
                textoVinculado.Add(" ");
            }
            // The COO is padded to six digits, and the three value lines pass widths 21, 29 and 26
            // to C_fixoCampo.
            textoVinculado.Add("COO do documento vinculado:" + Convert.ToInt64(_ecf.NumCOO).ToString("000000").C_fixoCampo(21, 3));
            textoVinculado.Add("Valor da compra  R$" + _comCls.FormataPreco((venda.Ticket + venda.ContraVale - venda.ContraVeleRetorno).ToString()).C_fixoCampo(29, 3));
            textoVinculado.Add("Valor do pagamento  R$" + _comCls.FormataPreco((venda.Ticket + venda.ContraVale).ToString()).C_fixoCampo(26, 3));
            textoVinculado.Add(" ");
            textoVinculado.Add("<e>Contra-Vale: " + _comCls.FormataPreco(venda.ContraVeleRetorno.ToString()) + "</e>");
            var relatorioGerencial = _ecf.RelatoriosGerenciais.Where(relatorio => relatorio.Descricao == "Contra-Vale").FirstOrDefault();

            // The 1 is the copy count passed to the report.
            _ecf.RelatorioGerencial(textoVinculado, 1, Convert.ToInt32(relatorioGerencial.Indice));
        }

        /// <summary>
        /// Clears leftover printer states, fills the fiscal header fields on venda, writes the
        /// local log, and only then opens the coupon on the printer.
        /// </summary>
        public void AbrirCupom(Venda venda, ACBrECF ecf)
        {
            try
            {
                try
                {
                    // TestaPodeAbrirCupom throws an ACBrException whose message says why a coupon
                    // cannot open. The handler below recovers from some of these messages and then
                    // continues.
                    _ecf.TestaPodeAbrirCupom();
                }
                catch (ACBrFramework.ACBrException e)
                {
                    // An open coupon, or one stuck in payment, is cancelled so that the new sale
                    // can start.
                    if (e.Message == "Cupom Fiscal aberto" || e.Message.Contains("Pagamento (não é Livre)"))
                    {
                        _ecf.CancelaCupom();
                    }
                    // A reduction Z missing from a previous day is not handled here and is
                    // rethrown.
                    if (e.Message.Contains("Redução Z de dia anterior não emitida"))
                    {
                        throw e;
                    }

                    // An open managerial report is closed. Any other ACBr message falls through,
                    // and the sale proceeds.
                    if (_ecf.Estado == EstadoECF.Relatorio)
                    {
                        _ecf.FechaRelatorio();
                    }
                }
                catch (Exception e)
                {
                    // Non-ACBr failures deactivate the device and rethrow. The outer catch then
                    // deactivates again and logs the error.
                    DesativarEcf();
                    throw e;
                }
                ValidarPendenciasEcfNaVenda(venda.ConexaoGecfRemoto);
                venda.DadosEcf.NumSerieECF = _ecf.NumSerie;
                // The COO and CCF are the printer's current counters plus one, which are the
                // numbers the coupon about to open will get. For example, a NumCOO of 000123
                // becomes "124".
                venda.DadosEcf.COO = (Convert.ToInt32(ecf.NumCOO) + 1).ToString();
                venda.DadosEcf.CCF = (Convert.ToInt32(ecf.NumCCF) + 1).ToString();
                venda.DadosEcf.DataHoraEmissao = DateTime.Now.ToString();
                venda.DadosEcf.IsCupomFiscal = true;
                venda.DadosEcf.IsGNF = false;
                venda.DadosEcf.IsGRG = false;
                venda.DadosEcf.IsCDC = false;
                venda.DadosEcf.SimboloReferente = "";
                venda.DadosEcf.IsSangria = false;
                venda.DadosEcf.IsSuprimento = false;
                venda.DadosEcf.IsPED = false;
                venda.DadosEcf.IsCNFM = false;
                venda.DadosEcf.IsEmitido = false;
                venda.DadosEcf.IsNFe = false;
                venda.Cancelado = "N";
                venda.CancelamentoAcrescimo = 0;
                venda.OrdemAplicacao = "";
                venda.CodigoCliente = "";
                venda.InformacaoComplementar = string.Format("MD5:{0}{1}", ClasseFuncoesGerais.GeraMD5AnexoIII(), Environment.NewLine);
                venda.CalcularAcrescimoProdutos();
                // The log row must be written first. If that write fails, the printer never opens
                // the coupon and the sale aborts.
                if (_dal.InserirEcfLogLocal(venda))
                {
                    _ecf.AbreCupom(venda.Cpf, venda.Cliente, venda.Endereco, false);
                }
                else
                {
                    throw new Exception("Erro ao inserir na ECF Log Local");
                }
            }
            catch (Exception e)
            {
                DesativarEcf();
                e.GravarLogErro(this, _ecf.Device.ToString());
                throw e;
            }
        }

        /// <summary>
        /// Item numbers count only the items actually sent to the printer, starting at 1, because
        /// CancelaItemVendido addresses items by that position. Fractioned products are replaced by
        /// their children. Product code 999 is skipped unless it is a non-service consumption
        /// difference, or a service when the config records services as products. For example, the
        /// list [A, a 999 service with the config off, B with two fractions] prints A as item 1 and
        /// B's fractions as items 2 and 3.
        /// </summary>
        public void VenderItens(Venda venda)
        {
            try
            {
                ValidarPendenciasEcfNaVenda(venda.ConexaoGecfRemoto);
                int numItem = 1;
                foreach (ProdutoVenda produto in venda.Produtos)
                {
                    if (produto.ProdutosFracionados != null && produto.ProdutosFracionados.Count > 0)
                    {
                        foreach (ProdutoVenda pFrac in produto.ProdutosFracionados)
                        {
                            VenderItem(venda.DadosEcf, pFrac, numItem, venda.ConexaoGecfRemoto);
                            numItem++;
                        }
                    }
                    else if (produto.CodigoProduto != 999 || (produto.IsDiferencaConsumacao && !produto.IsServico))
                    {
                        VenderItem(venda.DadosEcf, produto, numItem, venda.ConexaoGecfRemoto);
                        numItem++;
                    }
                    else if (Config.Config_Vendas_GravarServicoComoProduto && produto.IsServico)
                    {
                        VenderItem(venda.DadosEcf, produto, numItem, venda.ConexaoGecfRemoto);
                        numItem++;
                    }
                }
            }
            catch (Exception e)
            {
                DesativarEcf();
                e.GravarLogErro(this, _ecf.Device.ToString());
                throw e;
            }
        }

        /// <summary>
        /// Sets 3 decimal places for quantity and 2 for value on the product, logs the item, and
        /// sends it to the printer only if the log write succeeded.
        /// </summary>
        public void VenderItem(DadosECF dadosEcf, ProdutoVenda produto, int numItem, string conexaoGecfRemoto)
        {
            try
            {
                produto.DadosEcf = dadosEcf;
                produto.CasasDecimalQuantidade = 3;
                produto.CasasDecimalValor = 2;
                if (_dal.GravaLogItemECF(produto, conexaoGecfRemoto))
                {
                    // "$" marks Desconto as an amount rather than a percentage, and "D" marks it
                    // as a discount.
                    _ecf.VendeItem(produto.CodigoProduto.ToString(), produto.TextoFiscal, produto.ImpostoImprimir, produto.Quantidade, produto.Preco, produto.Desconto, produto.Unidade, "$", "D");

                    // A cancelled product is still printed and then cancelled by its item number.
                    if (produto.Cancelado == "S")
                    {
                        _ecf.CancelaItemVendido(numItem);
                    }
                }
                else
                {
                    throw new Exception("Erro ao inserir na ECF Item Log Local");
                }
            }
            catch (Exception e)
            {
                DesativarEcf();
                e.GravarLogErro(this, _ecf.Device.ToString());
                throw e;
            }
        }

        /// <summary>
        /// Subtotalizes with the sale's surcharge or discount, then issues one payment for each
        /// nonzero tender in a fixed order: cash, each card, cheque, ticket, contra-vale, signed
        /// and courtesy. After the coupon closes, the printer's grand total is saved to the
        /// auxiliary file so that the next CompararGrandeTotal matches.
        /// </summary>
        public void FinalizaCupom(Venda venda)
        {
            {
                _ecf.SubtotalizaCupom(venda.AcrescimoDesconto, "");

                if (venda.Dinheiro > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("dinheiro", _ecf, false), venda.Dinheiro, "");
                }


                if (venda.Cartao > 0)
                {
                    // The card total only gates this loop; each card in Cartoes is paid separately
                    // with its own value, against a form that allows a linked receipt.
                    foreach (Cartao cartao in venda.Cartoes)
                    {
                        _ecf.EfetuaPagamento(GetIndiceFormasPagamentos(cartao.NomeCartao, _ecf, true), cartao.ValorCartao, "");
                    }
                }
                if (venda.Cheque > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("cheque", _ecf, false), venda.Cheque, "");
                }
                if (venda.Ticket > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("ticket", _ecf, false), venda.Ticket, "");
                }
                if (venda.ContraVale > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("Contra-Vale", _ecf, false), venda.ContraVale, "");
                }

                if (venda.Assinada > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("assinada", _ecf, false), venda.Assinada, "");
                }

                if (venda.Cortesia > 0)
                {
                    _ecf.EfetuaPagamento(GetIndiceFormasPagamentos("cortesia", _ecf, false), venda.Cortesia, "");
                }

                // The footer is resolved while the coupon is still open, because SetTextoRodape
                // reads the current SubTotal and COO.
                venda.TextoPromocional = SetTextoRodape(venda.TextoPromocional);
                _ecf.FechaCupom(venda.TextoPromocional);
                _ecfSeg.GrandeTotal = _ecf.GrandeTotal.ToString();
                _ecfSeg.RecomporArquivoAuxiliar();
            }
        }

        /// <summary>
        /// Prints stored TEF slips inside a linked receipt on the current COO, using the first
        /// card's payment form and value. Client slips print first. If more than one copy is
        /// configured, establishment slips follow, with three blank lines and a paper cut between
        /// slips.
        /// </summary>
        public void ImprimirTefPorDll(Venda venda)
        {
            ValidarPendenciasEcfNaVenda(venda.ConexaoGecfRemoto);
            _ecf.AbreCupomVinculado(_ecf.NumCOO, GetIndiceFormasPagamentos(venda.Cartoes[0].NomeCartao.Trim(), _ecf, true), venda.Cartoes[0].ValorCartao);

            int i = 1;

            foreach (string via in venda.ViasCliente)
            {
                // Each slip is split on '\n' into printer lines.
                _ecf.LinhaCupomVinculado(via.Split('\n'));
                if (i < venda.ViasEstabelecimento.Count)
                {
                    _ecf.LinhaCupomVinculado(new string[3] { "\n", "\n", "\n" });
                    _ecf.CortaPapel(true);
                }
                i++;
            }

            if (Config.ConfiguracaoTefDll.NumeroVias > 1)
            {
                _ecf.LinhaCupomVinculado(new string[3] { "\n", "\n", "\n" });
                _ecf.CortaPapel(true);

                i = 1;

                foreach (string via in venda.ViasEstabelecimento)
                {
                    _ecf.LinhaCupomVinculado(via.Split('\n'));
                    if (i < venda.ViasEstabelecimento.Count)
                    {
                        _ecf.LinhaCupomVinculado(new string[3] { "\n", "\n", "\n" });
                        _ecf.CortaPapel(true);
                    }
                    i++;
                }
            }


           _ecf.FechaRelatorio();
        }

        /// <summary>
        /// Unlike the DLL variant, this uses the sale's total card value and the single standard
        /// TEF text.
        /// </summary>
        public void ImprimirTef(Venda venda)
        {
            ValidarPendenciasEcfNaVenda(venda.ConexaoGecfRemoto);
            _ecf.AbreCupomVinculado(_ecf.NumCOO, GetIndiceFormasPagamentos(venda.Cartoes[0].NomeCartao.Trim(), _ecf, true), venda.Cartao);
            _ecf.LinhaCupomVinculado(venda.TextoTefPadrao.ToArray());
            _ecf.FechaRelatorio();
        }

        /// <summary>
        /// Compares each printer payment form's description, trimmed and upper-cased, with
        /// descFormaPagamento upper-cased but not trimmed. Card lookups also require
        /// PermiteVinculado. The first match's Indice is returned as a string; for example, a
        /// printer form "Dinheiro  " matches "dinheiro".
        /// </summary>
        private string GetIndiceFormasPagamentos(string descFormaPagamento, ACBrECF ecf, bool ehCartao)
        {
            FormaPagamento formaPagamento = null;

            if (ehCartao)
            {
                formaPagamento = ecf.FormasPagamento.Where(f => f.Descricao.Trim().ToUpper() == descFormaPagamento.ToUpper() && f.PermiteVinculado).FirstOrDefault();
            }
            else
            {
                formaPagamento = ecf.FormasPagamento.Where(f => f.Descricao.Trim().ToUpper() == descFormaPagamento.ToUpper()).FirstOrDefault();
            }


            return formaPagamento.Indice.ToString();
        }

        /// <summary>
        /// Removes the queue entry identified by NSU, serial number, function, COO and ECF number,
        /// using a new GECF_DAL.
        /// </summary>
        public void LimparFila(int nsu, string numSerieEcf, string funcao, string coo, string numeroEcf)
        {
            var gecfDal = new GECF_DAL(_comCls);
            gecfDal.ExcluirFilaGecf(nsu, numSerieEcf, funcao, coo, numeroEcf);
        }

        /// <summary>
        /// Fills in state-specific footer content. For MG or PB, the subtotal truncated to 2
        /// decimals with its separators removed replaces &lt;[VALOR]&gt;, cut to 8 characters. For
        /// example, 1234.56 gives 123456, and 1234567.89 gives 12345678.
        /// </summary>
        public string SetTextoRodape(string mensagem)
        {
            string msg = mensagem;
            decimal total = _ecf.SubTotal;
            string valor = total.Truncar(2).ToString().Replace(",", "").Replace(".", "");

            if (Config.ConfigEstado.ToUpper() == "MG" || Config.ConfigEstado.ToUpper() == "PB")
            {
                if (valor.Length <= 8)
                {
                    msg = mensagem.Replace("<[VALOR]>", valor);
                }
                else
                {
                    msg = mensagem.Replace("<[VALOR]>", valor.Substring(0, 8));
                }
            }

            if (Config.ConfigEstado.ToUpper() == "RJ")
            {
                total = total * 100;
                // RJ and DF rewrite the message through shared helpers using the COO, the
                // configured ECF number, and the IE or the model. The DF helper starts from the
                // original mensagem.
                ClasseFuncoesGerais.MsgCupomManiaRJ(ref msg, _ecf.NumCOO, Config.Config_Perifericos_Numero_ECF, _ecf.IE.Replace("-", "").Replace(".", ""));
            }

            if (Config.ConfigEstado.ToUpper() == "DF")
            {
                msg = ClasseFuncoesGerais.MsgNotaLegalDF(mensagem, _ecf.NumCOO, Config.Config_Perifericos_Numero_ECF, _ecf.ModeloStr);
            }

            // SetTextoLeiOlhoNoImposto runs last, for every state.
            _comCls.SetTextoLeiOlhoNoImposto(ref msg, _ecf.NumCOO.ToInt32(), _ecf.NumSerie);

            return msg;
        }

        /// <summary>
        /// Tries up to three activations and returns as soon as the device is already active or
        /// Ativar succeeds. Each failure is logged and followed by Desativar, so the next attempt
        /// starts from a deactivated device. The method throws after the third failure.
        /// </summary>
        public void AtivarEcf()
        {
            for (int i = 1; i <= 3; i++)
            {
                if (_ecf.Ativo == false)
                {
                    try
                    {
                        _ecf.Ativar();

                        return;
                    }
                    catch (Exception e)
                    {
                        e.GravarLogErro(this, "Erro de Baud");
                        _ecf.Desativar();
                    }
                }
                else
                {
                    return;
                }
            }
            throw new Exception("Não foi possível ativar a ECF");
        }

        public void DesativarEcf()
        {
            _ecf.Desativar();
        }

        /// <summary>
        /// Checks the clock, then the serial number, then the grand total. The first mismatch
        /// throws an ACBrException and stops the caller.
        /// </summary>
        public void ValidarPendenciasEcfNaVenda(string conexaoGecfRemoto)
        {
            CompararDataHora(_ecf);
            CompararNumeroDeSerie(conexaoGecfRemoto);
            CompararGrandeTotal(conexaoGecfRemoto);
        }

        /// <summary>
        /// Only checks that the path in Config.arqECFseg exists.
        /// </summary>
        public void VerificarExisteArquivoAuxiliarEcf()
        {
            if (!File.Exists(Config.arqECFseg))
            {
                throw new FileNotFoundException("Arquivo auxiliar de configuração do ECF não encontrado!");
            }
        }

        /// <summary>
        /// Decrypts the auxiliary file and compares its grand total, with empty counting as 0, to
        /// the printer's. On a mismatch, the printer's last reduction Z must match the DAL's
        /// recovery data in CRZ, CRO and gross sales. If it does, the file is rewritten with the
        /// printer's total; otherwise an exception blocks the sale.
        /// </summary>
        public void CompararGrandeTotal(string conexaoGecfRemoto)
        {
            _ecfSeg.Decriptografar();

            if (Convert.ToDecimal(String.IsNullOrEmpty(_ecfSeg.GrandeTotal) ? "0" : _ecfSeg.GrandeTotal) != _ecf.GrandeTotal)
            {
                var dados = _dal.GetDadosRecuperacaoArquivoAuxiliarEcf(_ecf.NumSerie, conexaoGecfRemoto);
                _ecf.DadosUltimaReducaoZ();
                var dadosImpressora = _ecf.DadosReducaoZClass;
                if (Convert.ToInt32(dadosImpressora.CRZ) != dados.CRZ ||
                    Convert.ToInt32(dadosImpressora.CRO) != dados.CRO ||
                    dadosImpressora.ValorVendaBruta != dados.VendaBruta)
                {
                    throw new ACBrException(String.Format(
                        "Grande Total da Impressora é diferente do arquivo Auxiliar.{0}Grande Total da Impressora: {1}{2}Grande Total da Arquivo Auxiliar: {3}",
                        Environment.NewLine, _ecf.GrandeTotal, Environment.NewLine, Config.ConfigGrandeECF));
                }
                _ecfSeg.GrandeTotal = _ecf.GrandeTotal.ToString();
                _ecfSeg.RecomporArquivoAuxiliar();
            }
        }

        /// <summary>
        /// Follows the same recovery rule as CompararGrandeTotal, but compares serial numbers and
        /// takes CRZ and CRO from the printer's live counters rather than the reduction Z data.
        /// </summary>
        public void CompararNumeroDeSerie(string conexaoGecfRemoto)
        {
            _ecfSeg.Decriptografar();

            if (_ecfSeg.NumSerie != _ecf.NumSerie)
            {
                _ecf.DadosUltimaReducaoZ();
                var dadosImpressora = _ecf.DadosReducaoZClass;
                var dados = _dal.GetDadosRecuperacaoArquivoAuxiliarEcf(_ecf.NumSerie, conexaoGecfRemoto);
                if (Convert.ToInt32(_ecf.NumCRZ) != dados.CRZ ||
                    Convert.ToInt32(_ecf.NumCRO) != dados.CRO ||
                   dadosImpressora.ValorVendaBruta != dados.VendaBruta)
                {
                    throw new ACBrException(String.Format(
                        "Número de Série da Impressora é diferente do arquivo Auxiliar.{0}Número de Série da Impressora: {1}{2}Número de Série da Arquivo Auxiliar: {3}",
                        Environment.NewLine, _ecf.NumSerie, Environment.NewLine, Config.ConfigSerieECF));
                }
                _ecfSeg.NumSerie = _ecf.NumSerie;
                _ecfSeg.RecomporArquivoAuxiliar();
            }
        }

        /// <summary>
        /// The printer clock must be strictly within 15 minutes of the PC clock. For example, at
        /// 10:00 a printer time of exactly 09:45 or 10:15 is rejected, and 09:46 passes.
        /// </summary>
        public void CompararDataHora(ACBrECF ecf)
        {
            var dataEcf = DateTime.Now;

            var dataEcfMenos = dataEcf.Add(new TimeSpan(0, -15, 0));
            var dataEcfMais = dataEcf.Add(new TimeSpan(0, 15, 0));

            if (ecf.DataHora <= dataEcfMenos || ecf.DataHora >= dataEcfMais)
            {
                throw new ACBrException(String.Format("Data/Hora da impressora é diferente da Data/Hora{0}Data/Hora da Impressora: {1}{2}Data/Hora do Computador: {3}", Environment.NewLine, ecf.DataHora, Environment.NewLine, dataEcf));
            }
        }

        public void ecf_OnMsgPoucoPapel(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Dispose only deactivates the device.
        /// </summary>
        public void Dispose()
        {
            _ecf.Desativar();
        }

    }
}

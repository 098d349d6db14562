/*
 * Drives a card-payment (TEF) session through the DeclaracoesTef routines. IniciarComunicacao
 * starts the client, IniciarTransacao opens a transaction, ProcessarTransacao runs it to the end
 * and FinalizarTransacao confirms or undoes it. ProcessarTransacao loops on continuaTransacaoCTF
 * while the return code is "99": it reads a command from p_docFiscalECF and a subfield code and
 * text from tam_docFiscalECF and p_sc, then answers by rewriting those same builders before the
 * next call. Operator input comes from modal forms that are handed this instance, and their answer
 * is read back through the inherited RetornoTelaOpcoes. The _operacaoTela field is shared state:
 * it is set while the session runs and decides which screen opens next.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using RenroNex.Extensions;
using BellaTo.UI;
using BellaTo.Enumerator;
using System.Threading;
using Controles;

namespace BellaTo
{
    /// <summary>
    /// Implements ITef on top of TefBase. Members used here but not declared here, such as
    /// FrmProgresso, ValorProgresso, Owner, FrmCalculadora, TipoTef, BandeirasCartao and
    /// RetornoTelaOpcoes, are inherited. Every screen this class opens is modal and owned by Owner,
    /// so all of it runs on the UI thread, including the one-second sleeps in ProcessarTransacao.
    /// </summary>
    public class Auttar: TefBase, ITef
    {
        #region Constructors
        /// <summary>
        /// Counts how many rounds in a row continuaTransacaoCTF has returned command "08". It is
        /// reset to 0 as soon as any other command arrives in a "99" round. Because it is an
        /// instance field, a count left over from an earlier transaction holds until the first
        /// non-"08" command of the next one.
        /// </summary>
        private int _nVezes = 0;
        /// <summary>
        /// Sequence number sent to iniciaTransacaoCTF. It starts at 0, AbrirTelaValorPagamento sets
        /// it to the number of payments already in the list plus one, and IniciarTransacao formats
        /// it with "00". For example, 3 becomes "03", while 100 or more gives three digits.
        /// </summary>
        private int _numeroTransacao = 0;
        /// <summary>
        /// Screen mode shared by every dialog this class opens. The "02" messages and the "07"
        /// subfield codes in ProcessarTransacao set it. The next "05" selection screen or
        /// TelaDigitacao call then uses it. It is not reset between transactions, so a "05" screen
        /// that arrives with no "02" before it reuses the last mode.
        /// </summary>
        private OperacaoTelaEnum _operacaoTela = OperacaoTelaEnum.SelecioneCartao;

        /// <summary>
        /// Hands the table and the Auttar tef type to the base, then ties the progress form and
        /// this instance to the calling form so every dialog opened later can be owned by it.
        /// </summary>
        public Auttar(DataTable dt, Form owner, Form frmCalculadora)
            : base(dt, TipoTefEnum.Auttar, frmCalculadora)
        {
            // An owned form stays above its owner and is minimized with it, so the progress window
            // cannot fall behind the caller's form during a transaction.
            FrmProgresso.Owner = owner;
            this.Owner = owner;
            _numeroTransacao = 0;
        }
        #endregion

        #region Metodos Publicos

        /// <summary>
        /// Shows the cancellation-type list built by PreencheListaCancelamento and reports only
        /// whether the operator confirmed. Nothing from the choice is read back here, unlike
        /// AbrirTelaSelecionaFormaPagamento.
        /// </summary>
        public bool AbrirTelaSelecionaCancelamento()
        {
            // A form shown with ShowDialog is not disposed when it closes, so the using block is
            // what releases it on both the OK and the cancel paths.
            using (var frmSelecionaGenerica = new frmSelecionaGenerica(PreencheListaCancelamento(), this, TipoTef, OperacaoTelaEnum.SelecioneTipoCancelamento))
            {
                frmSelecionaGenerica.Owner = this.Owner;

                if (frmSelecionaGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                { return false; }
            }

            return true;
        }

        /// <summary>
        /// Lets the operator pick a payment type and writes it into pagamentoTef.FormaPagamento. It
        /// returns false, leaving pagamentoTef untouched, if the dialog ends with anything other
        /// than OK.
        /// </summary>
        public bool AbrirTelaSelecionaFormaPagamento(PagamentoTefDll pagamentoTef)
        {
            using (var frmSelecionaGenerica = new frmSelecionaGenerica(PreencheListaFormaPagamento(), this, TipoTef, OperacaoTelaEnum.SelecioneTipoPagamento))
            {
                frmSelecionaGenerica.Owner = this.Owner;

                if (frmSelecionaGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                { return false; }

                // RetornoTelaOpcoes has to hold either a member name or a numeric value of
                // FormaPagamentoEnum. Any other text makes Enum.Parse throw ArgumentException, and
                // a null value throws ArgumentNullException, after the dialog was already
                // accepted.
                pagamentoTef.FormaPagamento = (FormaPagamentoEnum)Enum.Parse(typeof(FormaPagamentoEnum), RetornoTelaOpcoes);
            }

            return true;
        }

        /// <summary>
        /// Opens the amount screen for pagamentoTef, given the payments already entered and the
        /// calculator form. Only on OK does it move the transaction number on for the next
        /// IniciarTransacao.
        /// </summary>
        public bool AbrirTelaValorPagamento(List<PagamentoTefDll> listaPagamentoTef, PagamentoTefDll pagamentoTef)
        {
            using (var frmValorPagamento = new frmValorPagamento(listaPagamentoTef, pagamentoTef))
            {
                frmValorPagamento.Owner = this.Owner;
                frmValorPagamento.frmCalculadora = this.FrmCalculadora;

                if (frmValorPagamento.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                { return false; }

                // The new payment is numbered after those already in the list. With two earlier
                // payments, _numeroTransacao becomes 3 and is later sent as "03". The count is
                // taken when the dialog closes, so it depends on what the form left in
                // listaPagamentoTef.
                _numeroTransacao = listaPagamentoTef.Count + 1;

            }

            return true;
        }

        /// <summary>
        /// Starts the client with the terminal, application, IP, encryption, log and interactive
        /// settings from configuracaoTef. It returns true only when the cleaned two-character
        /// return code is "00". On any other code the error is shown and false is returned instead
        /// of an exception being thrown.
        /// </summary>
        public bool IniciarComunicacao(ConfiguracaoTefDll configuracaoTef)
        {
            // Two-character buffer into which iniciaClientCTF writes its return code.
            StringBuilder retorno = new StringBuilder("  ");

            DeclaracoesTef.iniciaClientCTF(retorno,
                                           configuracaoTef.CodigoTerminal,
                                           configuracaoTef.VersaoAplicativo,
                                           configuracaoTef.NomeAplicativo,
                                           configuracaoTef.NumeroIps,
                                           configuracaoTef.ListaIps,
                                           configuracaoTef.Criptografia,
                                           configuracaoTef.Log,
                                           configuracaoTef.Interativo,
                                           configuracaoTef.Parametros);
            // The code is passed through RemoveInvalidCharacters before the compare, so stray
            // characters left in the buffer do not stop a "00" from matching.
            string _ret = retorno.ToString().RemoveInvalidCharacters();

            if (_ret != "00")
            {
                // The progress form is shown only so it can parent the error box, and it is closed
                // again right away. Its progress value is set to 25 before the message.
                FrmProgresso.Show();
                ValorProgresso = 25;
                System.Windows.Forms.MessageBox.Show(FrmProgresso, TrataRetorno(_ret), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                FrmProgresso.Close();

                return false;
            }

            return true;
        }

        /// <summary>
        /// Formats the sale data into the fixed-width fields iniciaTransacaoCTF takes and opens the
        /// transaction. Unlike IniciarComunicacao, a return code other than "00" is raised as an
        /// Exception carrying the TrataRetorno text, after the progress form has been hidden.
        /// </summary>
        public void IniciarTransacao(TransacaoTef transacaoTef)
        {
            StringBuilder retorno = new StringBuilder("  ");

            FrmProgresso.Show();
            ValorProgresso = 5;

            FrmProgresso.PreencheDescricaoProgresso("Iniciando Transacao", 1, true);

            // Drops the decimal comma and left-pads to 12 digits. For example, "10,50" becomes
            // "1050" and then "000000001050". Only commas are removed, so a value written with a
            // dot keeps it.
            string valor = transacaoTef.Valor.Replace(",", "").PadLeft(12, '0');
            // The document number is right-padded with spaces to 20 characters. Longer text is not
            // cut, because PadRight never shortens a string.
            string numeroDocumento = transacaoTef.NumeroDocumento.PadRight(20, ' ');
            // Only slashes are stripped from the fiscal date, so "dd/MM/yyyy" is sent as
            // "ddMMyyyy" and other separators pass through unchanged.
            string datafiscal = transacaoTef.DataFiscal.Replace("/", "");
            // The formatted number is written back into transacaoTef, where the caller can see it
            // after this call. If AbrirTelaValorPagamento never ran, _numeroTransacao is still 0
            // and "00" is sent.
            transacaoTef.NumeroTransacao = this._numeroTransacao.ToString("00");
            string numeroTransacao = string.IsNullOrEmpty(transacaoTef.NumeroTransacao) ? "01" : transacaoTef.NumeroTransacao;

            DeclaracoesTef.iniciaTransacaoCTF(retorno, transacaoTef.Operacao, valor, numeroDocumento, datafiscal, numeroTransacao);

            string _ret = retorno.ToString().RemoveInvalidCharacters();

            // The progress form is hidden, not closed, so ProcessarTransacao can show the same
            // instance again.
            FrmProgresso.Hide();

            if (_ret != "00")
            {
                throw new Exception(TrataRetorno(_ret));
            }
        }

        /// <summary>
        /// Runs the interactive part of the transaction. Each round calls continuaTransacaoCTF, and
        /// while it returns "99" the command in p_docFiscalECF says what the caller must do: store
        /// a result field ("00"), show a message ("01"), note a question ("02"), pick from a menu
        /// ("05"), show an error ("06"), type a value ("07") or wait ("08"). The reply is placed in
        /// the same builders for the next round. Any return code other than "99" ends the loop. The
        /// result is built from the fields collected along the way.
        /// </summary>
        public RetornoTransacao ProcessarTransacao(ProcessoTransacaoTef processoTransacaoTef)
        {
            StringBuilder retorno = new StringBuilder("  ");

            // Seeded with "99" so the loop body runs at least once.
            string comando = "99";
            // Each exchanged value has a StringBuilder that is passed to continuaTransacaoCTF and
            // a string copy that is read after the call. The builders keep whatever was written
            // into them, so every branch below that does not rewrite a builder sends its content
            // back unchanged.
            StringBuilder p_docFiscalECF = new StringBuilder("00");
            string p_docFiscalECF_ = "00";
            StringBuilder tam_docFiscalECF = new StringBuilder("0000");
            string tam_docFiscalECF_ = "0000";
            // The text buffer is filled to 20000 characters. Every reply written into it later is
            // padded to that same width.
            StringBuilder p_sc = new StringBuilder("".PadRight(20000, ' '));
            string p_sc_ = new string(' ', 20000);
            StringBuilder tam_sc = new StringBuilder("00000");
            string tam_sc_ = "00000";
            StringBuilder p_tecla = new StringBuilder("00");
            string p_tecla_ = "00";
            // Stays false unless a "00" round delivers "TRANSAC APROVADA". A later field 7300 with
            // a code other than "0000" sets it back to false, so the last of the two to arrive
            // decides the outcome.
            bool transacaoAprovada = false;

            string comprovanteCliente = "";
            string comprovanteEstabelecimento = "";
            string descricaoBandeiraCartao = "";
            string codigoBandeiraCartao = "";
            string comprovanteResumido = "";
            string nsuHost = "";
            string mensagemRetorno = "";
            FrmProgresso.Show();

            while (comando == "99")
            {
                // The return buffer is reset to "00" before each call, so a round in which the
                // routine writes nothing reads as "00" and ends the loop.
                comando = "00";
                retorno.Clear();
                retorno.Append("00");

                // The key buffer is reset every round. Its read-back copy p_tecla_ is not used to
                // choose a branch.
                p_tecla.Clear();
                p_tecla.Append("00");
                string mensagem = "";

                DeclaracoesTef.continuaTransacaoCTF(retorno, p_docFiscalECF, tam_docFiscalECF, p_sc, tam_sc, p_tecla);

                // The cleaned return code drives the while condition. Any value other than "99",
                // including error codes, ends the loop after this round.
                comando = retorno.ToString().RemoveInvalidCharacters();
                p_docFiscalECF_ = p_docFiscalECF.ToString().RemoveInvalidCharacters();
                tam_docFiscalECF_ = tam_docFiscalECF.ToString().RemoveInvalidCharacters();
                // The text copy is kept raw, with its space padding, so its length stays
                // comparable with tam_sc_. The "06" branch trims it itself.
                p_sc_ = p_sc.ToString();
                tam_sc_ = tam_sc.ToString().RemoveInvalidCharacters();
                p_tecla_ = p_tecla.ToString().RemoveInvalidCharacters();

                // Doubled semicolons are collapsed first and the rest become carriage returns. For
                // example, "A;;B;C" becomes "A\rB\rC". The "05" branch later splits on those
                // carriage returns.
                mensagem = p_sc_.Replace(";;", ";").Replace(";", "\r");

                // tam_sc_ must parse as an integer, or Convert.ToInt32 throws FormatException and
                // the loop stops with that exception. The cut happens after the semicolon
                // replacement. For example, with "A;B" and length "00003" the message becomes
                // "A\rB".
                if (Convert.ToInt32(tam_sc_) <= p_sc_.Length)
                    mensagem = mensagem.Substring(0, Convert.ToInt32(tam_sc_));

                if (comando == "99")
                {
                    // Any command other than a wait breaks the run of "08" rounds, so the wait
                    // counter starts again from zero.
                    if (p_docFiscalECF_ != "08")
                    {
                        this._nVezes = 0;
                    }

                    switch (p_docFiscalECF_)
                    {
                        // The routine hands over one result field per round. tam_docFiscalECF_
                        // carries the subfield code and mensagem its value, and DefineMensagem
                        // files the value into the matching local.
                        case "00":
                            this.DefineMensagem(ref comprovanteCliente,
                                                ref comprovanteEstabelecimento,
                                                ref descricaoBandeiraCartao, 
                                                ref codigoBandeiraCartao,
                                                ref comprovanteResumido,
                                                ref nsuHost,
                                                ref transacaoAprovada, 
                                                tam_docFiscalECF_, 
                                                mensagem, 
                                                ref mensagemRetorno);

                            // The text buffer is filled back to 20000 spaces and the subfield code
                            // is zeroed, so the next result field is not mixed with this one. The
                            // command builder keeps "00" as the answer.
                            p_sc.Clear();
                            p_sc.Append("".PadRight(20000, ' '));
                            tam_docFiscalECF.Clear();
                            tam_docFiscalECF.Append("0000");
                            break;
                        // A display message. It moves the progress bar on by 5 per message, shows
                        // the text, and acknowledges with "01".
                        case "01":
                            ValorProgresso = ValorProgresso + 5;
                            FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                            p_docFiscalECF.Clear();
                            p_docFiscalECF.Append("01");
                            break;
                        // A yes/no or product question comes as text. Its prefix chooses the mode
                        // for the "05" selection screen that follows, and text matching none of
                        // the three prefixes leaves the previous mode in place.
                        case "02":
                            if (mensagem.StartsWith("CONTINUAR VERIFICACAO?"))
                            {
                                _operacaoTela = OperacaoTelaEnum.ContinuarVerificacao;
                            }

                            if (mensagem.StartsWith("OPERACAO CANCELADA?"))
                            {
                                _operacaoTela = OperacaoTelaEnum.OperacaoCancelada;
                            }

                            if (mensagem.StartsWith("SELECIONE O PRODUTO DESEJADO"))
                            {
                                _operacaoTela = OperacaoTelaEnum.SelecioneTipoPagamento;
                            }

                            p_docFiscalECF.Clear();
                            p_docFiscalECF.Append("02");
                            break;
                        case "03":
                            p_docFiscalECF.Clear();
                            p_docFiscalECF.Append("03");
                            break;
                        // Nothing is rewritten, so all builders go back exactly as the routine
                        // left them.
                        case "04":
                            break;

                        // A menu arrives as carriage-return-separated "key:text" lines. Each one
                        // is shown as "key - TEXT", for example "1:credito" becomes key "1" with
                        // label "1 - CREDITO". The chosen key is sent back through p_sc with its
                        // length in tam_sc.
                        case "05":

                            var listaOpcoesTela = new Dictionary<string, string>();

                            foreach (string opcao in mensagem.Split('\r'))
                            {
                                if (!string.IsNullOrEmpty(opcao))
                                {
                                    // A line with no colon makes chaveValor[1] throw
                                    // IndexOutOfRangeException, and a key that appears twice makes
                                    // Dictionary.Add throw ArgumentException. Text after a second
                                    // colon is dropped.
                                    string[] chaveValor = opcao.Split(':');
                                    listaOpcoesTela.Add(chaveValor[0], string.Format("{0} - {1}", chaveValor[0], chaveValor[1].ToUpper()));
                                }
                            }

                            // The screen is opened with the mode set by the last "02" question, or
                            // any mode left over from earlier.
                            using (var frmSelecionaGenerica = new frmSelecionaGenerica(listaOpcoesTela, this, TipoTef, _operacaoTela))
                            {
                                frmSelecionaGenerica.Owner = this.Owner;
                                // Both buffers are emptied before the dialog, so the reply holds
                                // only what the operator's answer writes into them.
                                p_sc.Clear();
                                tam_sc.Clear();

                                // On cancel, the command becomes "08" and RetornoTelaOpcoes is
                                // still sent in p_sc, while tam_sc stays empty because only the OK
                                // path writes a length.
                                if (frmSelecionaGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                                {
                                    p_docFiscalECF.Clear();
                                    p_docFiscalECF.Append("08");
                                    p_sc.Append(RetornoTelaOpcoes.PadRight(20000, ' '));
                                }
                                else
                                {
                                    // On OK, the chosen key goes back padded to 20000 characters
                                    // with its real length as five digits. For example, "2" is
                                    // sent with length "00001". The command builder still holds
                                    // "05" from the routine.
                                    p_sc.Append(RetornoTelaOpcoes.PadRight(20000, ' '));
                                    tam_sc.Append(RetornoTelaOpcoes.Length.ToString("00000"));
                                }
                            }

                            break;

                        // An error text from the routine. It is shown only when it is not blank,
                        // with slashes turned into line breaks, and it is always kept as
                        // mensagemRetorno. If no approval arrives afterwards, that text is what
                        // the failed result carries.
                        case "06":
                            if (!string.IsNullOrEmpty(p_sc_.Trim()))
                                System.Windows.Forms.MessageBox.Show(FrmProgresso, p_sc_.Trim().Replace("/", "\r"), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);

                            mensagemRetorno = p_sc_.Trim().Replace("/", "\r");
                            p_docFiscalECF.Clear();
                            p_docFiscalECF.Append("06");
                            break;

                        // A request for typed input. The subfield code in tam_docFiscalECF_
                        // chooses the screen mode, and TelaDigitacao rewrites all three builders
                        // with the answer. A code matching none of these leaves the builders as
                        // the routine left them, and no screen opens.
                        case "07":
                            #region Parametros Auttar

                            // Each code sets its own screen mode. The codes are exclusive, so at
                            // most one TelaDigitacao call runs per round.
                            if (tam_docFiscalECF_ == "7324")
                            {
                                _operacaoTela = OperacaoTelaEnum.Forneca4UltimosDigitosCartao;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }

                            if (tam_docFiscalECF_ == "7039")
                            {
                                _operacaoTela = OperacaoTelaEnum.FornecaCodigoSegurancaCartao;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }
                            if (tam_docFiscalECF_ == "7161")
                            {
                                _operacaoTela = OperacaoTelaEnum.DataTransacaoAuttar;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }
                            if (tam_docFiscalECF_ == "7012")
                            {
                                _operacaoTela = OperacaoTelaEnum.FornecaNumeroDocumentoSerCancelado;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }
                            if (tam_docFiscalECF_ == "7005")
                            {
                                _operacaoTela = OperacaoTelaEnum.FornecaValorTransacaoSerCancelada;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }

                            if (tam_docFiscalECF_ == "7006")
                            {
                                _operacaoTela = OperacaoTelaEnum.FornecaNumeroCartao;
                                TelaDigitacao(p_docFiscalECF, p_sc, tam_sc);
                            }
                            #endregion
                            break;
                        // A wait request. Each round sleeps one second on the calling thread and
                        // answers "00", until the run of waits grows too long and the answer
                        // becomes "08".
                        case "08":
                            Thread.Sleep(1000);
                            p_docFiscalECF.Clear();

                            // The counter is compared before it is incremented. Old values 0 to 30
                            // answer "00", which covers the first 31 rounds in a row. The 32nd and
                            // every later consecutive "08" round answers "08", about 31 seconds
                            // after the wait began.
                            if (this._nVezes++ > 30)
                            {
                                p_docFiscalECF.Append("08");
                            }
                            else
                            {
                                p_docFiscalECF.Append("00");
                            }
                            break;
                    }
                }
            }

            // The progress form is closed, not hidden, once the routine stops returning "99",
            // whatever the outcome.
            FrmProgresso.Close();

            RetornoTransacao retornoTransacao = null;

            // Receipts, brand and host NSU are copied only for an approved transaction. A refused
            // or interrupted one carries just Sucesso false and the last error text, which is
            // empty if no "06" or 7300 error arrived.
            if (transacaoAprovada)
            {
                retornoTransacao = new RetornoTransacao();
                retornoTransacao.ComprovanteCliente = comprovanteCliente;
                retornoTransacao.ComprovanteEstabelecimento = comprovanteEstabelecimento;
                retornoTransacao.ComprovanteResumido = comprovanteResumido;

                // The brand lookup uses FirstOrDefault, so a code missing from BandeirasCartao
                // leaves the brand fields unset.
                if (!string.IsNullOrEmpty(codigoBandeiraCartao))
                {
                    var bandeiraCartao = BandeirasCartao.Where(a => a.COD_AUTRZ == codigoBandeiraCartao).FirstOrDefault();
                    if (bandeiraCartao != null)
                    {
                        retornoTransacao.DescricaoBandeiraCartao = bandeiraCartao.Descricao;
                        retornoTransacao.CodigoBandeiraCartao = bandeiraCartao.CodigoBandeira;
                    }
                }
                
                // The host NSU is taken from subfield 7081. It stays an empty string if that field
                // never arrived.
                retornoTransacao.NsuHost = nsuHost;
                retornoTransacao.Sucesso = true;
            }
            else
            {
                retornoTransacao = new RetornoTransacao();
                retornoTransacao.Sucesso = false;
                retornoTransacao.MensagemRetorno = mensagemRetorno;
            }

            return retornoTransacao;
        }

        /// <summary>
        /// Opens the typing screen for the current _operacaoTela and writes the answer into the
        /// three builders ProcessarTransacao sends back. On OK the command becomes "07" with the
        /// value and its length. On cancel the command becomes "08" and no length is written.
        /// </summary>
        private void TelaDigitacao(StringBuilder sbComando, StringBuilder sbP_sc, StringBuilder sbTam_sc)
        {
            using (var frmOperacaoGenerica = new frmOperacaoGenerica(_operacaoTela, this))
            {
                frmOperacaoGenerica.Owner = this.Owner;
                // All three builders are cleared before the dialog, so each branch below writes a
                // complete reply and nothing from the routine's request is echoed back.
                sbP_sc.Clear();
                sbTam_sc.Clear();
                sbComando.Clear();

                if (frmOperacaoGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                {
                    sbComando.Append("08");
                    // The cancel path still sends RetornoTelaOpcoes as text, padded to 20000
                    // characters, but tam_sc stays empty.
                    sbP_sc.Append(RetornoTelaOpcoes.PadRight(20000, ' '));

                }
                else
                {
                    string retorno = RetornoTelaOpcoes;

                    // A cancellation amount is turned into 12 digits with no separator. For
                    // example, "12,5" is parsed with the current culture to 12.5, formatted as
                    // "12.50" (or "12,50"), stripped to "1250" and padded to "000000001250". Text
                    // that does not parse as a decimal throws FormatException here.
                    if (_operacaoTela ==  OperacaoTelaEnum.FornecaValorTransacaoSerCancelada)
                        retorno = Convert.ToDecimal(RetornoTelaOpcoes).ToString("00.00").Replace(".", "").Replace(",", "").PadLeft(12, '0');

                    sbP_sc.Append(retorno.PadRight(20000, ' '));
                    // The length is that of the value itself, not the padded buffer. For example,
                    // a 12-digit amount is sent as "00012".
                    sbTam_sc.Append(retorno.Length.ToString("00000"));
                    sbComando.Append("07");
                }
            }
        }

        /// <summary>
        /// Confirms or undoes the transaction with its number and fiscal date. A non-"00" code is
        /// shown in a message box, and nothing is thrown or returned, so the caller cannot tell the
        /// outcome from this method.
        /// </summary>
        public void FinalizarTransacao(ProcessoTransacaoFinalizadoTef processoTransacaoFinalizadoTef)
        {
            StringBuilder retorno = new StringBuilder("  ");

            // Whatever text Confirma's ToString produces is passed to finalizaTransacaoCTF as is.
            string confirmar = processoTransacaoFinalizadoTef.Confirma.ToString();
            // DataFiscal is parsed with the current culture and sent as yyyyMMdd, unlike
            // IniciarTransacao, which only strips slashes. Text that cannot be parsed throws
            // FormatException before the call.
            string datafiscal = Convert.ToDateTime(processoTransacaoFinalizadoTef.DataFiscal).ToString("yyyyMMdd");

            DeclaracoesTef.finalizaTransacaoCTF(retorno, confirmar, processoTransacaoFinalizadoTef.NumeroTransacao, datafiscal);


            // The return code is compared as the raw buffer text here, with no
            // RemoveInvalidCharacters pass as in the other calls.
            string _ret = retorno.ToString();

            if (_ret != "00")
            {
                FrmProgresso.Show();
                ValorProgresso = 25;
                System.Windows.Forms.MessageBox.Show(FrmProgresso, TrataRetorno(_ret), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                FrmProgresso.Close();
            }
        }

        /// <summary>
        /// Reports the pin pad as ready on every call. No device or library routine is queried.
        /// </summary>
        public bool VerificaPinPad()
        {
            return true;
        }

        #endregion

        #region Metodos Privados

        /// <summary>
        /// Handles one result field per call. The subfield code arrives as valor and its text as
        /// mensagem, and the value goes into the matching ref local of ProcessarTransacao. Those
        /// locals build up over the "00" rounds. A code with no branch changes nothing, apart from
        /// the approval check at the end, which looks at the text alone.
        /// </summary>
        private void DefineMensagem(ref string comprovanteCliente, ref string comprovanteEstabelecimento, ref string descricaoBandeiraCartao, ref string codigoBandeiraCartao, ref string comprovanteResumido, ref string nsuHost, ref bool transacaoAprovada, string valor, string mensagem, ref string mensagemRetorno)
        {
            // Receipt texts use backslashes as line breaks. Client, merchant and short receipts
            // are converted to "\n", while the brand description below uses "\r".
            if (valor == "7302") { comprovanteCliente = mensagem.Replace("\\", "\n"); };
            if (valor == "7303") { comprovanteEstabelecimento = mensagem.Replace("\\", "\n"); };
            if (valor == "7384") { comprovanteResumido = mensagem.Replace("\\", "\n"); };
            if (valor == "7306") { descricaoBandeiraCartao = mensagem.Replace("\\", "\r"); };
            // Subfield 7011 is kept unchanged. ProcessarTransacao later looks it up against
            // COD_AUTRZ in BandeirasCartao.
            if (valor == "7011") { codigoBandeiraCartao =  mensagem; };
            if (valor == "7081") { nsuHost = mensagem;};
            // A 7300 code of "0000" changes nothing. Any other code is shown, clears approval and
            // becomes the returned error text. TrataErros7300 is called twice with the same code,
            // so the box and the stored message always match.
            if (valor == "7300") {
                if (mensagem != "0000")
                {
                    System.Windows.Forms.MessageBox.Show(FrmProgresso, TrataErros7300(mensagem), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    transacaoAprovada = false;
                    mensagemRetorno = TrataErros7300(mensagem);
                };
            }

            // Approval depends only on this exact text, whichever subfield carried it. A later
            // 7300 error can still clear it, and the last one to arrive decides.
            if (mensagem == "TRANSAC APROVADA") { transacaoAprovada = true; }
        }

        /// <summary>
        /// Turns a 7300 error code into the Portuguese text shown to the operator and returned in
        /// MensagemRetorno. Matching is by exact four-character string. For example, "5327" gives
        /// "PIN-Pad desconectado.", and any code not listed gives the generic text of the default
        /// branch.
        /// </summary>
        private string TrataErros7300(string codigoErro)
        {
            switch (codigoErro)
            {
                // Codes 4999 to 5015 all describe problems with the POSENTRA file: its presence,
                // its lines and its layout.
                case "4999":
                    return "Arquivo POSENTRA não existe. \nVerificar se o arquivo POSENTRA encontra-se no diretório onde está instalado o CTFClient.";

                case "5000":
                    return "Código do terminal do POSENTRA difere do terminal do CTFClient. \nAjustar a identificação do terminal no POSENTRA ou na janela Preferências.";

                case "5001":
                    return "Erro de abertura do arquivo POSENTRA. \nVerificar permissões e atributos do arquivo.";

                case "5002":
                    return "Erro de leitura da primeira linha do POSENTRA. \nVerificar problemas no Sistema Operacional e atributos do arquivo.";

                case "5003":
                    return "Primeira linha do POSENTRA não possui avanço de linha. \nVerificar layout do arquivo.";

                case "5004":
                    return "Tamanho inválido da primeira linha. \nO tamanho deve ser igual a 35 ou 74 posições. \nVerificar layout do arquivo.";

                case "5005":
                    return "Erro de leitura da segunda linha do POSENTRA. \nVerificar problemas no Sistema Operacional e atributos do arquivo."; 

                case "5006":
                    return "Segunda linha do POSENTRA não possui avanço de linha. \nVerificar layout do arquivo.";

                case "5007":
                    return "Tamanho inválido da segunda linha do POSENTRA. \nVerificar layout do arquivo.";

                case "5008":
                    return "Erro de leitura da terceira linha do POSENTRA. \nVerificar problemas no Sistema Operacional e atributos do arquivo.";

                case "5009":
                    return "Terceira linha do POSENTRA não possui avanço de linha. \nVerificar layout do arquivo.";

                case "5010":
                    return "Tamanho inválido da terceira linha do POSENTRA."; 

                case "5011":
                    return "POSENTRA contém número do cartão - criptograr POSENTRA.";

                case "5012":
                    return "POSENTRA contém vencimento do cartão - criptograr POSENTRA.";

                case "5013":
                    return "POSENTRA contém código de segurança - criptograr POSENTRA.";

                case "5014":
                    return "POSENTRA contém DDD - criptograr POSENTRA.";

                case "5015":
                    return "POSENTRA contém telefone - criptograr POSENTRA."; 

                // Codes 5100 to 5133 describe the client's configuration files, its connection and
                // its startup parameters.
                case "5100":
                    return "Arquivo de configuração do CTFClient (confClientCTF.xml) não foi encontrado";

                case "5101":
                    return "Erro na abertura do arquivo de configuração do CTFClient (confClientCTF.xml)";

                case "5102":
                    return "Erro lendo arquivo de configuração do CTFClient (confClientCTF.xml)";

                case "5103":
                    return "Campo “portClient” não encontrado na configuração do CTFClient (confClientCTF.xml)\nRever arquivo de configuração e incluir o campo “portaClientCTF” com o número da porta de serviço TCP/IP do CTFClient"; 

                case "5104":
                    return "Erro conectando-se com CTFClient.\n O CTFClient pode não estar em execução no momento. Nesse caso, colocar o CTFClient em execução.\nVerificar se o campo “portaClientCTF” está com o valor correto no arquivo de configuração (confClientCTF.xml). Configurar o valor correto para o parâmetro e reiniciar o CTFClient.\nVerificar se a rede e protocolo TCP/IP estão configurados de forma correta no computador em questão.";

                case "5105":
                    return "Erro comunicando-se com o CTFClient.\nPossivelmente, ocorreu um erro fatal durante a comunicação com o CTFClient. Verificar se o serviço ainda está em execução e se a rede está funcionando a contento.";

                case "5106":
                    return "Erro no conteúdo do arquivo de configuração CONFIG.INI do CLIENTCTF.EXE.\nDeve-se observar no arquivo config.ini a existência e o conteúdo dos campos obrigatórios : ”diretorioWrapper”, “operacoesClientWindows”, “diretorioClientWindows” , “executavelClientWindows” e “porta”";

                case "5107":
                    return "Diretórios indicados no arquivo de configuração config.ini não encontrados.\nCriar ou assegurar os diretórios onde residirão o client Windows e o wrapper.";

                case "5108":
                    return "Executável do client Windows não encontrado.\nVerificar o nome do client Windows indicado no config.ini.";

                case "5109":
                    return "Erro na conversão de formatos entre as versões antiga e nova do POSENTRA e o POSSAIDA. \nVerificar a existência e atributos dos arquivos POSENTRA e POSSAIDA, bem como de seus diretórios.";

                case "5110":
                    return "Erro para obter o código da operação no arquivo POSENTRA.\nVerificar a existência e atributos do arquivo POSENTRA, bem como os 3 primeiros bytes que representam a operação.";

                case "5120":
                    return "Erro para obter o delay de resposta da rede. Verificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5121":
                    return "Erro para obter o time out padrão de resposta da transação. \nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF";

                case "5122":
                    return "Erro para obter o número de vias de comprovantes. Verificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5123":
                    return "Erro para obter o tipo do pinpad.\nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5126":
                    return "Erro para obter a lista de endereços IPs. \nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5127":
                    return "Erro para obter o nome do teclado.\nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5128":
                    return "Erro para obter o flag de transações digitadas.\nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5129":
                    return "Erro para obter os valores das teclas especiais.\nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5130":
                    return "Erro para obter o nome do display.\nVerificar a existência e atributos do parâmetro no arquivo CONFIG.INI do ClientCTF.";

                case "5131":
                    return "Leitura de cartão desabilitada.\nVerificar a configuração do tipo do pinpad e a habilitação de transações digitadas do ClientCTF.";

                case "5132":
                    return "Erro no parâmetro flag stand alone.\nRever o parâmetro flag stand alone do arquivo de configuração (valor default = ‘0’: integração via arquivo).";

                case "5133":
                    return "Erro no parâmetro flag criptografia do POSENTRA.\nRever o parâmetro flag criptografia do POSENTRA do arquivo de configuração (valor default = ‘0’: não criptografado).";

                case "5220":
                    return "Erro não tratado pela camada de integração com o CTFClient.";

                // From 5300 on, the codes describe rejected transaction data and device or
                // operator problems, including the run of "Rever a terceira linha do POSENTRA"
                // read errors from 5337.
                case "5300":
                    return "Valor não informado.";
                case "5301":
                    return "Cartão inválido.";

                case "5302":
                    return "Cartão vencido.";

                case "5303":
                    return "Data de vencimento inválida.";
             
                case "5304":
                    return "Código de segurança inválido."; 

                case "5305":
                    return "Taxa de serviço excede limite.";

                case "5306":
                    return "Operação não permitida.";

                case "5307":
                    return "Dados inválidos.";

                case "5308":
                    return "Valor mínimo da parcela.";

                case "5309":
                    return "Número de parcelas inválido.";

                case "5310":
                    return "Número de parcelas excede limite.";

                case "5311":
                    return "Valor da entrada maior ou igual ao valor da transação."; 

                case "5312":
                    return "Valor da parcela inválido.";

                case "5313":
                    return "Data inválida";

                case "5314":
                    return "Prazo excede limite";

                case "5315":
                    return "Transação inválida para o tipo de garantia.";

                case "5316":
                    return "NSU inválido."; 

                case "5317":
                    return "Operação cancelada pelo usuário.";

                case "5318":
                    return "Documento inválido (CPF ou CNPJ).";

                case "5319":
                    return "Valor do documento inválido.";

                case "5320":
                    return "Número do plano inválido.";

                case "5321":
                    return "Número do ciclo inválido.";

                case "5322":
                    return "Número do item inválido.";

                case "5323":
                    return "Número da transação inválido."; 

                case "5324":
                    return "Data AC não informada .";

                case "5325":
                    return "Versão AC não informada.";

                case "5326":
                    return "Versão AC difere da versão configurada.";

                case "5327":
                    return "PIN-Pad desconectado."; 

                case "5328":
                    return "Erro na captura de dados do PIN-Pad.";

                case "5329":
                    return "Erro na captura de dados do CHIP.";

                case "5330":
                    return "Fluxo não encontrado.";

                case "5331":
                    return "Erro de processamento do CTFClient.";

                case "5332":
                    return "Captura do valor da entrada não habilitada."; 

                case "5333":
                    return "Captura do valor da parcela não habilitada.\nCTFClient não conseguiu recuperar os parâmetros do arquivos de configuração. Rever a configuração do CTFClient.\nErro interno de processamento da transação. Reinstalar o CTFClient.";

                case "5334":
                    return "Data menor que o mínimo.";

                case "5335":
                    return "Captura da data da 1ª parcela não habilitada";

                case "5336":
                    return "Captura do valor do saque não habilitada."; 

                case "5337":
                    return "Byte do POSENTRA não tratado na integração.\nRever o mapa de bytes e a terceira linha do POSENTRA.";

                case "5338":
                    return "Erro na leitura do código da operação da terceira linha.\nRever a terceira linha do POSENTRA.";

                case "5339":
                    return "Erro na leitura do número do documento da terceira linha.\nRever a terceira linha do POSENTRA.";

                case "5340":
                    return "Erro na leitura do valor da transação.\nRever a terceira linha do POSENTRA.";

                case "5341":
                    return "Erro na leitura do número do cartão.\nRever a terceira linha do POSENTRA.";

                case "5342":
                    return "Erro na leitura do campo info.\nRever a terceira linha do POSENTRA.";

                case "5343":
                    return "Erro na leitura timestamp.\nRever a terceira linha do POSENTRA.";

                case "5344":
                    return "Erro na leitura da senha.\nRever a terceira linha do POSENTRA.";

                case "5345":
                    return "Erro na leitura do número do parcelas.\nRever a terceira linha do POSENTRA.";

                case "5346":
                    return "Erro na leitura do vencimento do cartão.\nRever a terceira linha do POSENTRA."; 

                case "5347":
                    return "Erro na leitura da data de referência.\nRever a terceira linha do POSENTRA.";

                case "5348":
                    return "Erro na leitura do valor de entrada.\nRever a terceira linha do POSENTRA.";

                case "5349":
                    return "Erro na leitura NSU CTF.\nRever a terceira linha do POSENTRA.";

                case "5350":
                    return "Erro na leitura do valor de parcela.\nRever a terceira linha do POSENTRA.";

                case "5351":
                    return "Erro na leitura do bit 62.\nRever a terceira linha do POSENTRA.";

                case "5352":
                    return "Erro na leitura do código de segurança.\nRever a terceira linha do POSENTRA.";

                case "5353":
                    return "Erro na leitura do valor de saque.\nRever a terceira linha do POSENTRA.";

                case "5354":
                    return "Erro na leitura da garantia do pré-datado.\nRever a terceira linha do POSENTRA.";

                case "5355":
                    return "Erro na leitura do nome da AC.\nRever a terceira linha do POSENTRA.";

                case "5356":
                    return "Erro na leitura do valor do desconto.\nRever a terceira linha do POSENTRA.";

                case "5357":
                    return "Erro na leitura do valor do acréscimo.\nRever a terceira linha do POSENTRA.";

                case "5358":
                    return "Pinpad sem api compartilhada.\nO pinpad instalado não possui Api compartilhada. O pinpad deve ser atualizado ou trocado.";

                case "5359":
                    return "Erro na leitura da forma de pagamento do pagamento de contas.\nRever a terceira linha do POSENTRA";

                case "5360":
                    return "Erro na leitura da forma de entrada do código de barras do pagamento de contas.\nRever a terceira linha do POSENTRA";

                case "5361":
                    return "Erro na leitura no tipo do documento.\nRever a terceira linha do POSENTRA."; 

                case "5362":
                    return "Captura do número de ciclos não habilitada.";

                case "5363":
                    return "Captura do código de pré-autorização não habilitada.";

                case "5364":
                    return "Data de emissão do cartão inválida.";

                case "5365":
                    return "Timestamp do POSENTRA não coincide com o timestamp do CTFClient.\nRever a integração com o envio de timestamp."; 

                case "5366":
                    return "O tipo de financiamento informado não é coerente com o número de parcelas.\nVerifique o tipo de financiamento informado, que não condiz com a quantidade de parcelas.";

                case "5367":
                    return "NSU Inválido.\nRefazer a transação e-Commerce";

                case "5368":
                    return "Não existe terminal disponível.\nRefazer a transação e-Commerce.\nAumentar o número de terminais configurados para e-Commerce.";

                case "5369":
                    return "Código identificador da multitransação inválido.\nCorrigir o subcampo 75 – Código multitransação no POSENTRA.";

                case "5370":
                    return "Operadora de telefonia inválida.\nRever a terceira linha do POSENTRA.";

                case "5371":
                    return "DDD ou Telefone inválido.\nRever a terceira linha do POSENTRA.";

                case "5372":
                    return "A transação não está no log.\nFoi tentado cancelar uma transação que não está no Log do concentrador TEF, portanto ela não poderá ser cancelada.";

                case "5373":
                    return "Valor de cancelamento inválido.\nO valor é maior que o valor permitido para cancelamento.\nCorrigir o valor do cancelamento.";

                case "5374":
                    return "Valor de cancelamento inválido.\nO valor do cancelamento é maior que o valor da transação original.\nCorrigir o valor do cancelamento.";

                case "5375":
                    return "Valor de cancelamento inválido.\nO valor é maior que o percentual para cancelamento\nCorrigir o valor do cancelamento.";

                case "5376":
                    return "Valor de cancelamento inválido.\nO valor do cancelamento somado ao valor já cancelado é maior que o percentual para cancelamento.\nCorrigir o valor do cancelamento.";

                case "5377":
                    return "Pagamento com saldo do voucher não autorizado.\nO valor do venda com cartão de Voucher não teve saldo suficiente para pagamento total e o saldo do cartão não foi autorizado para pagamento parcial.\nUtilizar outra forma de pagamento.";

                case "5378":
                    return "Número da transação inválido.\nA seqüência do número da transação é inválida.\nCorrigir o número da transação informado no subcampo 33 do POSENTRA.";

                case "5379":
                    return "Nenhuma modalidade de pagamento habilitada.\nNenhuma modalidade de pagamento habilitada.\nVerificar configuração no CTF.";
                // Every code not matched above, including empty or padded text, falls back to this
                // single message.
                default: //Erro não identificado.
                    return "Erro não documentado pela DLL Auttar.";
            }
        }

        /// <summary>
        /// Turns the two-character return code of the start, open and finish calls into operator
        /// text. For example, "54" gives "erro ao estabelecer conexão". The comparison is exact, so
        /// a code that still carries padding falls to the default text after the switch.
        /// </summary>
        private string TrataRetorno(string codigoRetorno)
        {
            switch (codigoRetorno)
            {
                case "00":
                    return "execução bem sucedida";

                case "01":
                    return "time out da transação";

                case "02":
                    return "apitef não inicializada";

                case "04":
                    return "erro nos parâmetros/erro de integração";

                case "05":
                    return "transação não autorizada";

                case "06":
                    return "transação cancelada pelo operador/cliente";

                case "09":
                    return "autorizadora offline";

                case "10":
                    return "erro de comunicação da Apitef";

                case "11":
                    return "erro no CTF";

                case "12":
                    return "erro na camada de Intertef da Apitef";

                case "13":
                    return "transação confirmada, mas ainda existem outras transações a confirmar";

                case "15":
                    return "erro de formatação comprovante";

                case "18":
                    return "transação desfeita";

                case "19":
                    return "documento inexistente para cancelar";

                case "20":
                    return "dados inválidos da integração";

                case "21":
                    return "não há transações para consolidar";

                case "22":
                    return "não há comprovantes para imprimir";

                case "25":
                    return "erro interno do CTFClient";

                case "26":
                    return "erro retornado pelo pinpad";

                case "27":
                    return "erro de integração";

                case "50":
                    return "biblioteca de Automação Comercial não foi inicializada";

                case "51":
                    return "erro de alocação de memória";

                case "53":
                    return "erro carregando bibliotecas de criptografia";

                case "54":
                    return "erro ao estabelecer conexão";

                case "55":
                    return "erro ao enviar dados pela conexão";

                case "56":
                    return "erro ao ler dados da conexão";

                case "57":
                    return "mensagem com formato inválido recebida do CTF Client";

                case "58":
                    return "chamada de rotina inválida";

                case "59":
                    return "variável de ambiente CTFCLIENT_HOME não está configurada";

                case "98":
                    return "erro interno desconhecido"; 

                case "99":
                    // "99" is the code ProcessarTransacao loops on, so the text here describes a
                    // state that is continued, not an error.
                    return "o comando devolvido deve ser executado pela AC, e o resultado deve ser enviado em nova chamada da rotina continuaTransacaoCTF";

                default:
                    break;
            }

            // Codes with no case, such as "03", break out of the switch and get this text.
            return "erro não documentado";
        }

        /// <summary>
        /// Maps a subfield code to a readable label. For example, "7081" gives "NSU da
        /// autorizadora", the same code DefineMensagem stores as nsuHost. Unknown codes fall
        /// through to "subcampo desconhecido".
        /// </summary>
        private  string buscaDescricaoSubCampo(string subcampo)
        {
            switch (subcampo)
            {
                case "7000":
                    return "Código de Retorno";

                case "7001":
                    return "código da transação CTF executada";

                // 7005 is also the code for which ProcessarTransacao opens the cancellation-amount
                // screen.
                case "7005":
                    return "valor da transação";

                // 7006 is also the code for which ProcessarTransacao asks for the card number.
                case "7006":
                    return "número do cartão mascarado";

                case "7008":
                    return "número de parcelas";

                case "7010":
                    return "vencimento do cartão";

                // 7011 is the code DefineMensagem keeps as codigoBandeiraCartao for the brand
                // lookup.
                case "7011":
                    return "código da autorizadora do CTF";

                // 7012 is also the code for which ProcessarTransacao asks for the number of the
                // document to cancel.
                case "7012":
                    return "NSU CTF do cancelamento";

                case "7015":
                    return "código de resposta";

                case "7020":
                    return "número do documento fiscal do ECF";

                case "7021":
                    return "número do cheque"; 

                case "7022":
                    return "data do cheque";

                case "7023":
                    return "número do banco";

                case "7024":
                    return "número da agência";

                case "7025":
                    return "tipo do documento";

                case "7026":
                    return "documento do cliente";

                case "7028":
                    return "número da praça";

                case "7031":
                    return "NSU do CTF";

                case "7032":
                    return "data do cliente";

                case "7034":
                    return "taxa de serviço";

                case "7035":
                    return "valor da entrada"; 

                case "7037":
                    return "tipo de garantia de pré-datado";

                case "7038":
                    return "valor de saque";

                // 7039 is also the code for which ProcessarTransacao asks for the card security
                // code. The label text ends in a trailing space.
                case "7039":
                    return "código de segurança ";

                case "7047":
                    return "taxa de embarque";

                case "7075":
                    return "baixa ordem de serviço";

                case "7081":
                    return "NSU da autorizadora";

                case "7089":
                    return "dados do cheque";

                case "7091":
                    return "CMC7 do cheque";

                case "7094":
                    return "Data de agendamento do pré-datado";

                case "7095":
                    return "código de aprovação da autorizadora";

                case "7097":
                    return "data de agendamento da primeira parcela do débito parcelado e do CDC";

                case "7107":
                    return "dados do Corban";

                case "7108":
                    return "vencimento do documento de Corban";

                case "7109":
                    return "valor de descontos";

                case "7110":
                    return "valor de acréscimos";

                case "7111":
                    return "dados retornados para o Corban";

                case "7112":
                    return "valor devido do documento (Corban)";

                case "7150":
                    return "valor da parcela do plano escolhido"; 

                // 7161 is also the code for which ProcessarTransacao asks for the date of the
                // original transaction.
                case "7161":
                    return "data da transação original";

                case "7179":
                    return "valor do cancelamento"; 

                case "7187":
                    return "código de erro da autorizadora";

                case "7188":
                    return "produto Convênio Farmácia";

                case "7189":
                    return "forma de Pagamento Farmácia";

                case "7190":
                    return "número de ciclos";

                case "7191":
                    return "data de emissão do cartão"; 

                case "7195":
                    return "MAC";

                case "7204":
                    return "código da tabela - Parcele Mais";

                case "7217":
                    return "matrícula do funcionário";

                case "7227":
                    return "dados do serviço CDC Eletrônico"; 

                case "7228":
                    return "número do plano";

                case "7229":
                    return "número do item";

                case "7235":
                    return "RG";

                case "7236":
                    return "telefone fixo"; 

                case "7237":
                    return "telefone móvel";

                case "7238":
                    return "CNPJ";

                case "7240":
                    return "número do pedido"; 

                // The cases are not in numeric order, so a new code has to be checked against the
                // whole switch to avoid a duplicate case label, which would not compile.
                case "7002":
                    return "1ª via - cliente - do cupom de TEF";

                case "7003":
                    return "2ª via - lojista - do cupom de TEF";

                case "7004":
                    return "1ª via - cliente - de reimpressão do cupom de TEF";

                case "7009":
                    return "código da instituição do CTF"; 

                case "7013":
                    return "logomarca";

                case "7014":
                    return "valor do saldo";

                case "7016":
                    return "taxa de juros do plano escolhido";

                case "7017":
                    return "endereço";

                case "7018":
                    return "número do endereço";

                case "7019":
                    return "complemento do endereço";

                case "7084":
                    return "cupom reduzido"; 

                case "7085":
                    return "mensagem de display da transação";

                case "7200":
                    return "consulta AVS: descritor do tipo de informação";

                case "7201":
                    return "consulta AVS: código de resposta";

                case "7202":
                    return "consulta AVS: mansagem";

                case "7203":
                    return "pagamento eletrônico: nome do cedente"; 

                case "7205":
                    return "pagamento eletrônico: formas de pagamento permitidas";

                case "7206":
                    return "pagamento eletrônico: número da concessionária";

                case "7207":
                    return "pagamento eletrônico: autenticação do documento";

                case "7208":
                    return "pagamento eletrônico: valor do documento"; 

                case "7209":
                    return "pagamento eletrônico: valor dos descontos";

                case "7210":
                    return "pagamento eletrônico: valor dos acréscimos";

                case "7211":
                    return "pagamento eletrônico: data de vencimento informada";

                case "7212":
                    return "pagamento eletrônico: modo de entrada do código de barras";

                case "7213":
                    return "pagamento eletrônico: código de barras do título ou arrecadação"; 

                case "7214":
                    return "pagamento eletrônico: modalidade de pagamento";

                case "7215":
                    return "pagamento eletrônico: CMC7";

                case "7216":
                    return "consulta de valores para compra de crédito digital: código da operadora"; 

                case "7218":
                    return "consulta de valores para compra de crédito digital: valor variável mínimo";

                case "7219":
                    return "consulta de valores para compra de crédito digital: valor variável máximo";

                case "7220":
                    return "consulta de valores para compra de crédito digital: quantidade de valores";

                case "7221":
                    return "consulta de valores para compra de crédito digital: valor 1";

                case "7222":
                    return "consulta de valores para compra de crédito digital: valor 2"; 

                case "7223":
                    return "consulta de valores para compra de crédito digital: valor 3";

                case "7224":
                    return "consulta de valores para compra de crédito digital: valor 4";

                case "7225":
                    return "consulta de valores para compra de crédito digital: valor 5";

                case "7226":
                    return "consulta de valores para compra de crédito digital: valor 6";

                case "7230":
                    return "consulta de valores para compra de crédito digital: valor 10";

                case "7231":
                    return "consulta de valores para compra de crédito digital: quantidade de valores de bônus";

                case "7232":
                    return "consulta de valores para compra de crédito digital: bônus 1";

                case "7233":
                    return "consulta de valores para compra de crédito digital: bônus 2";

                case "7234":
                    return "consulta de valores para compra de crédito digital: bônus 3";

                case "7239":
                    return "consulta de valores para compra de crédito digital: bônus 8";

                case "7241":
                    return "consulta de valores para compra de crédito digital: bônus 10";

                case "7242":
                    return "consulta configuração: versão AC"; 

                case "7243":
                    return "consulta configuração: host e porta CTFClient"; 

                case "7244":
                    return "consulta configuração: lista de hosts e portas do CTF Server";

                case "7245":
                    return "consulta configuração: tipo teclado";

                case "7246":
                    return "consulta configuração: parâmetros teclado";

                case "7247":
                    return "consulta configuração: tipo display operador"; 

                case "7248":
                    return "consulta configuração: parâmetros display operador";

                case "7249":
                    return "consulta configuração: tipo display cliente";

                case "7250":
                    return "consulta configuração: parâmetros display cliente";

                case "7251":
                    return "consulta configuração: tipo leitor de cartões"; 

                case "7252":
                    return "consulta configuração: parâmetros leitor de cartões";

                case "7253":
                    return "consulta configuração: tipo de PIN-Pad";

                case "7254":
                    return "consulta configuração: parâmetros PIN-Pad";

                case "7255":
                    return "consulta configuração: tipo de leitor de código de barras";

                case "7256":
                    return "consulta configuração: parâmetros leitor de código de barras"; 

                case "7257":
                    return "consulta configuração: tipo de leitor de documentos";

                case "7258":
                    return "consulta configuração: parâmetros leitor de documentos";

                case "7259":
                    return "consulta configuração: integração criptografada";

                case "7260":
                    return "consulta configuração: leitura do CMC-7";

                case "7261":
                    return "consulta configuração: crédito com celular habilitado";

                case "7262":
                    return "compra de vale gás: código do produto";

                case "7263":
                    return "compra de vale gás: descrição do produto"; 
                // Any code not matched, including empty text, breaks out here and gets the
                // "subcampo desconhecido" label.
                default:
                    break;
            }

            return "subcampo desconhecido";
        }
        #endregion
    }
}

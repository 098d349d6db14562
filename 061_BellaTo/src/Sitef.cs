/*
 * Drives a card payment through the SiTef interactive client library and the WinForms dialogs
 * around it. A caller configures the connection with IniciarComunicacao, starts a function with
 * IniciarTransacao, then calls ProcessarTransacao, which keeps calling
 * ContinuaFuncaoSiTefInterativo for as long as it returns 10000. Each step either carries result
 * data, which TrataRetorno stores in the receipt, brand and NSU locals, or carries a command,
 * which TrataPinPad answers through progress text, message boxes or the MenuEscolha and
 * MenuDigitacao dialogs. FinalizarTransacao then confirms or undoes the transaction. The
 * _operacaoTela and _nVezes fields carry state from one command to the next.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text;
using Controles;
using System.Windows.Forms;
using RenroNex.Extensions;
using BellaTo.Enumerator;
using BellaTo.UI;
using Win32 = BellaTo;
namespace BellaTo
{
    /// <summary>
    /// Classe Sitef 
    /// </summary>
    public class Sitef:TefBase,ITef
    {
        /// <summary>
        /// Counts consecutive command-23 callbacks; TrataPinPad resets it to zero whenever any
        /// other command arrives, so only an unbroken run of 23s counts toward the limit.
        /// </summary>
        private int _nVezes = 0;
        /// <summary>
        /// Remembers which prompt screen the library last announced (set in commands 4, 30 and
        /// 31–34) so that a later command 21 or 30 knows which dialog to open; as an instance field
        /// it keeps its value between transactions, starting at SelecioneCartao.
        /// </summary>
        private OperacaoTelaEnum _operacaoTela = OperacaoTelaEnum.SelecioneCartao;
        /// <summary>
        /// The base class receives the data table, the Sitef type and the calculator form; the
        /// owner is set on the progress form and on this object so every dialog and message box
        /// opened later is parented to the caller's window.
        /// </summary>
        public Sitef(DataTable dt,Form owner, Form frmCalculadora) : base(dt,TipoTefEnum.Sitef, frmCalculadora)
        {
            FrmProgresso.Owner = owner;
            this.Owner = owner;
        }

        /// <summary>
        /// Método para Selecionar a Opção de Cancelamento
        /// </summary>
        /// <returns>bool</returns>
        public bool AbrirTelaSelecionaCancelamento()
        {
            // The dialog gets this instance and the cancellation-type operation, and the list
            // comes from PreencheListaCancelamento; only an OK result counts as a selection.
            using (frmSelecionaGenerica frmSelecionaGenerica = new frmSelecionaGenerica(PreencheListaCancelamento(),this,TipoTef, Enumerator.OperacaoTelaEnum.SelecioneTipoCancelamento))
            {
                // Setting Owner before ShowDialog keeps the selector above the caller's window.
                frmSelecionaGenerica.Owner = Owner;
                // Cancel, closing the window or any result other than OK is treated as no
                // selection.
                if (frmSelecionaGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                    return false;

                return true;
            }
        }

        /// <summary>
        /// Método para Selecionar a Forma de Pagamento
        /// </summary>
        /// <param name="pagamentoTef">Informa dados de Pagamento</param>
        /// <returns>bool</returns>
        public bool AbrirTelaSelecionaFormaPagamento(PagamentoTefDll pagamentoTef)
        {
            // The dialog is handed this instance; after it closes with OK, the chosen value is
            // read back from RetornoTelaOpcoes.
            using (frmSelecionaGenerica frmSelecionaGenerica = new frmSelecionaGenerica(PreencheListaFormaPagamento(), this, TipoTef, OperacaoTelaEnum.SelecioneTipoPagamento))
            {
                frmSelecionaGenerica.Owner = Owner;
                if (frmSelecionaGenerica.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                    return false;

                // Enum.Parse accepts either a member name or a numeric string and throws if the
                // text is neither, so the dialog's returned text must match FormaPagamentoEnum.
                pagamentoTef.FormaPagamento = (FormaPagamentoEnum)Enum.Parse(typeof(FormaPagamentoEnum), RetornoTelaOpcoes);

                return true;
            }
        }

        /// <summary>
        /// Informa Valor do Pagamento 
        /// </summary>
        /// <param name="listaPagamentoTef">Listagem de Formas de Pagamentos</param>
        /// <param name="pagamentoTef">Informação dos Dados de Pagamento</param>
        /// <returns></returns>
        public bool AbrirTelaValorPagamento(List<PagamentoTefDll> listaPagamentoTef, PagamentoTefDll pagamentoTef)
        {
            // The value form receives the full list of payments plus the one being filled, and the
            // calculator form is passed in so the operator can use it while typing the amount.
            using (frmValorPagamento frmValorPagamento = new frmValorPagamento(listaPagamentoTef, pagamentoTef))
            {
                frmValorPagamento.Owner = Owner;
                frmValorPagamento.frmCalculadora = FrmCalculadora;
                if (frmValorPagamento.ShowDialog() != System.Windows.Forms.DialogResult.OK)
                    return false;

                return true;
            }
        }

        /// <summary>
        /// Método para Iniciar a Comunicação com o SiTef
        /// </summary>
        /// <param name="configuracaoTef">Informa dados de configuração do Sitef</param>
        /// <returns>bool</returns>
        public bool IniciarComunicacao(ConfiguracaoTefDll configuracaoTef)
        {

            // Any exception from encoding or the native call ends in false with no message, and
            // the finally block hides the progress form in every case.
            try
            {

                // Each value is encoded as ASCII with a trailing NUL, giving the null-terminated C
                // strings the native functions read; characters outside ASCII are replaced by '?'.
                var enderecoServidor = Encoding.ASCII.GetBytes(configuracaoTef.EnderecoServidor + "\0");

                var codigoEstabelecimento = Encoding.ASCII.GetBytes(configuracaoTef.CodigoEstabelecimento + "\0");

                var codigoTerminal = Encoding.ASCII.GetBytes(configuracaoTef.CodigoTerminal + "\0");

                var iRetorno = 0;

                // With the Cielo Premia option on, the extended configuration call is used, which
                // takes one more parameter string; otherwise the plain call is made. Both take the
                // same first four arguments.
                if (configuracaoTef.HabilitarCieloPremia)
                {
                    var versaoAutomacaoCielo = Encoding.ASCII.GetBytes("[VersaoAutomacaoCielo=YOUR_AUTOMATION_ID]\0");

                    iRetorno = Win32.DeclaracoesTef.ConfiguraIntSiTefInterativoEx(enderecoServidor, codigoEstabelecimento, codigoTerminal, 0, versaoAutomacaoCielo);
                }
                else
                {
                    iRetorno = Win32.DeclaracoesTef.ConfiguraIntSiTefInterativo(enderecoServidor, codigoEstabelecimento, codigoTerminal, 0);
                }

                // Zero means configured; any other code is turned into text by
                // TrataRetornoConfiguracao, shown over the progress form, and reported as false.
                if (iRetorno != 0)
                {
                    // The progress form is shown only here, so that the error message box has a
                    // visible owner; the finally block hides it again.
                    FrmProgresso.Show();

                    ValorProgresso = 25;

                    System.Windows.Forms.MessageBox.Show(FrmProgresso, TrataRetornoConfiguracao(iRetorno), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;
                }

                return true;

            }
            catch (Exception)
            {
                return false;
            }
           
            finally
            {
                FrmProgresso.Hide();
            }
        }

        /// <summary>
        /// Método para iniciar Transação do SiTef
        /// </summary>
        /// <param name="transacaoTef">Informa dados de Transação</param>
        public void IniciarTransacao(TransacaoTef transacaoTef)
        {
            // Operacao holds the function code as text; int.Parse throws FormatException if it is
            // not a whole number, before anything is shown.
            var iRetorno = int.Parse(transacaoTef.Operacao);

            var valor = Encoding.ASCII.GetBytes(transacaoTef.Valor + "\0");

            var numeroDocumento = Encoding.ASCII.GetBytes(transacaoTef.NumeroDocumento + "\0");

            var dataFiscal = Encoding.ASCII.GetBytes(transacaoTef.DataFiscal + "\0");

            var horarioFiscal = Encoding.ASCII.GetBytes(transacaoTef.HorarioFiscal + "\0");

            var operadorVenda = Encoding.ASCII.GetBytes(transacaoTef.OperadorVenda + "\0");

            var restricoes = Encoding.ASCII.GetBytes(transacaoTef.Restricoes + "\0");

            // Progress is shown only around the native start call and hidden right after it,
            // whatever the result.
            FrmProgresso.Show();

            ValorProgresso = 5;

            FrmProgresso.PreencheDescricaoProgresso("Iniciando Transação", 1, true);

            // A return of 10000 means the interactive function started and must be driven with
            // ContinuaFuncaoSiTefInterativo, which ProcessarTransacao does; any other value is
            // thrown as an exception carrying TrataRetorno's text.
            int retorno = Win32.DeclaracoesTef.IniciaFuncaoSiTefInterativo(iRetorno, valor, numeroDocumento, dataFiscal, horarioFiscal, operadorVenda, restricoes);

            FrmProgresso.Hide() ;

            if (retorno != 10000)
            {
                throw new Exception(TrataRetorno(retorno));
            }
        }

        /// <summary>
        /// Método para Processar Transação
        /// </summary>
        /// <param name="processoTransacao">Informa dados do processo de transação</param>
        /// <returns>RetornoTransacao</returns>
        public RetornoTransacao ProcessarTransacao(ProcessoTransacaoTef processoTransacao)
        {
            // Returns a filled RetornoTransacao on success or when the library ends with an error
            // code, and null when an exception escapes the loop, for example an unknown card brand
            // thrown from TrataRetorno.
            var ret = new RetornoTransacao();

            try
            {
                // Starting at 10000 makes the loop run at least once; the library keeps the
                // function open for as long as it returns 10000.
                var iRetorno = 10000;

                var iPressione = 0;

                var tipoCampo = 0;

                // continua is sent back on each call and holds the value returned by the previous
                // handler: 0 to go on, 1 for a No answer, or -1 for a cancelled dialog, a timeout
                // or an unknown command.
                var continua = 0;

                var tamanhoMinimo = (short)0;

                var tamanhoMaximo = (short)0;

                var comprovanteCliente = "";
                
                var comprovanteEstabelecimento = "";

                var codigoBandeiraCartao = "";

                var bandeiraCartao = "";
                
                var nsuHost = "";

                var descontoCieloPremia = 0m;

                var valorTotalComDesconto = 0m;
                
                string mensagemPinPad = "";

                // One 20000-byte buffer is used both to receive the library's text and to send the
                // operator's answer; the handlers replace it with a new 20000-byte array holding
                // the reply, and that array is what the next call passes.
                var buffer = new byte[20000];

                FrmProgresso.Show();

                while (iRetorno == 10000)
                {

                    // tipoCampo, iPressione and the size limits are out-parameters filled by each
                    // call; tipoCampo 0 marks a data field and any other value is a command
                    // number.
                    iRetorno = Win32.DeclaracoesTef.ContinuaFuncaoSiTefInterativo
                        (ref tipoCampo,
                        ref iPressione,
                        ref tamanhoMinimo,
                        ref tamanhoMaximo,
                        buffer,
                        buffer.Length, 
                        continua);

                    // Handlers run only on 0 or 10000; any other code leaves the loop and is
                    // reported below.
                    if (iRetorno == 0 || iRetorno == 10000)
                    {
                        if (tipoCampo == 0)
                        {
                            // With tipoCampo 0, iPressione carries the field code that
                            // TrataRetorno switches on; TrataRetorno always returns 0, so data
                            // fields never stop the flow.
                            continua = TrataRetorno(iPressione, buffer, ref comprovanteCliente, ref comprovanteEstabelecimento,ref codigoBandeiraCartao,ref bandeiraCartao,  processoTransacao.TipoTransacao, ref nsuHost, ref descontoCieloPremia, ref valorTotalComDesconto);
                        }
                        else
                        {
                            // With a non-zero tipoCampo, that value is the command and iPressione
                            // is the field type; buffer is passed both as the incoming text and by
                            // reference so that TrataPinPad can replace it with the reply.
                            continua = TrataPinPad(tipoCampo, iPressione,
                            ref tamanhoMinimo, ref tamanhoMaximo, buffer, ref buffer, processoTransacao.TipoTransacao, Convert.ToInt16(processoTransacao.codigoOperador), ref mensagemPinPad);
                        }
                    }
                }

                // The loop ends on 0 (finished) or on any code that is neither 0 nor 10000; in the
                // latter case the error text and the last command prompt are joined into
                // MensagemRetorno.
                if (iRetorno != 0 && iRetorno != 10000)
                {
                    Win32.DeclaracoesTef.KeyBloqueado(false);

                    var mensagemErro = TrataRetorno(iRetorno);

                    System.Windows.Forms.MessageBox.Show(FrmProgresso, mensagemErro , "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);

                    ret.Sucesso = false;

                    ret.CodigoRetorno = iRetorno;

                    ret.MensagemRetorno = mensagemErro + " / " + mensagemPinPad;

                }
                else
                {
                    // The one-second pause leaves the completion text on screen before the finally
                    // block closes the progress form.
                    FrmProgresso.PreencheDescricaoProgresso("Transação completa", 100, true);

                    System.Threading.Thread.Sleep(1000);

                    ret.ComprovanteCliente = comprovanteCliente;

                    ret.ComprovanteEstabelecimento = comprovanteEstabelecimento;

                    ret.CodigoBandeiraCartao = codigoBandeiraCartao;

                    ret.DescontoCieloPremia = descontoCieloPremia;

                    ret.ValorTotalComDesconto = valorTotalComDesconto;

                    // An empty brand code leaves the description empty; a non-empty one is looked
                    // up with the same filter (code, transaction type and Tef equal to 1) that
                    // TrataRetorno already applied for field 132.
                    if (ret.CodigoBandeiraCartao != "")
                    {
                        ret.DescricaoBandeiraCartao = BandeirasCartao.Where(a => a.CodigoBandeira == ret.CodigoBandeiraCartao
                                                                                                        && a.Tipo == processoTransacao.TipoTransacao
                                                                                                        && a.Tef == 1).FirstOrDefault().Descricao;
                    }
                    else
                    {
                        ret.DescricaoBandeiraCartao = "";
                    }

                    ret.NsuHost = nsuHost;

                    ret.Sucesso = true;
                }

                return ret;
            }
            catch (Exception erro)
            {
                // The catch shows the exception text and returns null, so callers must check for
                // null as well as for Sucesso.
                Win32.DeclaracoesTef.KeyBloqueado(false);
                MessageBox.Show(FrmProgresso, erro.Message, "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return null;
            }
            finally
            {
                // Close rather than Hide is used here, and KeyBloqueado(false) is called again so
                // the flag is released on every exit path, including errors.
                FrmProgresso.Close();

                Win32.DeclaracoesTef.KeyBloqueado(false);
            }
        }

        /// <summary>
        /// Método para Finalizar Transação
        /// </summary>
        /// <param name="processoTransacaoFinalizadoTef">Informa dados de Finalização Transação</param>
        public void FinalizarTransacao( ProcessoTransacaoFinalizadoTef processoTransacaoFinalizadoTef )
        {
            // Confirma is passed unchanged to the native call, and the fiscal coupon, date and
            // time go as NUL-terminated ASCII so the library can match them to the transaction
            // being confirmed or undone.
            var cupomFiscal = Encoding.ASCII.GetBytes(processoTransacaoFinalizadoTef.CupomFiscal + "\0");

            var dataFiscal = Encoding.ASCII.GetBytes(processoTransacaoFinalizadoTef.DataFiscal + "\0");

            var horaFiscal = Encoding.ASCII.GetBytes(processoTransacaoFinalizadoTef.HoraFiscal + "\0");

            Win32.DeclaracoesTef.FinalizaTransacaoSiTefInterativo(processoTransacaoFinalizadoTef.Confirma, cupomFiscal, dataFiscal, horaFiscal);
        }

        /// <summary>
        /// Método para Verificar o Pinpad
        /// </summary>
        /// <returns>bool</returns>
        public bool VerificaPinPad()
        {
            // 1 means a pinpad answered; 0 means none was found, -1 means the access library is
            // missing, and every other value is reported as an internal error.
            var retorno = Win32.DeclaracoesTef.VerificaPresencaPinPad();

            switch (retorno)
            {
                case 1:
                    return true;

                case 0:
                    System.Windows.Forms.MessageBox.Show(FrmProgresso, "Não foi possível identificar PinPad conectado.", "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;

                case -1:
                    System.Windows.Forms.MessageBox.Show(FrmProgresso, "Biblioteca de acesso ao PinPad não encontrada.", "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;

                default:
                    System.Windows.Forms.MessageBox.Show(FrmProgresso, "Erros detectados internamente pela rotina ou pela biblioteca de acesso ao PinPad.", "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;
            }
        }

        /// <summary>
        /// Método para Tratar o Retorno
        /// </summary>
        /// <param name="tipoCampo">Tipo de Campo do Retorno</param>
        /// <param name="buffer">Buffer do Retorno</param>
        /// <param name="comprovanteCliente">Comprovante de Cliente</param>
        /// <param name="comprovanteEstabelecimento">Comprovante de Estabelecimento</param>
        /// <param name="codigoBandeiraCartao">Bandeira Cartão</param>
        /// <param name="tipoTransacao">Tipo de Transacão</param>
        /// <param name="nsuHost">Número de Nsu</param>
        /// <param name="descontoCieloPremia">Valor de Desconto do Cielo Premia</param>
        /// <param name="valorTotalComDesconto">Valor Total da Transação com Desconto</param>
        /// <returns>int</returns>
        private int TrataRetorno
        (int tipoCampo,
        byte[] buffer,
        ref string comprovanteCliente,
        ref string comprovanteEstabelecimento,
        ref string codigoBandeiraCartao,
        ref string bandeiraCartao,
        int tipoTransacao,
        ref string nsuHost,
        ref decimal descontoCieloPremia,
        ref decimal valorTotalComDesconto
        )
        {
            BandeiraCartao bandeira;

            // The buffer is decoded as UTF-8 and cut at the first NUL; if the buffer holds no NUL,
            // IndexOf returns -1 and Substring throws.
            var mensagem = Encoding.UTF8.GetString(buffer);

            mensagem = mensagem.Substring(0, mensagem.IndexOf('\0'));

            // Showing the progress form on every field keeps it visible even after
            // IniciarTransacao hid it.
            FrmProgresso.Show();

            switch (tipoCampo)
            {
                // Field 1 is progress text: the card-insert prompt lowers the bar by 10 and any
                // text other than the waiting message raises it by 10, so the bar moves back and
                // forth as prompts alternate.
                case 1:

                    if (mensagem.StartsWith("Aguarde, em processamento"))
                    {
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                    }
                    else if (mensagem.StartsWith("Insira ou passe o cartao"))
                    {
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                        ValorProgresso -= 10;
                    }
                    else
                    {
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                        ValorProgresso += 10;
                    }

                    break;

                case 100:
                    break;

                case 111:

                    FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, false);

                    break;

                // Fields 121 and 122 are the customer and merchant receipt texts, kept untrimmed
                // so their line layout is preserved.
                case 121:
                    comprovanteCliente = mensagem.ToString();
                    break;

                // Field 132 is the brand code; it must exist in BandeirasCartao for this
                // transaction type with Tef equal to 1, otherwise the exception thrown here aborts
                // ProcessarTransacao, which returns null.
                case 132:

                    bandeira = BandeirasCartao.Where(a => a.CodigoBandeira == mensagem.ToString().Trim()
                                                                                    && a.Tipo == tipoTransacao
                                                                                    && a.Tef == 1).FirstOrDefault();

                    if (bandeira == null)
                    {
                        DeclaracoesTef.KeyBloqueado(false);
                        throw new Exception("Cartão [" + mensagem.ToString() + "] não está configurado no sistema. \nVerifique e tente novamente.");
                    }

                    codigoBandeiraCartao = mensagem.ToString().Trim();

                    break;

                case 122:
                    comprovanteEstabelecimento = mensagem.ToString();
                    break;

                // Field 134 is kept as the host NSU, trimmed of padding.
                case 134:
                    nsuHost = mensagem.ToString().Trim();
                    break;

                case 156:
                    bandeiraCartao = mensagem.ToString().Trim();
                    break;

                case 131:
                    break;

                // Fields 4029 and 148 are turned into decimals with the ToDecimal(2) extension and
                // stored as the Cielo Premia discount and the discounted total.
                case 4029:
                    descontoCieloPremia = mensagem.ToDecimal(2);
                    break;

                case 148:
                    valorTotalComDesconto = mensagem.ToDecimal(2);
                    break;

                default:
                    break;
            }

            // Always 0, so the next ContinuaFuncaoSiTefInterativo call is told to continue,
            // whichever field arrived.
            return 0;
        }

        /// <summary>
        /// Método para Tratar PinPad
        /// </summary>
        /// <param name="comando">Comando PinPad</param>
        /// <param name="tipoCampo">Tipo de Campo PinPad</param>
        /// <param name="pTamanhoMinimo">Tamanho Mínimo</param>
        /// <param name="pTamanhoMaximo">Tamanho Máximo</param>
        /// <param name="pDadosComando">Dados do comando</param>
        /// <param name="pCampo">Campo</param>
        /// <param name="tipoTransacao">Tipo de Transacão</param>
        /// <param name="codigoOperador">Código do Operador</param>
        /// <returns>int</returns>
        private int TrataPinPad
        (
        int comando,
        int tipoCampo,
        ref short pTamanhoMinimo,
        ref short pTamanhoMaximo,
        byte[] pDadosComando,
        ref byte[] pCampo,
        int tipoTransacao,
        int codigoOperador,
        ref string mensagem
        )
        {

            // The flag is set on entry to each command and released with false before each modal
            // dialog or message box, and again by ProcessarTransacao on exit.
            DeclaracoesTef.KeyBloqueado(true);

            mensagem = Encoding.UTF8.GetString(pDadosComando);

            var campo = Encoding.UTF8.GetString(pCampo);

            mensagem = mensagem.Substring(0, mensagem.IndexOf('\0'));

            campo = mensagem.Substring(0, campo.IndexOf('\0'));

            // Any command other than 23 resets the wait counter, so the limit in case 23 counts
            // only consecutive waits.
            if (comando != 23)
            {
                _nVezes = 0;
            }

            switch (comando)
            {
                // Commands 1 to 3 only show the text and move the bar up by 10; in command 3, text
                // starting with "60" moves it down instead.
                case 1:

                    FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);

                    ValorProgresso += 10;

                    return 0;

                case 2:

                    FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);

                    ValorProgresso += 10;

                    return 0;

                case 3:

                    FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, false);

                    if (mensagem.StartsWith("60"))
                    {
                        ValorProgresso -= 10;
                    }
                    else
                        ValorProgresso += 10;

                    return 0;

                // Command 4 announces the next menu; the matching texts set _operacaoTela for the
                // later command 21 or 30. The checks run in order, so if several match, the last
                // one wins.
                case 4:

                    if (mensagem.StartsWith("Selecione o tipo de cancelamento"))
                    {
                        _operacaoTela = OperacaoTelaEnum.SelecioneTipoCancelamento;
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                    }

                    if (mensagem.StartsWith("Selecione a forma de pagamento"))
                    {
                        _operacaoTela = OperacaoTelaEnum.SelecioneTipoPagamento;
                    }

                    if (mensagem.StartsWith("Selecione Cartao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.SelecioneCartao;
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                    }

                    if (mensagem.Contains("Selecione a opcao desejada"))
                    {
                        _operacaoTela = OperacaoTelaEnum.SelecioneTipoCancelamento;
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                    }

                    if (mensagem.Contains("Selecione o tipo do Cartao de Credito"))
                    {
                        _operacaoTela = OperacaoTelaEnum.SelecioneCartao;
                        FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);
                    }

                    ValorProgresso += 10;

                    return 0;

                // Commands 11 to 14 only show their text as progress and ask the library to
                // continue.
                case 11:
                case 12:
                case 13:
                case 14:

                    FrmProgresso.PreencheDescricaoProgresso(mensagem, 1, true);

                    return 0;

                case 37:
                    return 0;

                // Yes writes "0" and returns 0, No writes "1" and returns 1; both replies are
                // NUL-padded to 20000 bytes to match the loop's buffer size.
                case 20: // PerguntaSimNao

                    DeclaracoesTef.KeyBloqueado(false);

                    var iRetorno = MessageBox.Show(FrmProgresso, mensagem.ToString(), "Pririro Mistechef", MessageBoxButtons.YesNo, MessageBoxIcon.Question);

                    if (iRetorno == System.Windows.Forms.DialogResult.Yes)
                    {
                        pCampo = Encoding.ASCII.GetBytes("0".PadRight(20000, '\0'));
                        return 0;
                    }

                    pCampo = Encoding.ASCII.GetBytes("1".PadRight(20000, '\0'));

                    return 1;

                // After a payment-type or card-selection prompt the first option "1" is answered
                // without asking the operator; any other menu opens MenuEscolha.
                case 21: // ObtemOpcao

                    if (_operacaoTela == OperacaoTelaEnum.SelecioneTipoPagamento || _operacaoTela == OperacaoTelaEnum.SelecioneCartao)
                    {
                        pCampo = Encoding.ASCII.GetBytes("1".PadRight(20000, '\0'));

                        return 0;
                    }

                    return MenuEscolha(_operacaoTela, mensagem, ref pCampo);

                case 22:

                    DeclaracoesTef.KeyBloqueado(false);

                    MessageBox.Show(FrmProgresso, mensagem.ToString(), "Pririro Mistechef", MessageBoxButtons.OK, MessageBoxIcon.Information);

                    return 0;

                // Each wait sleeps one second. The post-increment compares the old count, so the
                // first 31 consecutive waits (counts 0 to 30) return 0 and the 32nd returns -1,
                // roughly half a minute in all.
                case 23:

                    System.Threading.Thread.Sleep(1000);

                    if (_nVezes++ > 30)
                    {
                        return -1;
                    }
                    else
                    {
                        return 0;
                    }

                // The prompt text picks the screen type for MenuDigitacao; several prompts share
                // the same type, and when none matches, the previous value of _operacaoTela is
                // kept.
                case 30:            // ObtemDadoOperador

                    if (mensagem.StartsWith("Forneca os 4 digitos finais do cartao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.Forneca4UltimosDigitosCartao;
                    }

                    if (mensagem.StartsWith("Data da transacao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.DataTransacao;
                    }

                    if (mensagem.ToLower().Contains("numero do doc"))
                    {
                        _operacaoTela = OperacaoTelaEnum.FornecaNumeroDocumentoSerCancelado;
                    }
                
                    // The supervisor-code prompt is answered at once with the operator code
                    // converted with Convert.ToInt16 in ProcessarTransacao, with no dialog shown.
                    if (mensagem.StartsWith("Forneca o codigo do supervisor"))
                    {
                        pCampo = Encoding.ASCII.GetBytes(codigoOperador.ToString().PadRight(20000, '\0'));
                        return 0;
                    }

                    if (mensagem.Contains("Codigo de Seguranca do cartao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.FornecaCodigoSegurancaCartao;
                    }

                    if (mensagem.StartsWith("Forneca o numero de parcelas"))
                    {
                        _operacaoTela = OperacaoTelaEnum.FornecaNumeroDocumentoSerCancelado;
                    }

                    if (mensagem.StartsWith("Forneca a data da primeira parcela"))
                    {
                        _operacaoTela = OperacaoTelaEnum.DataTransacao;
                    }

                    if (mensagem.StartsWith("Forneca o numero do cartao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.FornecaNumeroDocumentoSerCancelado;
                    }

                    return MenuDigitacao(_operacaoTela, mensagem, ref pCampo);

                // Commands 31 to 34 ask for a value: only a transaction-value prompt opens the
                // typing dialog, and every other one is answered with "0,00".
                case 31:
                case 32:
                case 33:
                case 34:

                    if (mensagem.Contains("valor da transacao"))
                    {
                        _operacaoTela = OperacaoTelaEnum.FornecaValorTransacaoSerCancelada;
                        return MenuDigitacao(_operacaoTela, mensagem, ref pCampo);
                    }
                    else
                    {
                        pCampo = Encoding.ASCII.GetBytes("0,00".PadRight(20000, '\0'));

                        return 0;
                    }
      
                case 35:

                    return 0;

                case 38:

                    return 0;

                // Any command not listed returns -1, which becomes continua on the next call.
                default:
                    return -1;
            }
        }

        /// <summary>
        /// Método para informar os Dados do Cartão
        /// </summary>
        /// <param name="operacaoTela">Operação Atual</param>
        /// <param name="mensagem">Mensagem Atual</param>
        /// <param name="buffer">Buffer do Cartão</param>
        /// <returns>int</returns>
        private int MenuDigitacao(OperacaoTelaEnum operacaoTela, string mensagem, ref byte[] buffer)
        {
            // The dialog is built from the _operacaoTela field, and the reply is read from
            // RetornoTelaOpcoes after OK; cancelling returns -1, which is sent as continua on the
            // next call.
            using (frmOperacaoGenerica frmOperacaoGenerica = new frmOperacaoGenerica(_operacaoTela,this))
            {
                DeclaracoesTef.KeyBloqueado(false);

                if (frmOperacaoGenerica.ShowDialog() != DialogResult.OK)
                    return -1;

                // For a cancellation amount, the typed text is parsed and formatted with "00.00"
                // under the current culture; for example, 5.5 becomes 05.50 or 05,50 depending on
                // the decimal separator. Every other answer is sent as typed.
                if (_operacaoTela == OperacaoTelaEnum.FornecaValorTransacaoSerCancelada)
                    buffer = Encoding.ASCII.GetBytes(Convert.ToDecimal(RetornoTelaOpcoes).ToString("00.00").PadRight(20000,'\0'));
                else
                    buffer = Encoding.ASCII.GetBytes(RetornoTelaOpcoes.PadRight(20000, '\0'));
                
                return 0;
            }
        }

        /// <summary>
        /// Método para informar os Dados do Menu Escolha
        /// </summary>
        /// <param name="operacaoTela">Operação Atual</param>
        /// <param name="mensagem">Mensagem Atual</param>
        /// <param name="buffer">Buffer do Cartão</param>
        /// <returns>int</returns>
        private int MenuEscolha(OperacaoTelaEnum operacaoTela, string mensagem, ref byte[] buffer)
        {

            // The library sends options as "key:text" pairs separated by ';', e.g.
            // "1:Debito;2:Credito;" becomes {"1": "1 - DEBITO", "2": "2 - CREDITO"}; the empty
            // piece after the last ';' is skipped. A piece without ':' throws
            // IndexOutOfRangeException, and a repeated key makes Dictionary.Add throw.
            var dicOpcoes = new Dictionary<string, string>();

            var opcoes = mensagem.Split(';');

            foreach (var opcao in opcoes)
            {
                if (!string.IsNullOrEmpty(opcao))
                {
                    var valorOpcao = opcao.Split(':');

                    dicOpcoes.Add(valorOpcao[0], string.Format("{0} - {1}", valorOpcao[0], valorOpcao[1].ToUpper()));
                }
            }

            // For the cancellation menu the parsed options are discarded and replaced by two fixed
            // entries, debit as "1" and credit as "2".
            if (operacaoTela == OperacaoTelaEnum.SelecioneTipoCancelamento)
            {
                dicOpcoes = new Dictionary<string, string>();
                dicOpcoes.Add("1", "1 - CANCELAR DÉBITO");
                dicOpcoes.Add("2", "2 - CANCELAR CRÉDITO");
            }

            DeclaracoesTef.KeyBloqueado(false);

            using (frmSelecionaGenerica frmSelecionaGenerica = new frmSelecionaGenerica(dicOpcoes, this, TipoTef, operacaoTela))
            {
                frmSelecionaGenerica.Owner = Owner;
                if (frmSelecionaGenerica.ShowDialog() != DialogResult.OK)
                    return -1;

                // The chosen key is read from RetornoTelaOpcoes and sent back NUL-padded to 20000
                // bytes; cancelling the dialog returns -1 instead.
                buffer = Encoding.ASCII.GetBytes(RetornoTelaOpcoes.PadRight(20000,'\0'));

                return 0;
            }
        }


        private int LeCampo(short tamanhoMinimo, short tamanhoMaximo, byte[] pMensagem, byte[] pCampo)
        {
            return 0;
        }

        private int TrataMenu(byte[] pOpcoes, byte[] pEscolha)
        {
            return 1;
        }

        /// <summary>
        /// Método para Tratar Retorno da Transação
        /// </summary>
        /// <param name="codigoRetorno">Informa código do Retorno</param>
        /// <returns>retorno string</returns>
        private string TrataRetorno(int codigoRetorno)
        {
            // Maps documented negative codes to messages; any other positive code except 10000 is
            // reported as refused by the authorizer, any other negative code as an internal error,
            // and 0 or 10000 fall to the last message.
            switch (codigoRetorno)
            {
                case -1:
                    return "Módulo não inicializado. O PDV tentou chamar alguma rotina sem antes executar a função configura.";

                case -2:
                    return "Operação cancelada pelo operador.";

                case -3:
                    return "O parâmetro função / modalidade é inválido.";

                case -4:
                    return "Falta de memória no PDV.";

                case -5:
                    return "Sem comunicação com o SiTef.";

                case -6:
                    return "Operação cancelada pelo usuário (no pinpad).";

                case -7:
                    return "Reservado.";

                case -8:
                    return "A CliSiTef não possui a implementação da função necessária, provavelmente está desatualizada (a CliSiTefI é mais recente).";

                case -9:
                    return "A automação chamou a rotina ContinuaFuncaoSiTefInterativo sem antes iniciar uma função iterativa.";

                case -10:
                    return "Algum parâmetro obrigatório não foi passado pela automação comercial.";

                case -12:
                    return "Erro na execução da rotina iterativa. Provavelmente o processo iterativo anterior não foi finalizado até o final (enquanto o retorno for igual a 10000).";

                case -15:
                    return "Operação cancelada pela automação comercial.";

                case -20:
                    return "Parâmetro inválido passado para a função.";

                case -21:
                    return "Utilizada uma palavra proibida, por exemplo SENHA, para coletar dados em aberto no pinpad. Por exemplo na função ObtemDadoPinpadDiretoEx.";

                case -25:
                    return "Erro no Correspondente bancário: Deve realizar sangria.";

                case -30:
                    return "Erro de acesso ao arquivo. Certifique-se que o usuário que roda a aplicação tem direitos de leitura/escrita.";

                case -40:
                    return "Transação negada pelo SiTef.";

                case -41:
                    return "Dados inválidos.";

                case -42:
                    return "Reservado.";

                case -43:
                    return "Problema na execução de alguma das rotinas no pinpad.";

                case -50:
                    return "Transação não segura.";

                case -100:
                    return "Erro interno do módulo.";
            }

            // Example: 5 gives "Negada pelo autorizador.", -11 gives the internal-error text, and
            // 0 gives "Erros não documentados pelo Sitef".
            if (codigoRetorno > 0 && codigoRetorno != 10000)
                return "Negada pelo autorizador.";
            else if(codigoRetorno < 0)
                return "Erros detectados internamente pela rotina.";
            else
                return "Erros não documentados pelo Sitef";
        }

        /// <summary>
        /// Método para Tratar Retorno das Configurações
        /// </summary>
        /// <param name="codigoRetorno">Informa código do Retorno</param>
        /// <returns>retorno string</returns>
        private string TrataRetornoConfiguracao(int codigoRetorno)
        {
            // Only called from IniciarComunicacao with a non-zero result; codes 1 to 3 and 6 to 13
            // have specific texts and every other code gets the generic one.
            switch (codigoRetorno)
            {
                case 1:
                    return "Endereço IP inválido ou não resolvido.";

                case 2:
                    return "Código da loja inválido.";

                case 3:
                    return "Código de terminal inválido.";

                case 6:
                    return "Erro na inicialização do Tcp/Ip.";

                case 7:
                    return "Falta de memória.";

                case 8:
                    return "Não encontrou a CliSiTef ou ela está com problemas.";

                case 9:
                    return "Configuração de servidores SiTef foi excedida.";

                case 10:
                    return "Erro de acesso na pasta CliSiTef (possível falta de permissão para escrita).";

                case 11:
                    return "Dados inválidos passados pela automação.";

                case 12:
                    return "Modo seguro não ativo (possível falta de configuração no servidor SiTef do arquivo .cha).";

                case 13:
                    return "Caminho DLL inválido (o caminho completo das bibliotecas está muito grande).";

                default:
                    return "Erros não documentados pelo Sitef no método ConfiguraIntSiTefInterativo.";
            }
        }


    }
}

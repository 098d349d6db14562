' Runs the telephone delivery sale screen as a DevExpress form. On demand it prints the customer's
' account check, optionally on the fiscal printer (ECF), and stores that printer's ECF/CER/COO
' counters on the order's Movimentação row. It also locks the delivery fee once the order has
' started and refuses edits to orders that have a fiscal coupon or came online, offering a fresh
' order instead. A timer starts StartBinaDelivery on a worker thread while the operation label
' reads "Telefone". The methods share itemNumero, lstProduto, ComCLS, ECF_OK and the NumeroConta_*
' configuration fields, so a value one routine sets is what the next routine reads.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports RenbeTia
Imports System.Windows.Forms
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Integracao
Imports System.Threading
Imports System.Linq
Imports DevExpress
Imports RalreTix.Models
Imports System.Web

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm
    Private keyF5Pressionado As Boolean = False
    ''' <summary>
    ''' Holds the combo discount state. CalculaDescontoCombo fills it, and its Resumo.ValorCombos
    ''' goes into both the totals recalculation and the account print.
    ''' </summary>
    Public comboDesconto As New Combo()
    ''' <summary>
    ''' These three are built by field initializers, which run before the constructor body, so
    ''' ComCLS must already be assigned when the form is created.
    ''' </summary>
    Public FidelidadeWebMetodos As New ClassesMisterChefNet.FidelidadeWebClasses.FidelidadeWebMetodos(ComCLS)
    Private m_NFCe As ClassesMisterChefNet.NotaFiscalNFCe = New ClassesMisterChefNet.NotaFiscalNFCe(ComCLS)
    Private _CFe As ClassesMisterChefNet.CupomFiscalSAT = New ClassesMisterChefNet.CupomFiscalSAT(ComCLS)
    Private m_GerarBNF As Boolean = False
    Private EstouNoInputDado As Boolean = False
    Private VendendoFracao As Boolean = False
    Private ProdutoCortesia As Boolean = False


    ''' <summary>
    ''' One instance of each child form is created with this form and kept for its lifetime rather
    ''' than created per use.
    ''' </summary>
    Private FRM1 As New FRM_Pagamento
    Private FRM2 As New FRM_Vendas_Entrega_Mapa_1024x768
    Private FRM3 As New FRM_Entrega_Mapa_Espera
    Private DescontoCancelou As Boolean = False
    Private ArmazenaObservacao As String = ""
    Private acrescimoFracionadoItem As Decimal = 0
    Private ArmazenaID_Fracao As Integer = 0
    Private blnBloqueiaEnter As Boolean = True
    Private tefPorDllIniciado As Boolean = False
    Private ExiteItemCanceladoPedido As Boolean = False


    ''' <summary>
    ''' Its ComCLS, UsarECF and ExibirItensECF are refreshed every time the PAF menu pops up, before
    ''' any menu item can be used.
    ''' </summary>
    Friend WithEvents menu1 As New MenuPAF.TaldaviaMenuFiscal

    Public Sub New()
        InitializeComponent()
        ' Disabling the cross-thread check stops WinForms from raising InvalidOperationException
        ' when a non-UI thread touches controls. This matters because TimerBina_Tick runs
        ' StartBinaDelivery on its own thread.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' Returns False when the account print fails, when the operator declines to continue after an
    ''' ECF error, or when an exception is logged. If TextoCaixaECF is empty after the account
    ''' print, no Return is reached and the function yields the Boolean default False.
    ''' </summary>
    Private Function ImprimeConferenciaContaCliente() As Boolean
        Dim strSQL As String
        Dim retorno As Boolean
        Dim retornoIMPRESSAO As Boolean
        Try
            Dim dataHoraPrevistaEntrega As String = ""
            ' A scheduled time is used only when the config flag and the license are both on and
            ' an appointment exists. Otherwise the time is now plus TempoPrevistoTelaEntrega
            ' minutes, so 40 at 19:10 gives 19:50. The Date is converted to text in the current
            ' culture.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                If objEP.DataHoraAgendamento = "" Then
                    dataHoraPrevistaEntrega = DateAdd(DateInterval.Minute, C_dblCampo(ComCLS.TempoPrevistoTelaEntrega), Now)
                Else
                    dataHoraPrevistaEntrega = objEP.DataHoraAgendamento
                End If
            Else
                dataHoraPrevistaEntrega = DateAdd(DateInterval.Minute, C_dblCampo(ComCLS.TempoPrevistoTelaEntrega), Now)
            End If
            ' A failed account print stops everything at once, so no ECF report is issued and no
            ' counters are stored.
            If ComCLS.ContaNumeroImprime(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                         itemNumero,
                                         ComCLS.FrmVenda,
                                         "ENTREGAS",
                                         "C:\ms\misterchefnet\misterchefnet.ini",
                                         "Rot: 2",
                                         0,
                                         MontaTextoPagamento(dataHoraPrevistaEntrega),
                                         txtOperador.Text,
                                         txtTaxaEntrega.Text,
                                         ClassesMisterChefNet.Configuracoes.Config.TerminalNumero,
                                         "",
                                         ClassesMisterChefNet.Configuracoes.Config.ConfigEstado,
                                         ECF_OK,
                                         ClassesMisterChefNet.Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido,
                                         txtNome.Text,
                                         txtEndereco.Text,
                                         txtBairro.Text,
                                         txtTelefone.Text,
                                         txtObs.Text,
                                         ComCLS.RetiradaBalcaoTelaEntrega,
                                         itemNovo,
                                         TemBNF,
                                         False,
                                         txtNumero.Text,
                                         txtComplemento.Text,
                                         0,
                                         0,
                                         comboDesconto.Resumo.ValorCombos,
                                         Nothing,
                                         True,
                                         False,
                                         False,
                                         Nothing) = False Then
                Return False
            End If

            ' VB's And/Or do not short-circuit, so every operand is evaluated. The report goes to
            ' the cashier printer when there is text and the mode is Adega or RT, or that printer
            ' is configured for reports.
            If ComCLS.TextoCaixaECF <> "" And (MODO_SISTEMA = ModoSistema.Entregas_Adega Or MODO_SISTEMA = ModoSistema.Restaurante_RT Or _
                                ComCLS.ImprimirRelatoriosNaImpressoraCaixa) Then
                retornoIMPRESSAO = ComCLS.RelatorioGerencialImprime(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                                                    ComCLS.TextoCaixaECF, _
                                                                    "C:\ms\misterchefnet\misterchefnet.ini")
                ' This path returns the report result straight away, so the
                ' Conferencia_Conta_ECF_CER_COO column is not updated for it.
                Return retornoIMPRESSAO
            End If

            If ComCLS.TextoCaixaECF <> "" Then

                ' When getPed() is True, printing is skipped, but the counters below are still
                ' read and saved.
                If getPed() = False Then
                    If UsarECF.ImprimeRelatorioGerencialECF(Config_Perifericos_Modelo_ECF, _
                                                            ComCLS.TextoCaixaECF, _
                                                            "Conf. Cta Clien", _
                                                            ClassesMisterChefNet.Configuracoes.Config.ConfigEstado, _
                                                            ComCLS.comTempECF, _
                                                            ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF, _
                                                            ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, _
                                                            ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF, _
                                                            ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, _
                                                            ClasseFuncoesGerais.ConfigLoja, _
                                                            ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF, True, _
                                                            ComCLS.Verifica_GECF_Remoto(), True, "") = False Then

                        ' With TemBNF, answering Yes switches to emergency mode (ECF_OK False) and
                        ' returns True without reading counters, while No returns False. Without
                        ' TemBNF, only No aborts, and Yes goes on to the counter reads.
                        If TemBNF() Then
                            If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" + vbCr + vbCr + "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ECF") = vbYes Then
                                ECF_OK = False
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = vbNo Then
                                Return False
                            End If
                        End If
                    Else
                        ECF_OK = True
                    End If
                End If

                Dim CooComContador As Double
                If UsarECF.ChecaCOOECF(Config_Perifericos_Modelo_ECF, False, False, True) Then
                    ' The stored COO is one less than the printer reports, zero-padded to six
                    ' digits, so "001235" is stored as "001234".
                    CooComContador = C_dblCampo(UsarECF.RetornoTexto) - 1
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO = CooComContador.ToString("000000")
                Else
                    ' Each failed read clears all three numbers. The field that failed stays empty
                    ' because later steps set only their own field, so any failure blocks the
                    ' UPDATE below.
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF = ""
                End If
                Dim CerComContador As Double
                If UsarECF.ChecaCERECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, _
                                       "Conf. Cta Clien", _
                                       False) Then
                    ' The same rule applies to CER: the stored value is one below the reported
                    ' one, on four digits, so 13 is stored as "0012".
                    CerComContador = C_dblCampo(UsarECF.RetornoTexto) - 1
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER = CerComContador.ToString("0000")
                Else
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF = ""
                End If
                If UsarECF.CapturaNumeroECF(Config_Perifericos_Modelo_ECF) Then
                    Dim NumeroECF As Double = C_dblCampo(UsarECF.RetornoTexto)
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF = NumeroECF.ToString("000")
                Else
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO = ""
                    ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF = ""
                End If


                ' Builds a key such as "003_0012_001234" from the ECF, CER and COO values, in that
                ' order.
                Dim Conferencia_Conta_ECF_CER_COO As String = ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF + "_" + _
                                                             ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER + "_" + _
                                                             ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO

                If ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF <> "" And _
                        ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER <> "" And _
                        ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO <> "" Then

                    ' A reported counter of 0 becomes -1 after the subtraction and formats as
                    ' "-000001". Removing "-" stores "000001" instead.
                    Conferencia_Conta_ECF_CER_COO = Replace(Conferencia_Conta_ECF_CER_COO, "-", "")

                    strSQL = ""
                    strSQL += " UPDATE [Movimentação]                     " + vbNewLine
                    strSQL += "    SET [Conferencia_Conta_ECF_CER_COO] = '" + _
                                       Conferencia_Conta_ECF_CER_COO + "'" + vbNewLine
                    ' itemNumero is concatenated without quotes, so it must be numeric text.
                    strSQL += " WHERE  [Mesa] = " + itemNumero

                    retorno = DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                                    strSQL, False, True, False)

                End If

                ' When the UPDATE was skipped because a counter was missing, retorno is still
                ' False, so the caller sees failure.
                Return retorno
            End If


        Catch ex As Exception
            ' After logging, the function returns False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Private Sub btnMenuCancela_Ultimo_Item_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Ultimo_Item.ItemClick

    End Sub

    Private Sub btnMenuCancela_Item_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Item.ItemClick
        FrmDelete()
    End Sub

    ''' <summary>
    ''' The fiscal items are shown only while the screen is in the "Telefone" step and the ECF is
    ''' marked OK. If the current entry is not valid, the input box is cleared and refocused before
    ''' the menu is used.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(sender As Object, e As System.EventArgs) Handles cboMenuPaf.Popup
        Try

            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = (lblOperacoes.Text = "Telefone") And ECF_OK

            If Not ValidaEmDigitacao(True, False) Then
                LimpaeFoco(txtInputDado, False)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCaixaRelatorioComissoesECF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCaixaRelatorioComissoesECF.ItemClick
        Try
            ' User code "9999" skips the access-rights check, and every other user needs the
            ' "RELATÓRIO DE COMISSÕES NO ECF" right.
            If ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo <> "9999" Then
                If ComCLS.ChecaDireitoAcesso("RELATÓRIO DE COMISSÕES NO ECF", ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo, 1, "0", "0", "0", "1") = False Then
                    MontaMsgBox("Acesso negado. Verifique os direitos de acesso com o Gerente !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            End If

            Dim dataBase As DateTime = DateTime.Now
            ' The default period is the previous calendar month: on 15/03/2024 it gives 01/02/2024
            ' to 29/02/2024. CDate parses the text in the current culture, so this relies on
            ' day-first dates.
            Dim dataInicial As DateTime = CDate("01/" + dataBase.AddMonths(-1).ToString("MM/yyyy"))
            Dim dataFinal As DateTime = dataInicial.AddMonths(1).AddDays(-1)

            If TelaEscolhePeriodo(dataInicial, dataFinal) = False Then
                Exit Sub
            End If

            FrmEvento()
            ' If the ECF is not in use and the mode is neither Adega nor RT, nothing is printed
            ' after the period is chosen.
            If ComCLS.UsandoECF = True Or MODO_SISTEMA = ModoSistema.Entregas_Adega Or MODO_SISTEMA = ModoSistema.Restaurante_RT Then
                If ImprimeRelatorioComissoesECF(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                     Config_Perifericos_Modelo_ECF,
                                     ClassesMisterChefNet.Configuracoes.Config.ConfigEstado,
                                     ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                     ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal,
                                     ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF,
                                     ClassesMisterChefNet.Configuracoes.Config.CaixaNumero,
                                     ClasseFuncoesGerais.ConfigLoja,
                                     ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF) = False Then
                    MsgBox("Erro ao imprimir Relatório de Comissões !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub txtTaxaCliente_Leave(sender As System.Object, e As System.EventArgs) Handles txtTaxaCliente.Leave
        Try
            Dim SalvouComanda As Boolean
            Dim i As Integer
            ' The combo discount is recalculated before the totals, because PropertyCalculaNumero
            ' takes ValorCombos as an input. If the totals fail, the form is erased and the fee is
            ' left as it was.
            CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            If PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal,
                                     txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) = False Then
                FrmErase()
                Exit Sub
            End If
            If txtTaxaCliente.Text <> txtTaxaEntrega.Text Then
                SalvouComanda = False
                ' Index 0 is skipped. A later row whose first column contains "-----" means the
                ' order has already started, and only then is a fee change refused.
                For i = 0 To lstProduto.Items.Count - 1
                    If i > 0 Then
                        If lstProduto.Items(i).SubItems(0).Text.Contains("-----") Then
                            SalvouComanda = True
                            Exit For
                        End If
                    End If
                Next
                If SalvouComanda Then
                    MessageBox.Show(Me, "Não é possivel alterar o valor da Taxa de Entrega após o pedido iniciado, caso deseje alterar é necessário fazer um novo pedido", _
                                    ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Reverts to the fee already applied to the order and keeps focus on the field
                    ' so the operator sees the rejection.
                    txtTaxaCliente.Text = FormataPreco(txtTaxaEntrega.Text)
                    txtTaxaCliente.Focus()
                End If
            End If
            ' Runs on every leave, including after a revert, so the field always shows the
            ' formatted price.
            txtTaxaCliente.Text = FormataPreco(txtTaxaCliente.Text)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the order is locked (coupon or online), whatever the operator answers.
    ''' Returns False for order "0", when the lookup finds nothing, or when the order is editable.
    ''' </summary>
    Private Function VerificarPedidoAberto(ByVal vPedido As String) As Boolean

        VerificarPedidoAberto = False

        If vPedido <> "0" Then
            Dim strSQL As String
            ' The stored procedure takes -8888, the customer code, the store and the order number.
            ' ProcuraCampos then exposes the requested columns through Retorno1..3.
            strSQL = "Execute Seleciona_Pedido_Entrega "
            strSQL += crtNumero(-8888)
            strSQL += "," + crtNumero(txtCodigo.Text)
            strSQL += "," + crtNumero(ConfigLoja)
            strSQL += "," + crtNumero(vPedido)
            Dim vCampo As String = "Horário Saída"
            If ComCLS.ProcuraCampos(vCampo, "COO", "CodigoExterno", "", "", "", "", "", "", "", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSQL, False) Then

                ' A non-blank first or second returned field counts as a printed fiscal coupon.
                Dim cooOuCER As Boolean = (Len(Trim(ComCLS.Retorno1)) > 0 Or _
                                            Len(Trim(ComCLS.Retorno2)) > 0 Or _
                                            Len(Trim(ComCLS.Retorno1)) = -1)

                ' A non-blank third field (CodigoExterno) marks an online order. The coupon
                ' message takes precedence when both apply.
                Dim ExisteOnline As Boolean = (String.IsNullOrWhiteSpace(ComCLS.Retorno3) = False)

                If cooOuCER Or ExisteOnline Then
                    VerificarPedidoAberto = True

                    Dim txtMsg As String

                    If cooOuCER Then
                        txtMsg = "Não é permitida a alteração de pedido com CUPOM FISCAL impresso !" + vbCr + _
                                               vbCr + _
                                               "Deseja abrir um novo pedido para o cliente ?" + vbCr
                    Else
                        txtMsg = "Não é permitida a alteração de PEDIDO ONLINE !" + vbCr + _
                                              vbCr + _
                                              "Deseja abrir um novo pedido para o cliente ?" + vbCr
                    End If


                    ' No is the default button, so pressing Enter keeps the current order
                    ' untouched.
                    If MessageBox.Show(Me, txtMsg, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbYes Then
                        ' If this update fails, the form is left as it was, and the function still
                        ' returns True.
                        If ComCLS.CupomDeliveryUpdate(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                                      txtPedido.Tag,
                                                      -8888,
                                                      False) = False Then
                            Exit Function
                        End If

                        itemNovo = True
                        FrmClearE()
                        txtHoraPedido.Text = Now.ToLongTimeString
                        lstProduto.Items.Clear()
                        txtSubtotal.Text = "0"
                        txtServico.Text = "0"
                        txtDesconto.Text = "0"
                        ComCLS.DescontoTrocaFidelidade = 0
                        txtTotal.Text = "0"
                        txtContadorInteiros.Text = "0"
                        txtTaxaEntrega.Text = "0"
                        ' A new Guid gives the fresh order its own sale identity, separate from
                        ' the locked one.
                        GuidVendaGravar = Guid.NewGuid()

                        txtStatus.Text = "Conta do Cliente Aberta"

                    Else
                        ' Declining returns input to the "Código" step and clears PedidoComecou,
                        ' so no order is considered in progress.
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                        PedidoComecou = False
                    End If
                End If
            End If
        End If


    End Function

    ''' <summary>
    ''' Scans every row and keeps the Col_Item value of the last row not starting with "----". Rows
    ''' 1,2,"----",3 give 3, and an empty list gives 0.
    ''' </summary>
    Private Function GetUltimoContadorItem() As Integer
        GetUltimoContadorItem = 0

        Dim I As Integer
        For I = 0 To lstProduto.Items.Count - 1
            If Not lstProduto.Items(I).SubItems(0).Text.StartsWith("----") Then
                GetUltimoContadorItem = ComCLS.C_intCampo(lstProduto.Items(I).SubItems(ColunasLista.Col_Item).Text)
            End If
        Next


    End Function
    ''' <summary>
    ''' Checked on each tick, so no new thread is started while it is True.
    ''' </summary>
    Private processando1 As Boolean = False
    ''' <summary>
    ''' A thread is started only in the "Telefone" step. Threads created this way are foreground by
    ''' default, so an unfinished one keeps the process alive.
    ''' </summary>
    Private Sub TimerBina_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBina.Tick
        If (processando1) Then
            Return
        End If
        Dim threadDelivery As Thread
        Dim operacao As String = lblOperacoes.Text
        Select Case (operacao)
            Case "Telefone"
                processando1 = True
                threadDelivery = New Thread(AddressOf StartBinaDelivery)
                threadDelivery.Start()
        End Select

    End Sub

End Class

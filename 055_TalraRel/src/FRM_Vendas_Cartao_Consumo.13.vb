' Closes and receives the account of a table or consumption card, and handles the form's smaller
' actions: timer refresh, printing, key shortcuts on the item grid, cash closing and the sale of
' split products. ContaRecebimento checks permissions and state, closes the order and builds a
' label from the grouped numbers. It then fills the totals on FRM1 and either shows it or
' completes payment directly for prepaid cards. Form state such as txtMesa, InicioPedido,
' ListaAgrupadas and the Armazena fields links these routines. Most handlers hand focus back to
' txtInputDado through LimpaeFoco when they finish.
Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports System.Threading
Imports ArquivoInt = ClassesMisterChefNet.ClassArquivos
Imports SegurancaMisterChef

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True only after payment reaches FrmErase at the end; every early exit, and any
    ''' exception, leaves the result False.
    ''' </summary>
    Private Function ContaRecebimento() As Boolean
        Dim PessoasCartao As String = Nothing
        Dim ContaRecebida As Boolean = False
        Dim NumeroJaAberto As Boolean
        Dim Indice As Integer
        Dim Resposta As String
        Dim ImprimeFreePass As Boolean
        MesaFechada = False
        FuncoesDados.FrmEvento()
        Try
            If StopOperating Then
                Return False
            End If
            ' And does not short-circuit, so all three checks are evaluated; the block applies
            ' only when ECF is in use, not OK, and TemBNF returns False.
            If FuncoesDados.UsarCLS.UsandoECF And Not FuncoesDados.ECF_OK And Not FuncoesDados.TemBNF() Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Return False
            End If
            If Not FuncoesDados.UsarCLS.acessoConfirma("RECEBER CONTA", FuncoesDados.UsarCLS.ConfigUsuarioCodigo, FuncoesDados.UsarCLS.ConfigGuidUsuario, CStr(0), CStr(0), CStr(0), CStr(1), True) Then
                Return False
            End If
            ' Input stays disabled while the account is processed; the Finally block always hands
            ' it back through LimpaeFoco.
            txtInputDado.Enabled = False
            FuncoesDados.FrmNullo()
            ' In table mode the prompt must read "Mesa" and the typed number must pass
            ' ChecaTxtNumerico2 with length 14. In card mode the numeric check applies only when
            ' no number is loaded yet.
            Select Case FuncoesDados.UsarCLS.FrmVenda
                Case "Mesa"
                    If PBOperacoes.Text <> "Mesa" Then
                        Return False
                    End If
                    If Not FuncoesDados.ChecaTxtNumerico2(txtInputDado.Text, 14, False) Then
                        Return False
                    End If
                Case "Cartão"
                    If txtMesa.Text = "" AndAlso Not FuncoesDados.ChecaTxtNumerico2(txtInputDado.Text, 14, False) Then
                        Return False
                    End If
            End Select

            NumeroJaAberto = False
            ' An empty txtMesa means nothing is open, so EntraNaMesa opens it from the input.
            ' Otherwise, for cards that charge consumption, PropertyNumeroLista must accept the
            ' number against ListaAgrupadas. NumeroJaAberto is read after payment to reload the
            ' items if payment fails.
            If txtMesa.Text = "" Then
                If Not EntraNaMesa(False, True) Then
                    Return False
                End If
            Else
                If FuncoesDados.UsarCLS.Config_Cartao_Cobrar_Consumacao And FuncoesDados.UsarCLS.FrmVenda = "Cartão" AndAlso Not FuncoesDados.PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, False) Then
                    Return False
                End If
                NumeroJaAberto = True
            End If

            ' The no-movement check is skipped only for cards when portaria registration or card
            ' generation is configured. A product list with one row or fewer counts as no
            ' movement.
            If FuncoesDados.UsarCLS.FrmVenda <> "Cartão" OrElse Not (FuncoesDados.UsarCLS.Config_Cartao_Cadastro_Portaria Or FuncoesDados.UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes) Then
                If lstProduto.Items.Count <= 1 Then
                    ImprimeFreePass = False
                    If FuncoesDados.UsarCLS.FrmVenda = "Cartão" And FuncoesDados.UsarCLS.Config_Cartao_Imprimi_Free_Pass Then
                        If MsgBox(FuncoesDados.UsarCLS.FrmVenda & " sem movimentação, deseja imprimir FREE PASS ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, FuncoesDados.UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                            ' The free pass is allowed by the silent access check or, failing
                            ' that, by the password screen; a No answer or a failed check leaves
                            ' ImprimeFreePass False.
                            If FuncoesDados.UsarCLS.acessoConfirma("RECEBER CARTAO ZERADO", FuncoesDados.UsarCLS.ConfigUsuarioCodigo, FuncoesDados.UsarCLS.ConfigGuidUsuario, CStr(0), CStr(0), CStr(0), CStr(1), False) Then
                                ImprimeFreePass = True
                            ElseIf FuncoesDados.TelaPassword(False, "RECEBER CARTAO ZERADO", "Visualizar", True) Then
                                ImprimeFreePass = True
                            End If
                        End If
                    Else
                        MsgBox(FuncoesDados.UsarCLS.FrmVenda & " sem movimentação !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                    End If
                    ' Without a free pass, the empty account is cleared from the form and
                    ' receiving stops.
                    If Not ImprimeFreePass Then
                        FrmErase(txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero)
                        Return False
                    End If
                End If
            End If

            If Not MesaFechada Then
                Select Case FuncoesDados.UsarCLS.FrmVenda
                    Case "Mesa"
                        ' Style 4 is the Yes/No box, so 7 is No and 6 is Yes. No discards the
                        ' form; Yes asks for the bill through pedeConta and still returns False,
                        ' so receiving has to be started again. Any other answer continues.
                        Resposta = FuncoesDados.MontaMsgBox("A conta da Mesa: " & txtMesa.Text & " ainda não foi fechada !" & vbCr & "Deseja fechar agora?", 4, FuncoesDados.UsarCLS.paf_nome)
                        If CDbl(Resposta) = 7 Then
                            FrmErase(txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero)
                            Return False
                        ElseIf CDbl(Resposta) = 6 Then
                            pedeConta()
                            Return False
                        End If
                    Case "Cartão"
                        ' A card whose order is already started is stopped here unless receiving
                        ' without printing is allowed. It then must be closed by EncerrarPedido
                        ' before payment.
                        If InicioPedido AndAlso Not FuncoesDados.UsarCLS.Config_Conta_Receber_Sem_Imprimir_Produtos Then
                            Return False
                        End If
                        If Not FuncoesDados.UsarCLS.EncerrarPedido(FuncoesDados.UsarCLS.ConexaoDados, txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero) Then
                            Return False
                        End If
                End Select
            End If

            ' Counts the grouped cards, with a minimum of 1; PessoasCartao stays Nothing in table
            ' mode and is passed to FRM1 that way.
            If FuncoesDados.UsarCLS.FrmVenda = "Cartão" Then
                If ListaAgrupadas.Items.Count = 0 Then
                    PessoasCartao = CStr(1)
                Else
                    PessoasCartao = CStr(ListaAgrupadas.Items.Count)
                End If
            End If
            ' Must succeed before totals are built; ValorComplementoConsumo is added to subtotal
            ' and total below.
            If Not FuncoesDados.ObterDiferencaConsumo(ListaAgrupadas, txtServico.Text) Then
                Return False
            End If
            ' Builds the label from the text GetLstTexto returns for each grouped row. If one row
            ' reads 5, card mode stores "Cartão: 5". If the rows read 5, 7 and 9, table mode
            ' stores "Mesas: 5, 7, 9". Index 0 is still requested when the list is empty.
            If ListaAgrupadas.Items.Count <= 1 Then
                FuncoesDados.ArmazenaTextoMesa = FuncoesDados.UsarCLS.FrmVenda & ": " & FuncoesDados.GetLstTexto(ListaAgrupadas, 0, -1)
            Else
                For Indice = 0 To ListaAgrupadas.Items.Count - 1
                    If Indice = 0 Then
                        FuncoesDados.ArmazenaTextoMesa = FuncoesDados.GetLstTexto(ListaAgrupadas, Indice, -1)
                    Else
                        FuncoesDados.ArmazenaTextoMesa = FuncoesDados.ArmazenaTextoMesa & ", " & FuncoesDados.GetLstTexto(ListaAgrupadas, Indice, -1)
                    End If
                Next
                If UCase(FuncoesDados.UsarCLS.FrmVenda) = UCase("Mesa") Then
                    FuncoesDados.ArmazenaTextoMesa = "Mesas: " & FuncoesDados.ArmazenaTextoMesa
                Else
                    FuncoesDados.ArmazenaTextoMesa = "Cartões: " & FuncoesDados.ArmazenaTextoMesa
                End If
            End If
            ' AndAlso means the confirmation appears only for prepaid cards; answering No discards
            ' the form.
            If FuncoesDados.UsarCLS.FrmVenda = "Cartão" And FuncoesDados.UsarCLS.Config_Cartao_Pre_Pago AndAlso MsgBox("Efetuar baixa do cartao: " & txtMesa.Text & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, FuncoesDados.UsarCLS.paf_nome) = MsgBoxResult.No Then
                FrmErase(txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero)
                Return False
            End If

            ' FRM1 is loaded before its fields are set, so the values written here are not reset
            ' by FrmLoad.
            FRM1.FrmLoad()
            FRM1.nPessoasCartao = PessoasCartao
            FRM1.arzNumero = txtMesa.Text
            FRM1.txtSubtotal.Text = FormatNumber(FuncoesDados.CDbl2(txtSubtotal.Text) + FuncoesDados.ValorComplementoConsumo, 2)
            If FuncoesDados.UsarCLS.FrmVenda = "Cartão" Then
                If FuncoesDados.UsarCLS.Config_Cartao_Cobrar_Consumacao And FuncoesDados.UsarCLS.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                    ' Service is charged on subtotal plus complement: subtotal 80, complement 20
                    ' and a factor of 0.1 give 10.00.
                    FRM1.txtServico.Text = FormatNumber(FuncoesDados.CDbl2(CStr(FuncoesDados.CDbl2(txtSubtotal.Text) + FuncoesDados.CDbl2(CStr(FuncoesDados.ValorComplementoConsumo)))) * FuncoesDados.CDbl2(FuncoesDados.UsarCLS.Config_Vendas_Valor_Servico), 2)
                Else
                    FRM1.txtServico.Text = txtServico.Text
                End If
            Else
                FRM1.txtServico.Text = txtServico.Text
            End If
            FRM1.txtDesconto.Text = txtDesconto.Text
            ' Total is subtotal minus discount plus service plus complement: 80 - 5 + 10 + 20 =
            ' 105.00.
            FRM1.txtTotal.Text = FormatNumber(FuncoesDados.CDbl2(txtSubtotal.Text) - FuncoesDados.CDbl2(txtDesconto.Text) + FuncoesDados.CDbl2(FRM1.txtServico.Text) + FuncoesDados.ValorComplementoConsumo, 2)
            ' Prepaid cards skip the payment dialog. A positive total goes to the signed field,
            ' otherwise to cash. Without ECF, printing follows the prepaid config; with ECF, it
            ' prints only when the total is above zero.
            If FuncoesDados.UsarCLS.FrmVenda = "Cartão" And FuncoesDados.UsarCLS.Config_Cartao_Pre_Pago Then
                If FuncoesDados.CDbl2(FRM1.txtTotal.Text) > 0 Then
                    FRM1.txtAssinada.Text = FRM1.txtTotal.Text
                Else
                    FRM1.txtDinheiro.Text = FRM1.txtTotal.Text
                End If
                If Not FuncoesDados.UsarCLS.UsandoECF Then
                    FRM1.arzImprime = FuncoesDados.UsarCLS.Config_Cartao_Imprimir_Conferencia_Recebimento_Pre_Pago
                ElseIf FuncoesDados.CDbl2(FRM1.txtTotal.Text) > 0 Then
                    FRM1.arzImprime = True
                Else
                    FRM1.arzImprime = False
                End If
                FRM1.FinallyPagamento(True)
            Else
                FRM1.ShowDialog()
            End If
            ' For a card that was already open and whose payment did not complete, the items are
            ' reloaded and the card stays on screen. In every other case execution continues to
            ' FrmErase and True is returned, whatever PedidoRecebidoOk holds.
            If Not FuncoesDados.PedidoRecebidoOk AndAlso (FuncoesDados.UsarCLS.FrmVenda = "Cartão" And NumeroJaAberto) Then
                InicioPedido = False
                FuncoesDados.ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True)
                Return False
            End If
            FrmErase(txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero)
            ContaRecebida = True
            ' In test mode Timer2 is enabled and events are pumped after each receipt.
            If FuncoesDados.Em_Teste Then
                Timer2.Enabled = True
                FuncoesDados.FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
        Return ContaRecebida
    End Function

    ''' <summary>
    ''' Runs on each tick of the System.Timers timer; it refreshes the clock and the open count, and
    ''' any exception is dropped.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            PbRodapeHora.Text = Format(Now, "dd/MM/yy HH:mm")
            CarregaNumero()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows "#" instead of the count for cards when totals are hidden. Otherwise it runs
    ''' CarregaNumeroDeMesas and shows its Quantidade field, or "0" when nothing is found.
    ''' </summary>
    Private Sub CarregaNumero()
        Try
            If FuncoesDados.UsarCLS.Config_Cartao_NaoExibir_Total And FuncoesDados.UsarCLS.FrmVenda = "Cartão" Then
                txtTotalAberto.Text = "#"
                Exit Sub
            End If
            If Not FuncoesDados.UsarCLS.ProcuraCampoBD1("Quantidade", FuncoesDados.UsarCLS.ConexaoDados, "Execute CarregaNumeroDeMesas", False) Then
                txtTotalAberto.Text = "0"
                Exit Sub
            End If
            txtTotalAberto.Text = FuncoesDados.UsarCLS.Retorno1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click
        Try
            ImprimirPedido()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F3 is removed while this runs so the shortcut cannot re-enter, and it is restored in
    ''' Finally. It acts only when an order is started and the input is empty, delegating to
    ''' AnalisaEnter.
    ''' </summary>
    Private Sub ImprimirPedido()
        FuncoesDados.UsarCLS.RotinaErro = "ImprimirPedido"
        Try
            PbMenuImprimir.Shortcut = Shortcut.None
            txtInputDado.Enabled = False
            If InicioPedido And txtInputDado.Text = "" Then
                AnalisaEnter()
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            PbMenuImprimir.Shortcut = Shortcut.F3
        End Try
    End Sub

    ''' <summary>
    ''' Delete cancels an item, numeric-keypad Divide starts a transfer and keypad Subtract changes
    ''' quantity. Handled stays False, so the key still reaches default processing.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduto.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                e.Handled = False
                AnalisaDeleteGrade()
                FuncoesDados.LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyCode = Keys.Divide Then
                e.Handled = False
                AnalisaBarraGrade()
                FuncoesDados.LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                QuantidadeMudaFRM()
                FuncoesDados.LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while the prompt asks for a table or card number. After a successful cancel,
    ''' totals are recalculated; if that fails, the number is cleared from the form.
    ''' </summary>
    Private Sub AnalisaDeleteGrade()
        Try
            Select Case PBOperacoes.Text
                Case "Mesa", "Cartão"
                Case Else
                    If FuncoesDados.ProdutoCancelaVenda(lstProduto, txtMesa.Text, False, FuncoesDados.UsarCLS.Config_Vendas_Pedir_Senha_Cancelamento, True, False, True, FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.FrmVenda, False, False, FuncoesDados.UsarCLS.Config_Cartao_Happy_Hour, False) Then
                        ArmazenaDeleteProduto = True
                        If Not FuncoesDados.PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, FuncoesDados.UsarCLS.FrmVenda, txtTaxaEntrega, CStr(0)) Then
                            FrmErase(txtMesa.Text, FuncoesDados.UsarCLS.TerminalNumero)
                        End If
                    End If
            End Select
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Skipped while a number is being asked for or a transfer prompt is already active. A started
    ''' order blocks transfer, as does a launch-terminal licence when fewer than three list rows
    ''' exist. On success the operator is recorded and the prompt switches to the transfer target
    ''' with length 14.
    ''' </summary>
    Private Sub AnalisaBarraGrade()
        Try
            Select Case PBOperacoes.Text
                Case "Mesa", "Cartão", "Transferir item para " & FuncoesDados.UsarCLS.FrmVenda & "..."
                Case Else
                    If FuncoesDados.Licenca_Terminal_Lancamento And Not InicioPedido AndAlso lstProduto.Items.Count < 3 Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                    ElseIf InicioPedido Then
                        MsgBox("Pedido iniciado, não é possível transferir !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                    ElseIf FuncoesDados.TransfereProdutoA(lstProduto) Then
                        arzOperadorTransfere = FuncoesDados.UsarCLS.ConfigUsuarioNomeProvisorio
                        FuncoesDados.MudaStatusDigitacao(PBOperacoes, txtInputDado, "Transferir item para " & FuncoesDados.UsarCLS.FrmVenda & "...", 14, "")
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows form and list sizes in message boxes, one per value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            MsgBox("Largura tela " & Me.Width)
            MsgBox("Altura tela " & Me.Height)
            MsgBox("Altura produtos " & lstProduto.Height)
            MsgBox(lstProduto.Width)
            MsgBox(ListaAgrupadas.Width)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ListaAgrupadas.Width = ListaAgrupadas.Width + 1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Narrows ListaAgrupadas by one pixel; unlike Button2_Click it declares no Handles clause.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ListaAgrupadas.Width = ListaAgrupadas.Width - 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFechamento_Caixa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFechamento_Caixa.Click
        Try
            CaixaFechaCtrlF()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validation in progress must pass first. The form is hidden while the cash closing screen
    ''' runs. It is shown again if closing does not complete; otherwise it is closed with
    ''' CloseFRM(True).
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            If ValidaEmDigitacao(False) Then
                Me.Hide()
            Else
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If Not FuncoesDados.TelaCaixaFechamento(IO1) Then
                Me.Show()
            Else
                CloseFRM(True)
                Exit Sub
            End If
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every repaint, so layout and alert state are reapplied each time the form draws.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            frmConfig()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmConfig()
        frmAlerta()
        ' The product column is 338 at form width 1030 and grows one for one: width 1280 gives
        ' 588.
        ColunaProduto.Width = 338 + (Me.Width - 1030)
    End Sub

    ''' <summary>
    ''' Focus is returned with True whatever the interval screen does, including on error.
    ''' </summary>
    Private Sub PbMenuGerar_Cartoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGerar_Cartoes.Click
        Try
            FuncoesDados.TelaIntervaloCartao()
        Catch ex As Exception
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, True)
        End Try
    End Sub

    ''' <summary>
    ''' The fractions dialog fills ProdutoFracionado; an empty first code means nothing was chosen
    ''' and returns False. VariavelInputPadrao is forced to "1", so the outer loop runs once. Each
    ''' slot is copied into the Armazena fields and sold through VendeItemProduto, and any failed
    ''' sale returns False.
    ''' </summary>
    Private Function VendeProdutoFracionado() As Boolean
        Dim Vendido As Boolean = False
        FuncoesDados.UsarCLS.RotinaErro = "VendeProdutoFracionado"
        Dim FrmFracoes As FRM_Vendas_Fracoes
        Dim Fracao, Vez As Integer
        Try
            FrmFracoes = New FRM_Vendas_Fracoes
            FrmFracoes.ShowDialog()
            FrmFracoes.Dispose()
            If FuncoesDados.ProdutoFracionado(1).Codigo <> "" Then
                FuncoesDados.VariavelInputPadrao = "1"
            Else
                Return False
            End If
            For Vez = 1 To CInt(FuncoesDados.UsarCLS.CDbl2(FuncoesDados.VariavelInputPadrao))
                For Fracao = 1 To 4
                    ArmazenaCodigo = FuncoesDados.ProdutoFracionado(Fracao).Codigo
                    ArmazenaProduto = FuncoesDados.ProdutoFracionado(Fracao).Nome
                    ArmazenaQuantidade = FuncoesDados.ProdutoFracionado(Fracao).Qtde
                    ArmazenaPreco = FuncoesDados.ProdutoFracionado(Fracao).Preco
                    ArmazenaObservacao = FuncoesDados.ProdutoFracionado(Fracao).Observacao
                    ArmazenaPermitirVendaFracionada = True
                    ArmazenaUmTerco = True
                    If VendeItemProduto(False) Then
                        InicioPedido = True
                    Else
                        Return False
                    End If
                    ' While another slot follows, the item counter is reduced by one, so three
                    ' fractions add three and remove two, for a net of one item. At the last
                    ' filled slot, Vez equals the repeat count, so CancelaProduto runs and True is
                    ' returned.
                    If FuncoesDados.ProdutoFracionado(Fracao + 1).Codigo <> "" Then
                        txtNumeroItens.Text = CStr(FuncoesDados.CDbl2(txtNumeroItens.Text) - 1)
                    Else
                        If Not (Vez >= FuncoesDados.UsarCLS.CDbl2(FuncoesDados.VariavelInputPadrao)) Then
                            Exit For
                        End If
                        CancelaProduto()
                        Return True
                    End If
                Next
            Next
            Vendido = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Vendido
    End Function

End Class

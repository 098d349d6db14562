' Resets the payment screen, reloads card amounts already recorded through the TEF DLL routines
' for the current sale, shows loyalty-point data, and handles keyboard and mouse movement between
' seven payment-method fields. Each field's key handler uses the same helpers:
' MudaFocoCorFormaPagamento recolors labels, moves focus and records the active method in ObjFoco;
' CarregaDiferenca fills the field; Click_Calculadora supplies a value through TotalCalculadora.
' Enter on cheque, card, ticket, assinada and cortesia first runs that method's Enter_ routine,
' which can set QuantosF2 to 1. Enter on cortesia then calls FinallyPagamento. LimpaTxtTela resets
' this shared state, including totalTefDll, QuantosF2 and the Config payment fields, before
' calling RecarregarTef.
Imports BellaTo
Imports ClassesMisterChefNet.Configuracoes
Imports TalraRel.FuncoesDados.ComCLS

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the TEF payments stored for GuidVendaGravar and shows their total in the card
    ''' field. When called from LimpaTxtTela, totalTefDll has just been zeroed, so the card field is
    ''' refilled only if the total is positive again after the fill step.
    ''' </summary>
    Private Sub RecarregarTef()
        ' DadosTef starts as a new object and is passed to the detail fill. The list starts empty
        ' and is replaced by whatever PreencherListaPagamentoTefViaDll returns for this sale.
        Dim DadosTef As New PagamentoTefDll
        Dim lstPagamentoTef = New List(Of PagamentoTefDll)

        lstPagamentoTef = PreencherListaPagamentoTefViaDll(lstPagamentoTef, GuidVendaGravar)

        ' If the sale has no stored TEF payments, the detail fill is skipped entirely.
        If lstPagamentoTef.Count > 0 Then
            PreencherDadosPagamentoTefViaDll(DadosTef, lstPagamentoTef, True)
        End If

        ' A zero or negative total leaves the card field as it is (empty after LimpaTxtTela), and
        ' FrmTroco is not called.
        If totalTefDll > 0 Then
            txtCartao.Text = FuncoesDados.FormataPreco(totalTefDll)
            FrmTroco()
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to a blank payment state. It runs the per-method clear helpers, blanks
    ''' shared Config payment fields, text boxes and lists, and resets counters and flags. Only then
    ''' does it reload any TEF amounts, so those amounts are not wiped by the clearing steps above.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            EstouNoF2 = False

            ' The delete helpers for each payment method run before the text boxes are blanked.
            ' The card helper gets True for both of its arguments.
            AssinadaDeletaTxt()
            CartaoDeletaTxt(True, True)
            ChequeDeletaTxt()
            CortesiaDeleta()
            TicketEraseCampo()


            ' These are shared Config values rather than form fields, so clearing them also
            ' affects any other code that reads them after the reset.
            ClassesMisterChefNet.Configuracoes.Config.CupomPgto = ""
            ClassesMisterChefNet.Configuracoes.Config.CupomPeople = ""

            ClassesMisterChefNet.Configuracoes.Config.NumeroConta_CER = ""
            ClassesMisterChefNet.Configuracoes.Config.NumeroConta_COO = ""
            ClassesMisterChefNet.Configuracoes.Config.NumeroConta_ECF = ""
            ClassesMisterChefNet.Configuracoes.Config.UmaVezCaixa = False
            txtDinheiro.Text = ""
            txtCheque.Text = ""
            txtCartao.Text = ""
            txtTicket.Text = ""
            txtContraVale.Text = ""
            txtAssinada.Text = ""
            txtCortesia.Text = ""

            txtTrocoDiferenca.Text = ""

            StaticBarRetornoTouch.Caption = ""
            ListViewCartaoTicket.Items.Clear()
            ListaDetalhesTouch.Items.Clear()

            txtCodigoAssinada.Text = ""
            txtTelefoneAssinada.Text = ""
            txtNomeAssinada.Text = ""
            txtCodigoCortesia.Text = ""
            txtTelefoneCortesia.Text = ""
            txtNomeCortesia.Text = ""
            ' QuantosF2 goes back to zero so that only confirmations made after this reset set it
            ' to 1 again.
            QuantosF2 = 0

            CartaoArrayDeleta()
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False

            m_GerarBNF = False
            RecebimentoComanda = False

            ' New Decimal is zero. RecarregarTef below tests this value after its fill step.
            totalTefDll = New Decimal
            ' The TEF name is upper-cased before comparison, so "outros" in any letter case skips
            ' the reload. If NomeTef is Nothing, ToUpper raises, the Catch logs it, and
            ' RecarregarTef does not run.
            If ClassesMisterChefNet.Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                RecarregarTef()
            End If

        Catch ex As Exception
            ' Any exception stops the remaining reset steps and is logged. The form stays open
            ' with whatever was cleared before the failure.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the loyalty panel for either the standard or the touch layout. It also sets
    ''' ImprimirSaldoFidelidade, which becomes True only when a balance is actually displayed.
    ''' Without the license, nothing here changes except ImprimirSaldoFidelidade being set to False,
    ''' so the panels keep their previous visibility.
    ''' </summary>
    Private Sub parametrizacaoControleFidelidadeWeb()
        ImprimirSaldoFidelidade = False

        If Config.Licenca_FidelidadeWeb Then
            ' The four conditions are joined with And, not AndAlso, so every operand is evaluated
            ' even after one is False. The customer's CPF must be non-empty, and both Config
            ' switches and the customer's points flag must be on.
            If Config.Config_Fidelidade_FidelidadeWeb And
                                Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) And
                                Config.Config_Fidelidade_SaldoPontoRecebimento And
                                ClienteEcfNfe.PontosFidelidade Then

                ' UsandoTouch picks which set of controls to fill. The two branches apply the same
                ' rules to different labels.
                If Not FuncoesDados.ComCLS.UsandoTouch Then
                    pnlInfosFidelidadeWeb.Visible = True
                    lblPontoFidelidadeGanhar.Visible = True
                    ' The balance label starts hidden and is shown only by one of the two cases
                    ' below. If the balance query returned neither a failure nor a usable result,
                    ' only the points-to-gain label appears.
                    lblSaldoPontoFidelidade.Visible = False

                    ' A communication failure takes precedence over any result: the label shows
                    ' the failure text, and ImprimirSaldoFidelidade stays False.
                    If FidelidadeWeb.saldoCliente.FalhaComunicacao Then
                        lblSaldoPontoFidelidade.Visible = True
                        lblSaldoPontoFidelidade.Text = "Falha de comunicação!"
                    ElseIf Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult) AndAlso
                        Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto) AndAlso
                        Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto.Cpf) Then
                        lblSaldoPontoFidelidade.Visible = True
                        ' The displayed balance is current points minus the points being redeemed
                        ' now. For example, 500 current and 120 redeemed shows "Saldo de Pontos:
                        ' 380".
                        lblSaldoPontoFidelidade.Text = "Saldo de Pontos: " & (FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais - ComCLS.PontosResgate).ToString
                        ImprimirSaldoFidelidade = True
                    End If

                    ' Points to gain are shown whether or not the balance could be shown.
                    lblPontoFidelidadeGanhar.Text = "Pontos Fidelidade a Ganhar: " & ComCLS.PontosGanhos.ToString

                Else
                    pnlInfosFidelidadeWebTouch.Visible = True
                    lblPontoFidelidadeGanharTouch.Visible = True
                    lblSaldoPontoFidelidadeTouch.Visible = False

                    ' Same precedence as the standard layout: a failure message wins over a
                    ' returned balance.
                    If FidelidadeWeb.saldoCliente.FalhaComunicacao Then
                        lblSaldoPontoFidelidadeTouch.Visible = True
                        lblSaldoPontoFidelidadeTouch.Text = "Falha de comunicação!"
                    ElseIf Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult) AndAlso
                             Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto) AndAlso
                             Not IsNothing(FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto.Cpf) Then
                        lblSaldoPontoFidelidadeTouch.Visible = True
                        ' Same subtraction as the standard layout: PontosAtuais minus
                        ' PontosResgate.
                        lblSaldoPontoFidelidadeTouch.Text = "Saldo de Pontos: " & (FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais - ComCLS.PontosResgate).ToString
                        ImprimirSaldoFidelidade = True
                    End If

                    lblPontoFidelidadeGanharTouch.Text = "Pontos Fidelidade a Ganhar: " & ComCLS.PontosGanhos.ToString
                End If
            Else
                ' License present but a condition failed: both layouts' panels and labels are
                ' hidden, so none from an earlier sale remain visible.
                pnlInfosFidelidadeWeb.Visible = False
                pnlInfosFidelidadeWebTouch.Visible = False
                lblPontoFidelidadeGanharTouch.Visible = False
                lblSaldoPontoFidelidadeTouch.Visible = False
                lblPontoFidelidadeGanhar.Visible = False
                lblSaldoPontoFidelidade.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used by the key handlers to move between payment fields. Parameters are Object, so ForeColor
    ''' and Focus are resolved at run time. On an exception the error is logged and the function
    ''' returns its default, False; otherwise it returns True.
    ''' </summary>
    Public Function MudaFocoCorFormaPagamento(LabelOrigem As Object, LabelDestino As Object, txtDestino As Object) As Boolean
        Try
            LabelOrigem.ForeColor = SystemColors.Desktop
            LabelDestino.ForeColor = Color.Red
            ' DoEvents lets the label color change paint before focus moves. It can also process
            ' other pending messages at this point.
            Application.DoEvents()
            txtDestino.Focus()

            ' Is compares references, so only these exact text boxes set ObjFoco. Any other
            ' control moves focus but leaves ObjFoco unchanged.
            If txtDestino Is txtDinheiro Then
                ObjFoco = "DINHEIRO"

            ElseIf txtDestino Is txtCheque Then
                ObjFoco = "CHEQUE"

            ElseIf txtDestino Is txtCartao Then
                ObjFoco = "CARTAO"

            ElseIf txtDestino Is txtTicket Then
                ObjFoco = "TICKET"

            ElseIf txtDestino Is txtContraVale Then
                ObjFoco = "CONTRA VALE"

            ElseIf txtDestino Is txtCortesia Then
                ObjFoco = "CORTESIA"

            ElseIf txtDestino Is txtAssinada Then
                ObjFoco = "ASSINADA"
            End If

            Return True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Called from the click handlers. Every caller passes all seven labels first, so the eighth
    ''' argument is always also one of the first seven. Setting it red after the resets is what
    ''' leaves it as the only red label, so that line must stay last.
    ''' </summary>
    Public Function MudaCorClickFormaPagamento(lblControle1 As Object, lblControle2 As Object, lblControle3 As Object, lblControle4 As Object, lblControle5 As Object, lblControle6 As Object, lblControle7 As Object, lblControle8_Red As Object) As Boolean
        Try

            lblControle1.ForeColor = SystemColors.Desktop
            lblControle2.ForeColor = SystemColors.Desktop
            lblControle3.ForeColor = SystemColors.Desktop
            lblControle4.ForeColor = SystemColors.Desktop
            lblControle5.ForeColor = SystemColors.Desktop
            lblControle6.ForeColor = SystemColors.Desktop
            lblControle7.ForeColor = SystemColors.Desktop
            lblControle8_Red.ForeColor = Color.Red

            ' As in the keyboard helper, the red label is matched by reference to set ObjFoco.
            If lblControle8_Red Is lblDinheiro Then
                ObjFoco = "DINHEIRO"

            ElseIf lblControle8_Red Is lblCheque Then
                ObjFoco = "CHEQUE"

            ElseIf lblControle8_Red Is lblCartao Then
                ObjFoco = "CARTAO"

            ElseIf lblControle8_Red Is lblTicket Then
                ObjFoco = "TICKET"

            ElseIf lblControle8_Red Is lblContraVale Then
                ObjFoco = "CONTRA VALE"

            ElseIf lblControle8_Red Is lblCortesia Then
                ObjFoco = "CORTESIA"

            ElseIf lblControle8_Red Is lblAssinada Then
                ObjFoco = "ASSINADA"
            End If

            Return True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function


    ''' <summary>
    ''' Arrow keys move through the fields in a loop: dinheiro, cheque, card, ticket, contra vale,
    ''' assinada when its label is visible, cortesia, then back to dinheiro. Here Up wraps to
    ''' cortesia, and Enter acts like Down because cash has no confirmation step.
    ''' </summary>
    Private Sub txtDinheiro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDinheiro.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblDinheiro, lblCortesia, txtCortesia)
                ' Handled stays False, so the key still reaches the control's normal processing
                ' after the move.
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
                MudaFocoCorFormaPagamento(lblDinheiro, lblCheque, txtCheque)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                ' Multiply or the plus key on the main keyboard fills the field through
                ' CarregaDiferenca. The numpad Add key below opens the calculator instead.
                CarregaDiferenca(txtDinheiro, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                ' An empty TotalCalculadora means no value came back, so the field keeps its text.
                If TotalCalculadora <> "" Then
                    txtDinheiro.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtCheque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCheque.KeyDown
        Try
            ' Enter confirms the cheque only for a positive amount. QuantosF2 becomes 1 only when
            ' Enter_Cheque succeeds and the configuration asks for cheque data. Focus moves to the
            ' card field whether or not confirmation ran.
            If e.KeyCode = Keys.Enter Then
                If C_decCampo(txtCheque.Text) > 0 Then
                    If Enter_Cheque() Then
                        If Config.Config_Conta_Pedir_Dados_Cheque Then
                            QuantosF2 = 1
                        End If
                    End If

                    e.Handled = False
                End If

                MudaFocoCorFormaPagamento(lblCheque, lblCartao, txtCartao)
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblCheque, lblDinheiro, txtDinheiro)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblCheque, lblCartao, txtCartao)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca(txtCheque, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtCheque.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Card confirmation depends on the amount beyond what the TEF routines already recorded.
    ''' </summary>
    Private Sub txtCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCartao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Field value minus totalTefDll must be positive. For example, 150.00 with 100.00
                ' already recorded leaves 50.00, so Enter_Cartao runs; 100.00 with 100.00 recorded
                ' gives 0, so only the focus moves.
                If C_decCampo(txtCartao.Text) - totalTefDll > 0 Then
                    ' When pedidoTopay is set, Enter_Cartao is skipped and QuantosF2 is not
                    ' touched, but focus still advances.
                    If Not pedidoTopay Then
                        If Enter_Cartao() Then
                            QuantosF2 = 1
                        End If
                    End If

                    e.Handled = False
                End If

                MudaFocoCorFormaPagamento(lblCartao, lblTicket, txtTicket)
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblCartao, lblCheque, txtCheque)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblCartao, lblTicket, txtTicket)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                ' Unlike every other field, the card field passes False as the second argument to
                ' CarregaDiferenca.
                CarregaDiferenca(txtCartao, False)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtCartao.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtTicket_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTicket.KeyDown
        Try
            ' Same Enter pattern as cheque, but any successful Enter_Ticket sets QuantosF2 to 1
            ' without a configuration check.
            If e.KeyCode = Keys.Enter Then
                If C_decCampo(txtTicket.Text) > 0 Then
                    If Enter_Ticket() Then
                        QuantosF2 = 1
                    End If

                    e.Handled = False
                End If

                MudaFocoCorFormaPagamento(lblTicket, lblContraVale, txtContraVale)
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblTicket, lblCartao, txtCartao)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblTicket, lblContraVale, txtContraVale)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca(txtTicket, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtTicket.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Contra vale has no confirmation routine, so Enter only advances focus, like Down.
    ''' </summary>
    Private Sub txtContraVale_KeyDown(sender As Object, e As KeyEventArgs) Handles txtContraVale.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblContraVale, lblTicket, txtTicket)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
                ' The assinada field is skipped when its label is hidden, going straight to
                ' cortesia.
                If lblAssinada.Visible = True Then
                    MudaFocoCorFormaPagamento(lblContraVale, lblAssinada, txtAssinada)
                    e.Handled = False
                    Exit Sub
                Else
                    MudaFocoCorFormaPagamento(lblContraVale, lblCortesia, txtCortesia)
                    e.Handled = False
                    Exit Sub
                End If
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca(txtContraVale, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtContraVale.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Enter runs Enter_Assinada for a positive amount, then moves on to cortesia either way.
    ''' </summary>
    Private Sub txtAssinada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAssinada.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If C_decCampo(txtAssinada.Text) > 0 Then
                    If Enter_Assinada() Then
                        QuantosF2 = 1
                    End If

                    e.Handled = False
                End If

                MudaFocoCorFormaPagamento(lblAssinada, lblCortesia, txtCortesia)
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblAssinada, lblContraVale, txtContraVale)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblAssinada, lblCortesia, txtCortesia)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca(txtAssinada, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtAssinada.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Cortesia is the last field, and Enter here ends the payment entry.
    ''' </summary>
    Private Sub txtCortesia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCortesia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Confirmation needs both a positive amount and a non-empty cortesia code. If
                ' either is missing, Enter_Cortesia is skipped.
                If C_decCampo(txtCortesia.Text) > 0 And txtCodigoCortesia.Text <> "" Then
                    If Enter_Cortesia() Then
                        QuantosF2 = 1
                    End If
                End If

                ' FinallyPagamento runs on every Enter in this field, whether or not the cortesia
                ' was confirmed, using the sale's GuidVendaGravar as text.
                FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)

                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Then
                ' Up mirrors contra vale's Down: it goes to assinada only when that label is
                ' visible.
                If lblAssinada.Visible = True Then
                    MudaFocoCorFormaPagamento(lblCortesia, lblAssinada, txtAssinada)
                    e.Handled = False
                    Exit Sub
                Else
                    MudaFocoCorFormaPagamento(lblCortesia, lblContraVale, txtContraVale)
                    e.Handled = False
                    Exit Sub
                End If
            ElseIf e.KeyCode = Keys.Down Then
                ' Down wraps around to the first field, dinheiro.
                MudaFocoCorFormaPagamento(lblCortesia, lblDinheiro, txtDinheiro)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca(txtCortesia, True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()

                If TotalCalculadora <> "" Then
                    txtCortesia.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' A mouse click in a field makes its label the single red one and sets ObjFoco, just like
    ''' keyboard movement does. The same seven labels are passed in a fixed order, with the clicked
    ''' field's label repeated last.
    ''' </summary>
    Private Sub txtDinheiro_Click(sender As System.Object, e As System.EventArgs) Handles txtDinheiro.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblDinheiro)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtCheque_Click(sender As Object, e As EventArgs) Handles txtCheque.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCheque)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtCartao_Click(sender As Object, e As EventArgs) Handles txtCartao.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCartao)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtTicket_Click(sender As Object, e As EventArgs) Handles txtTicket.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblTicket)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtContraVale_Click(sender As Object, e As EventArgs) Handles txtContraVale.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblContraVale)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The assinada label is passed and recolored even when it is hidden, so it still shows the
    ''' correct color once it becomes visible.
    ''' </summary>
    Private Sub txtAssinada_Click(sender As Object, e As EventArgs) Handles txtAssinada.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblAssinada)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The cortesia click only recolors labels and sets ObjFoco; finishing the payment happens only
    ''' on Enter in this field.
    ''' </summary>
    Private Sub txtCortesia_Click(sender As Object, e As EventArgs) Handles txtCortesia.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCortesia)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class

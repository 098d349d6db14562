' Part of the payment form: it checks the amounts typed into the seven payment fields (cash,
' cheque, card, ticket, contra vale, assinada, cortesia), locks and unlocks the form, puts focus
' back on a field, clears the fields and handles the drawer, split-receipt, confirmation and
' standard TEF menu clicks. ValidaCamposGeral runs its checks in a fixed order and stops at the
' first one that fails. When every check passes, it calls FrmBloqueia, which disables the inputs
' and sets TelaBloqueada. FrmDesbloqueia undoes this, sets ObjFoco to "DINHEIRO" and calls
' StopFoco. The handlers share form state with the rest of the class, such as TipoTEF,
' TipoOperacaoTEF, MultiplyPgto, totalTefDll, QuantosF2 and the Escolheu* flags.
Imports CADASTROS.ELABORACOES
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Propriedades"

#End Region

#Region "Controles"
#End Region

#Region "Validacao"

    ''' <summary>
    ''' Returns True only when every check passes, and then it also locks the form. ModoBackGround
    ''' skips the commission check, and TEF adds the no-change-on-card rule.
    ''' </summary>
    Private Function ValidaCamposGeral(Optional ByVal ModoBackGround As Boolean = False, Optional ByVal TEF As Boolean = False) As Boolean


        ' Starts as False, so every Exit Function below, and any exception caught at the end,
        ' reports a failed validation.
        ValidaCamposGeral = False

        Try

            ' When TipoTEF is "DLL", which the standard TEF handler sets for a TEF not named
            ' "OUTROS", the filled, split and sufficiency checks are skipped.
            If TipoTEF <> "DLL" Then

                If Not ValidaCamposPreenchido() Then Exit Function

                If Not ValidaDivisaoCupomComMaisUmaFormaPagamento() Then Exit Function

                If Not ValidaCamposSuficiente() Then Exit Function

            End If


            ' Change cannot be given on a card. With a total of 50 and a card amount of 60, the
            ' message is shown, focus moves to the card field and the result is False.
            If TEF Then
                If C_decCampo(txtCartao.Text) > C_decCampo(txtTotal.Text) Then
                    MsgBox("Não é permitido troco no cartão !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    txtCartao.Focus()
                    Exit Function
                End If
            End If


            ' Unlike the two checks that follow, no message is shown from this method when the
            ' check fails.
            If Not CampoValorZerado() Then Exit Function

            If Not ValidaCamposAceitavel() Then
                MsgBox("Valores inaceitáveis !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                txtDinheiro.Focus()
                Exit Function
            End If

            If Not ValidaContrarioAceitavel() Then
                MsgBox("Valores inaceitáveis !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                txtDinheiro.Focus()
                Exit Function
            End If

            If Not ValidaCamposAbsurdo() Then
                txtDinheiro.Focus()
                Exit Function
            End If

            If Not ValidaCampoCortesia() Then
                txtDinheiro.Focus()
                Exit Function
            End If

            ' An assinada equal to the total is accepted. With a total of 100, an assinada of 120
            ' is rejected.
            If C_decCampo(txtAssinada.Text) > 0 Then
                If C_decCampo(txtAssinada.Text) > C_decCampo(txtTotal.Text) Then
                    MsgBox("Assinadas apenas serão aceitos com o valor da conta, valores maiores não são aceitos !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    txtAssinada.Focus()
                    Exit Function
                End If
            End If

            ' The credit-limit check runs only when the sale mode is "Crédito".
            If ComCLS.FrmVenda = "Crédito" Then
                If Not ValidaCreditoSuperior() Then
                    txtDinheiro.Focus()
                    Exit Function
                End If
            End If

            If C_decCampo(txtCartao.Text) <> 0 Then
                If Not ValidaTrocoCartao() Then
                    txtCartao.Focus()
                    Exit Function
                End If
            End If

            ' The commission check is skipped in background mode and for DLL TEF, the same
            ' condition that skips the first group of checks.
            If ModoBackGround = False And TipoTEF <> "DLL" Then
                If Not ValidaComissaoIntegral() Then
                    txtDinheiro.Focus()
                    Exit Function
                End If
            End If

            ' The cheque dialog opens only for a nonzero cheque amount that has not already been
            ' confirmed. QuantosF2 is reset only when the configuration asks for cheque data.
            If (C_decCampo(txtCheque.Text) <> 0) And (EscolheuCheque = False) Then
                If Enter_Cheque() = False Then
                    txtCheque.Focus()
                    Exit Function
                Else
                    If Config.Config_Conta_Pedir_Dados_Cheque = True Then
                        'zerar dados F2
                        QuantosF2 = 0
                    End If
                    txtCartao.Focus()
                End If

            End If

            ' The card dialog is skipped for a DLL TEF call. It opens only when the card amount is
            ' more than what was already paid through TEF. With a card amount of 80 and
            ' totalTefDll of 50, it opens. With 50 and 50, it does not.
            If (C_decCampo(txtCartao.Text) <> 0) And (EscolheuCartao = False) And (Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Or Not TEF) And (C_decCampo(txtCartao.Text) > totalTefDll) Then
                If Enter_Cartao() = False Then
                    txtCartao.Focus()
                    Exit Function
                Else
                    QuantosF2 = 0
                    txtTicket.Focus()
                End If
            End If


            ' The card field cannot drop below the amount already paid through TEF. A card amount
            ' of 30 against a totalTefDll of 50 is rejected.
            If C_decCampo(txtCartao.Text) < totalTefDll Then
                MsgBox("Valor cartão inferior a soma dos pagamentos em TEF !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                txtCartao.Focus()
                Exit Function
            End If

            ' The ticket, assinada and cortesia dialogs follow the card dialog's pattern. Each
            ' opens once per form of payment until its Escolheu flag is set, and each success
            ' resets QuantosF2 and moves focus on.
            If (C_decCampo(txtTicket.Text) <> 0) And (EscolheuTicket = False) Then
                If Enter_Ticket() = False Then
                    txtTicket.Focus()
                    Exit Function
                Else
                    QuantosF2 = 0
                    txtAssinada.Focus()
                End If
            End If

            If (C_decCampo(txtAssinada.Text) <> 0) And (EscolheuAssinada = False) Then
                If Enter_Assinada() = False Then
                    txtAssinada.Focus()
                    Exit Function
                Else
                    QuantosF2 = 0
                    txtCortesia.Focus()
                End If
            End If

            If (C_decCampo(txtCortesia.Text) <> 0) And (EscolheuCortesia = False) Then
                If Enter_Cortesia() = False Then
                    txtCortesia.Focus()
                    Exit Function
                Else
                    QuantosF2 = 0
                    txtCortesia.Focus()
                End If
            End If

            ' Any dialog that succeeded reset QuantosF2 to 0 above, so after it this counter is 1.
            ' Otherwise it keeps rising by one on each successful validation.
            QuantosF2 += 1

            ValidaCamposGeral = True
            ' The form is locked only after every check passed. FrmBloqueia catches its own
            ' errors, so the True result stands.
            FrmBloqueia()


        Catch ex As Exception
            ' An error is logged and the function returns False because the True assignment was
            ' not reached.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function
#End Region

#Region "Config_Frm"
    ''' <summary>
    ''' Blocks the menus through BloqueiaMenu and hides the operations, calculator and Fim items. It
    ''' then disables all seven payment fields and paints them white. DoEvents lets the screen
    ''' repaint before the next step.
    ''' </summary>
    Private Sub FrmBloqueia()
        Try
            BloqueiaMenu(btnMenuCPF_CNPJ)
            BloqueiaMenu(btnMenuGaveta)
            BloqueiaMenu(btnMenuDesconto)
            BloqueiaMenu(btnMenuGaveta_SemImprimir)
            BloqueiaMenu(btnMenuValetes)
            BloqueiaMenu(btnMenuNumNotaFiscal)
            BloqueiaMenu(btnMenuConferencia)
            BloqueiaMenu(btnMenuTEF)
            BloqueiaMenu(btnMenuTEFPadrao)
            BloqueiaMenu(btnMenuTEFHipercard)

            btnMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnMenuOperacaoTouch.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnMenuCalculadora.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            txtDinheiro.Enabled = False
            txtCheque.Enabled = False
            txtCartao.Enabled = False
            txtTicket.Enabled = False
            txtContraVale.Enabled = False
            txtAssinada.Enabled = False
            txtCortesia.Enabled = False

            txtDinheiro.BackColor = Color.White
            txtCheque.BackColor = Color.White
            txtCartao.BackColor = Color.White
            txtTicket.BackColor = Color.White
            txtContraVale.BackColor = Color.White
            txtAssinada.BackColor = Color.White
            txtCortesia.BackColor = Color.White
            TelaBloqueada = True
            Application.DoEvents()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses FrmBloqueia, but each menu comes back only if the configuration, the sale mode and
    ''' the license allow it. It then focuses the cash field.
    ''' </summary>
    Private Sub FrmDesbloqueia()
        Try

            ' InStr with text comparison is a case-insensitive substring test. The CPF/CNPJ menu
            ' comes back only if its name does not appear in NomeMenusNaoDesbloqueaveis.
            If InStr(NomeMenusNaoDesbloqueaveis, "btnMenuCPF_CNPJ", CompareMethod.Text) = 0 Then
                DesbloqueiaMenu(btnMenuCPF_CNPJ, Shortcut.F1)
            End If

            DesbloqueiaMenu(btnMenuGaveta, Shortcut.F2)
            DesbloqueiaMenu(btnMenuDesconto, Shortcut.F3)

            ' Receiving without printing the confirmation slip is offered only when the
            ' configuration allows it and no ECF is in use.
            If Config.Config_Conta_Receber_Sem_Impressao_DeConferencia = True And ComCLS.UsandoECF = False Then DesbloqueiaMenu(btnMenuGaveta_SemImprimir, Shortcut.F5)

            If ComCLS.UsandoECF = False Then DesbloqueiaMenu(btnMenuNumNotaFiscal, Shortcut.F10)

            ' The TEF menus need the TEF license and either an ECF or the Bar_Restaurante or
            ' Comanda mode. The Hipercard item also needs TEF not to be dedicated.
            If (ComCLS.UsandoECF Or Config.MODO_SISTEMA = ModoSistema.Bar_Restaurante Or Config.MODO_SISTEMA = ModoSistema.Comanda) And Licenca_TEF Then
                DesbloqueiaMenu(btnMenuTEF, Shortcut.None)
                DesbloqueiaMenu(btnMenuTEFPadrao, Shortcut.F11)
                If Config.Config_Perifericos_TEF_Dedicado = False Then DesbloqueiaMenu(btnMenuTEFHipercard, Shortcut.F8)
            End If


            ' Valetes is not offered for PedidoVenda or NFe, and Conferencia is offered only in
            ' "Cartão" mode.
            If ComCLS.FrmVenda <> "PedidoVenda" And ComCLS.FrmVenda <> "NFe" Then
                DesbloqueiaMenu(btnMenuValetes, Shortcut.F9)
                If ComCLS.FrmVenda = "Cartão" Then
                    DesbloqueiaMenu(btnMenuConferencia, Shortcut.F12)
                End If
            End If


            ' These small empty Try blocks swallow errors, so one failing item does not stop the
            ' fields from being enabled below.
            Try
                If Config.MODO_SISTEMA <> ModoSistema.Eeye Then TelaEvitaErroTouch()
            Catch ex As Exception
            End Try

            If ComCLS.UsandoTouch = False Then
                Try
                    btnMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Catch ex As Exception
                End Try
            Else
                Try
                    btnMenuOperacaoTouch.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Catch ex As Exception
                End Try
            End If

            Try
                btnMenuCalculadora.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Catch ex As Exception
            End Try
            Try
                btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Catch ex As Exception
            End Try

            txtDinheiro.Enabled = True
            txtCheque.Enabled = True
            txtCartao.Enabled = True
            txtTicket.Enabled = True
            txtContraVale.Enabled = True
            ' In "Crédito" mode the assinada field stays disabled after unlocking.
            If ComCLS.FrmVenda <> "Crédito" Then txtAssinada.Enabled = True
            txtCortesia.Enabled = True
            TelaBloqueada = False

            ' After unlocking, focus always returns to the cash field.
            ObjFoco = "DINHEIRO"

            Application.DoEvents()
            ' The form is focused first, and then StopFoco places the caret in the chosen field.
            Focus()
            StopFoco()
            Cursor = Cursors.Default

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
#End Region

#Region "Focus"

    ''' <summary>
    ''' Maps ObjFoco to a field: it focuses that field, highlights its label (the last argument of
    ''' MudaCorClickFormaPagamento) and puts the caret at the end of the text so typing appends.
    ''' Unknown values fall back to cash.
    ''' </summary>
    Private Sub StopFoco()
        Try
            Select Case ObjFoco
                Case "DINHEIRO"
                    txtDinheiro.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblDinheiro)
                    txtDinheiro.SelectionStart = txtDinheiro.Text.Length
                Case "CHEQUE"
                    txtCheque.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCheque)
                    txtCheque.SelectionStart = txtCheque.Text.Length
                Case "CARTAO"
                    txtCartao.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCartao)
                    txtCartao.SelectionStart = txtCartao.Text.Length
                Case "TICKET"
                    txtTicket.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblTicket)
                    txtTicket.SelectionStart = txtTicket.Text.Length
                Case "CONTRA VALE"
                    txtContraVale.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblContraVale)
                    txtContraVale.SelectionStart = txtContraVale.Text.Length
                Case "ASSINADA"
                    txtAssinada.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblAssinada)
                    txtAssinada.SelectionStart = txtAssinada.Text.Length
                Case "CORTESIA"
                    txtCortesia.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCortesia)
                    txtCortesia.SelectionStart = txtCortesia.Text.Length
                Case Else 'Dinheiro
                    txtDinheiro.Focus()
                    MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblDinheiro)
                    txtDinheiro.SelectionStart = txtDinheiro.Text.Length
            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

#Region "MétodosFrom"
    ''' <summary>
    ''' totalTefDll is reset together with the card field. Otherwise the check that the card amount
    ''' is not below the TEF total would reject an empty card field.
    ''' </summary>
    Private Sub FrmClear()
        Try
            txtDinheiro.Text = ""
            txtCartao.Text = ""
            totalTefDll = 0
            txtCheque.Text = ""
            txtTicket.Text = ""
            txtContraVale.Text = ""
            txtAssinada.Text = ""
            txtCortesia.Text = ""
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuConferencia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConferencia.ItemClick
        Try
            NumeroConfere()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the TEF mode and the multiple-payment flag before calling FinallyPagamento, then
    ''' refreshes the paid amounts with preencherValoresPagos.
    ''' </summary>
    Private Sub btnMenuGaveta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGaveta.ItemClick
        Try
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False
            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            preencherValoresPagos()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuDivideCupom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDivideCupom.ItemClick
        Try

            ' Nothing happens while a split is already in progress.
            If divideCupomEmUso Then Exit Sub

            TipoTEF = "" : TipoOperacaoTEF = ""

            MultiplyPgto = True

            If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then

                ' A positive value in txtTrocoDiferenca while its label is not "DIFERENÇA" means
                ' change is due. With a total of 100 and 120 paid, the 20 blocks splitting across
                ' card receipts.
                If (C_decCampo(txtTrocoDiferenca.Text) > 0) And (lblTrocoDiferenca.Text.ToUpper <> "DIFERENÇA") Then
                    MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Sub
                End If

            End If

            ' Same call as the drawer handler, but MultiplyPgto is True here.
            Me.FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Menus Principais"

    ''' <summary>
    ''' A TEF named "OUTROS" runs the same split check and then Click_TEF_Padrao. Any other TEF goes
    ''' down the DLL path below.
    ''' </summary>
    Private Sub btnMenuTEFPadrao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTEFPadrao.ItemClick
        Try
            Try

                If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then


                    If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then

                        If (C_decCampo(txtTrocoDiferenca.Text) > 0) And (lblTrocoDiferenca.Text.ToUpper <> "DIFERENÇA") Then
                            MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Sub
                        End If

                    End If


                    Click_TEF_Padrao()
                Else

                    TipoTEF = "DLL"
                    TipoOperacaoTEF = ""
                    MultiplyPgto = False

                    FrmTroco()

                    ' Event handling is switched off during the DLL path. The Finally block turns
                    ' it back on even after Exit Sub or an error.
                    gFlagRespondeEventos = False

                    ' When the label shows "DIFERENÇA", an amount is still missing and it goes to
                    ' the card. An empty card field takes the whole difference. A card amount of
                    ' 30 that matches CalculaTotalCartao, with a difference of 20, becomes 50. Any
                    ' other card amount is left as it is.
                    If (C_decCampo(txtTrocoDiferenca.Text) > 0) And (lblTrocoDiferenca.Text.ToUpper = "DIFERENÇA") Then
                        If C_decCampo(txtCartao.Text) = 0 Then
                            txtCartao.Text = FuncoesDados.FormataPreco(txtTrocoDiferenca.Text)
                        Else
                            If C_decCampo(txtCartao.Text) = CalculaTotalCartao() Then
                                txtCartao.Text = FuncoesDados.FormataPreco(CStr(C_decCampo(txtCartao.Text) + C_decCampo(txtTrocoDiferenca.Text)))
                            End If
                        End If
                    End If

                    ' Unlike the drawer and split handlers, the last argument here is True.
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)
                    txtCartao.Focus()

                End If

            Catch ex As Exception : ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            End Try

        Finally

            ' Runs on every exit from the handler, including the early Exit Sub in the "OUTROS"
            ' branch.
            gFlagRespondeEventos = True

        End Try
    End Sub
#End Region

End Class

' Product and service registration form handlers: they move focus between the collapsible panels
' on Enter and open item pickers on F2. They also keep the purchase price and the unit sale cost
' in step through txtFator, set up the PIS tax fields from the chosen CST code, and reload or
' clear the form after the composite-cost update and the special-register dialogs. Most handlers
' swallow exceptions. The flags gravando, finaliza and LimpaPlano2 are shared state. gravando
' picks insert (BotaoInserir) over update (BotaoGravar).
Imports ClassesDraveDex

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnAtualizaCustoCompostos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizaCustoCompostos.ItemClick
        Try
            ' The form stays disabled while the composite cost update runs; Finally re-enables it
            ' even when the update throws, and the empty Catch hides the error.
            Me.Enabled = False
            If FuncoesDados.AtulizaCustoComposicao(True, Nothing, False) Then
                ' Without web mode the focused grid row's product is reloaded by its "Código
                ' Produto" display text so the new cost shows; in web mode the grid source and the
                ' form are cleared instead.
                If Configuracoes.Config.TemWEB = False Then
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto"), False)
                Else
                    GridControl2.DataSource = Nothing
                    FrmErase()
                End If
            End If
        Catch ex As Exception

        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCodigoProduto.Text <> "" Then
                    ' The duplicate check runs only while gravando is set (the new-record path)
                    ' and only without web mode, so editing an existing product never flags its
                    ' own code.
                    If (gravando = True) And Configuracoes.Config.TemWEB = False Then
                        ' The stored procedure gets the formatted code and the configured store,
                        ' so the same code is judged per store; a repeated code clears the field
                        ' and keeps focus on it.
                        If FuncoesDados.ComCLS.VerificaCodigoRepetido(Configuracoes.Config.ConexaoDados, "Código Produto", "Execute Produtos_Verifica_Codigo_Existente " & FuncoesDados.Formata_Numerico_Dados(txtCodigoProduto.Text) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)) Then
                            LimpaeFoco(txtCodigoProduto, True)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            ' Emptying the code detaches the composition, additional and happy-hour grids so rows
            ' of the previous product don't stay on screen.
            If txtCodigoProduto.Text = "" Then
                gcComposicao.DataSource = Nothing
                gcAdicional.DataSource = Nothing
                gcItensHappyHour.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTempoEntregaAdicional_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTempoEntregaAdicional.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The next panel is expanded before focus moves and the current one collapsed
                ' after, because a control on a collapsed panel can't take focus; ComPromo decides
                ' whether the promotion or the happy-hour section comes next.
                If ComPromo() = True Then
                    OutlookPanelEntrega.Collapsed = False
                    FuncoesDados.FrmEvento()
                    FuncoesDados.LimpaeFoco(chkPromoHabilitado, False)

                    FuncoesDados.FrmEvento()
                    otlpnlPromocao.Collapsed = True
                Else
                    OutlookPanelEntrega.Collapsed = False
                    FuncoesDados.FrmEvento()
                    FuncoesDados.LimpaeFoco(chkProdutoHappyHour, False)
                    FuncoesDados.FrmEvento()
                    OutlookPanelHappyHour.Collapsed = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoHappyHour_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoHappyHour.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter here finishes the record: insert while gravando is set, otherwise save
                ' changes to the existing one.
                If gravando Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTextoPocket_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTextoPocket.TextChanged
        Try
            ' The preview label mirrors the text as transformed by ComCLS.TextoPrimeiraUPPER on
            ' every keystroke.
            lblPrdPocket.Text = ComCLS.TextoPrimeiraUPPER(txtTextoPocket.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTextoPocket_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTextoPocket.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Same expand, focus, collapse order as the other Enter handlers, carrying focus
                ' from the pocket text on to the purchase CFOP.
                OutlookPanelPocket.Collapsed = False
                FrmEvento()
                txtCfopCompra.Focus()

                FrmEvento()
                OutlookPanelSintegra.Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPontoDesconto_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPontoDesconto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The default uses the comma decimal separator, matching the other formatted
                ' values in this form.
                PreencheComValorPadrao(txtPontoDesconto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter collapses the fiscal panel and puts focus on the NCM box. An empty NCM opens the
    ''' picker. A filled one saves, but only when finaliza is set, inserting or updating according
    ''' to gravando.
    ''' </summary>
    Private Sub txtNCM_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelFiscal.Collapsed = True
                FrmEvento()
                LimpaeFoco(UcDadosFiscais1.txtNCM, False)
                If UcDadosFiscais1.txtNCM.Text.Trim.Length = 0 Then
                    TelaEscolheItem("NCM", UcDadosFiscais1.txtNCM, "", True, "", "")
                    e.Handled = False
                Else
                    If finaliza Then
                        If gravando Then
                            BotaoInserir()
                        Else
                            BotaoGravar()
                        End If
                    End If
                End If
            End If

            ' F2 opens the NCM picker whether or not the field is already filled.
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("NCM", UcDadosFiscais1.txtNCM, "", True, "", "")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuAdicional_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAdicional.ItemClick
        Try
            TelaEspecial()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the special-register dialog reports success and either no product code is
    ''' loaded or the product reloads; a failed reload, a False dialog result or an exception gives
    ''' False.
    ''' </summary>
    Private Function TelaEspecial() As Boolean
        Dim ret As Boolean = False

        Try

            If FuncoesDados.TelaCadastroEspecial(txtCodigoProduto.Text) Then
                ' With no code there is nothing to reload, so the dialog result alone counts as
                ' success.
                If txtCodigoProduto.Text <> "" Then
                    If SelecionaRegistro(txtCodigoProduto.Text, False) Then
                        ret = True
                    Else
                        ret = False
                    End If
                Else
                    ret = True
                End If
            Else
                ret = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Works like TelaEspecial but for the happy-hour dialog, returning directly from each branch;
    ''' only the exception path reaches the final Return of the initial False.
    ''' </summary>
    Private Function TelaHappyHour() As Boolean
        Dim ret As Boolean = False

        Try

            If FuncoesDados.TelaCadastroHappyHour(txtCodigoProduto.Text) Then
                If txtCodigoProduto.Text <> "" Then
                    If SelecionaRegistro(txtCodigoProduto.Text, False) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret
    End Function

    Private Sub btnMenuOrdenarTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOrdenarTouch.ItemClick
        Try
            TelaOrdenacao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The ordering dialog's result is passed straight back, with the first argument fixed at False
    ''' and web mode passed through; an exception is shown and gives False.
    ''' </summary>
    Private Function TelaOrdenacao() As Boolean
        Dim ret As Boolean = False

        Try

            If FuncoesDados.TelaOrdenacaoProdutos(False, Configuracoes.Config.TemWEB) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ret
    End Function

    Private Sub cbTributoCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTributoCompra.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on the purchase tax combo moves focus to the second plan field.
                LimpaeFoco(txtPlano2, False)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each change to plan 1 empties plan 2, since plan 2 no longer fits a new plan 1. Code that
    ''' fills both can set LimpaPlano2 to False first to spare plan 2 once; it is set back to True
    ''' right after, so the suppression lasts for a single change only.
    ''' </summary>
    Private Sub txtPlano1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged
        Try
            If LimpaPlano2 Then
                FuncoesDados.EmBranco(txtPlano2)
            End If

            LimpaPlano2 = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPromoPercentual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPromoPercentual.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Expand happy hour, focus its checkbox, then collapse happy hour: the panel is
                ' open only while focus moves.
                otlpnlPromocao.Collapsed = False
                FuncoesDados.FrmEvento()
                LimpaeFoco(chkProdutoHappyHour, False)
                FuncoesDados.FrmEvento()
                OutlookPanelHappyHour.Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkNaoVenderAdicional_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkNaoVenderAdicional.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on the last additional-options checkbox carries focus into the pocket text
                ' box, opening the touch panel and closing the pocket panel around the move.
                OutlookPanelTouch.Collapsed = False
                FuncoesDados.FrmEvento()
                FuncoesDados.LimpaeFoco(txtTextoPocket, False)
                FuncoesDados.FrmEvento()
                OutlookPanelPocket.Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the MsgBox style for product confirmations. The "S/N" key of the "Produto" section,
    ''' read with "S" as its default, keeps Yes as the default button. Any other value adds
    ''' DefaultButton2 so No is preselected.
    ''' </summary>
    Private Function MsgDefault() As Integer
        Try
            If ReadConfig("Produto", "S/N", "S", "C:\ms\dravedex\dravedex.ini") = "S" Then
                Return MsgBoxStyle.Question + MsgBoxStyle.YesNo
            Else
                Return MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtUnidadeVenda_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnidadeVenda.KeyDown
        ' Enter opens the unit picker only when the field is empty, F2 always opens it, and
        ' Backspace wipes the whole unit instead of one character.
        If e.KeyCode = Keys.Enter And txtUnidadeVenda.Text = "" Then
            TelaEscolheItem("Unidade", txtUnidadeVenda, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.F2 Then
            TelaEscolheItem("Unidade", txtUnidadeVenda, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            txtUnidadeVenda.Text = ""
        End If
    End Sub

    Private Sub txtUnidadeCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnidadeCompra.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtUnidadeCompra.Text = "" Then
                ' Only the exact text "1" counts here: with a factor of 1 the purchase unit equals
                ' the sale unit, so it is copied rather than asked for. A text such as "1,00"
                ' still opens the picker.
                If txtFator.Text = "1" And txtUnidadeVenda.Text <> "" Then
                    txtUnidadeCompra.Text = txtUnidadeVenda.Text
                    Util.Formulario.evento()
                Else
                    TelaEscolheItem("Unidade", txtUnidadeCompra, "", True, "", "")
                    e.Handled = False
                End If
            End If
            ' e.Handled is left False on every Enter, so the key passes on whether or not the
            ' picker ran.
            e.Handled = False
        ElseIf e.KeyCode = Keys.F2 Then
            TelaEscolheItem("Unidade", txtUnidadeCompra, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            txtUnidadeCompra.Text = ""
        End If
    End Sub

    Private Sub txtQuantidadeMinima_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeMinima.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A blank minimum quantity gets "0". Focus then goes to the maximum sale quantity in
            ' the stock panel, the general panel collapses, and focus ends on the NCM box of the
            ' fiscal data control.
            PreencheComValorPadrao(txtQuantidadeMinima, "0")
            OutlookPanelEstoque.Collapsed = False
            Util.Formulario.evento()
            FuncoesDados.LimpaeFoco(Me.txtQuantidadeMaximaVenda, False)
            Util.Formulario.evento()
            OutlookPanelGeral.Collapsed = True
            UcDadosFiscais1.txtNCM.Focus()
            FuncoesDados.FrmEvento()
            OutlookPanelFiscal.Collapsed = True
            e.Handled = False
        End If
    End Sub

    Private Sub txtLinhaWisr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLinhaWisr.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Enter on this field opens the integration panel, moves focus to the marketing
            ' checkbox, and collapses the delivery panel.
            OutlookPanelIntegracao.Collapsed = False
            Util.Formulario.evento()

            FuncoesDados.LimpaeFoco(Me.chkProdutoMarkentig, False)
            Util.Formulario.evento()
            OutlookPanelEntrega.Collapsed = True
        End If
    End Sub

    Private Sub txtPrecoCompra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecoCompra.TextChanged
        Try
            ' Only a field the user is typing in drives the calculation: setting txtPrecoSaida
            ' from code fires its own TextChanged, but it isn't focused, so the two fields don't
            ' keep recalculating each other.
            If txtPrecoCompra.Focused Then
                CalculaPrecoCustoSaida()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPrecoSaida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecoSaida.TextChanged
        Try
            If txtPrecoSaida.Focused Then
                CalculaPrecoCustoCompra()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unit sale cost = purchase price / factor; for example a purchase price of 12,00 with a
    ''' factor of 12 gives 1,00.
    ''' </summary>
    Private Sub CalculaPrecoCustoSaida()
        Try
            ' The Double quotient is stored as text, so a zero factor gives its not-a-number or
            ' infinity text instead of an exception; both cases are caught below and shown as
            ' zero.
            Dim preco As String = CDbl2(txtPrecoCompra.Text) / CDbl2(txtFator.Text)

            If InStr(preco, "NaN (Não é u", CompareMethod.Binary) > 0 Or preco = "+Infinito" Then
                txtPrecoSaida.Text = FormataPreco(0)
            Else
                txtPrecoSaida.Text = FormataPreco(preco)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Inverse of CalculaPrecoCustoSaida: purchase price = unit cost × factor, so 1,00 with a
    ''' factor of 12 gives 12,00; input that can't be read leaves the field unchanged through the
    ''' empty Catch.
    ''' </summary>
    Private Sub CalculaPrecoCustoCompra()
        Try

            Dim preco As String = FormataPreco(CDbl2(txtPrecoSaida.Text) * CDbl2(txtFator.Text))

            txtPrecoCompra.Text = preco
        Catch

        End Try
    End Sub

    Private Sub txtCstPIS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The PIS calculation fields are set up only after the F2 picker returns, so a CST typed
        ' by hand doesn't change them.
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("CST PIS", UcDadosFiscais1.txtCstPIS, "", True, "", "")
            ' CST 01 or 02 fixes the calculation type at index 1, allows only the percentage rate
            ' and zeroes the value rate.
            If UcDadosFiscais1.txtCstPIS.Text = "01" Or UcDadosFiscais1.txtCstPIS.Text = "02" Then
                UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "1"
                UcDadosFiscais1.cbTipoCalculoPIS.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPer.Enabled = True
                UcDadosFiscais1.txtAliquotaPISValor.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValor.Text = "0,0000"
            ElseIf UcDadosFiscais1.txtCstPIS.Text = "03" Then
                UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "2"
                UcDadosFiscais1.cbTipoCalculoPIS.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValor.Enabled = True
                UcDadosFiscais1.txtAliquotaPISPer.Text = "0,0000"
            ElseIf UcDadosFiscais1.txtCstPIS.Text = "49" Or UcDadosFiscais1.txtCstPIS.Text = "99" Then
                UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoPIS.Enabled = True
                UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValor.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPer.Text = "0,0000"
                UcDadosFiscais1.txtAliquotaPISValor.Text = "0,0000"
            Else
                UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "0"
                UcDadosFiscais1.cbTipoCalculoPIS.Enabled = False
                UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
                UcDadosFiscais1.txtAliquotaPISValor.Enabled = False
                UcDadosFiscais1.cbTipoCalculoPIS.Text = ""
                UcDadosFiscais1.txtAliquotaPISPer.Text = "0,0000"
                UcDadosFiscais1.txtAliquotaPISValor.Text = "0,0000"
            End If
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            UcDadosFiscais1.txtCstPIS.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Incoming PIS is simpler than outgoing: after an F2 pick, any non-empty CST unlocks the
    ''' calculation type at index 0, and an empty one locks it; both entry rates stay disabled
    ''' either way.
    ''' </summary>
    Private Sub txtCSTPISEntrada_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSTPISEntrada.KeyDown
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("CST PIS ENTRADA", txtCSTPISEntrada, "", True, "", "")
            If txtCSTPISEntrada.Text <> "" Then
                cbTipoCalculoPisEntrada.SelectedIndex = "0"
                cbTipoCalculoPisEntrada.Enabled = True
                txtAliquotaPISPerEntrada.Enabled = False
                txtAliquotaPISValorEntrada.Enabled = False
            Else
                cbTipoCalculoPisEntrada.SelectedIndex = "0"
                cbTipoCalculoPisEntrada.Enabled = False
                txtAliquotaPISPerEntrada.Enabled = False
                txtAliquotaPISValorEntrada.Enabled = False
            End If
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            txtCSTPISEntrada.Text = ""
        End If
    End Sub


End Class

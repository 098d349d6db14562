' Partial form class that drives the touch sales screen's average-ticket buttons, register
' closing, menu and function screens, the table map, and the discount and operator-change actions.
' The mode read from the text of FuncoesDados.ComCLS.FrmVenda picks the path: a value containing
' "Balcão" or "Contingência" counts as counter mode, where an open order is judged from the item
' list or counter field; otherwise an open order is judged from txtMesa. Modal screens called
' through FuncoesDados leave their results in shared fields such as ArmazenaCodigoCardapio,
' nFuncaoSelecionada, DescontoNormal and EncerraTelaVendas, so each result must be read right
' after its screen returns. Timer2 is switched off before each modal screen, and its earlier state
' is restored when the action is cancelled or the form stays open.
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form




    '==================================================================================================
    'Void Gerado referente ao projeto no qual foi criado um painel do ticket medio na tela das mesas
    '==================================================================================================

    Private Sub FrmTM()

        ' Holds the SQL text, built for whichever counting mode the configuration selects, and run
        ' once on the local data connection.
        Dim qdr As String
        ' Caption prefix for the count button; it stays "Pessoas" in covers mode and becomes
        ' "Pratos " in product mode.
        Dim label_msg As String = "Pessoas"
        Try

            'Variavel para mostrar o valor do tela do ticket medio
            'Inicio
            If ClassesMisterChefNet.Configuracoes.Config.Config_Controle_Ticket_Medio_Na_Tela = False Then
                ' When the panel is turned off in configuration, both buttons are hidden and no
                ' query runs.
                btnTicketMedio.Visible = False
                btnNPessoas.Visible = False
                Exit Sub
            Else
                btnTicketMedio.Visible = True
                btnNPessoas.Visible = True
            End If
            'Fim
            '==================================================================================================
            'Ao contabilizar o ticket medio por produto, ele passou a contabilizar os dados da tabela Estoque_banco de dados selecionado
            'o código abaixo solicita o ticket medio dos produtos 

            If Not ClassesMisterChefNet.Configuracoes.Config.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                ' Covers mode: the average is the sales of non-composition items on this register
                ' divided by the covers recorded for this register. When no cover rows exist, or
                ' they hold zero people, the divisor is NULL and ISNULL gives 0.
                qdr = "SELECT ISNULL((SELECT SUM([Número Pessoas]) FROM [Caixa Local] Where [Nº Caixa] = " & Util.Numero.banco(ClassesMisterChefNet.Configuracoes.Config.CaixaNumero) & "), 0) 'Pessoas', "
                ' Example: non-composition items totalling 300.00 on this register with 12 covers
                ' recorded give Valor TM 25.00.
                qdr = qdr & "ISNULL(SUM(R.Quantidade * R.[Preço]) / NULLIF((SELECT SUM([Número Pessoas]) FROM [Caixa Local] Where [Nº Caixa] = " & Util.Numero.banco(ClassesMisterChefNet.Configuracoes.Config.CaixaNumero) & "), 0), 0) 'Valor TM' "
                qdr = qdr & "FROM [Produto Local] R "
                ' Only rows with Composição = 0 count toward sales, so composition rows never add
                ' to the numerator.
                qdr = qdr & "WHERE R.[Composição] = 0 And"
                qdr = qdr & "[Nº Caixa] = " & Util.Numero.banco(ClassesMisterChefNet.Configuracoes.Config.CaixaNumero)
            Else
                ' Product mode counts dishes rather than people: the first column becomes the
                ' summed quantity of items whose stock record is flagged for the ticket average.
                label_msg = "Pratos "
                qdr = "SELECT " & vbCrLf
                qdr = qdr & "  Isnull(SUM(P.[Quantidade]),0) 'Pessoas', " & vbCrLf
                ' The numerator is the sales of every non-composition item on the register, not
                ' only the flagged ones, divided by the flagged quantity; the CASE turns a zero
                ' quantity into NULL and ISNULL then yields 0. Example: 200.00 in sales and 8
                ' flagged dishes give 25.00.
                qdr = qdr & "  Isnull((Select SUM(R.[Quantidade] * R.[Preço]) From [Produto Local] R WHERE R.[Composição] = 0 And R.[Nº Caixa]=" & Util.Numero.banco(ClassesMisterChefNet.Configuracoes.Config.CaixaNumero) & ") / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end,0) 'Valor TM' " & vbCrLf
                qdr = qdr & "FROM" & vbCrLf
                qdr = qdr & "    [Produto Local] P" & vbCrLf
                qdr = qdr & "INNER JOIN" & vbCrLf
                ' The stock table is addressed by a four-part name built from the configured
                ' server and database, so the local query needs that server to be reachable.
                qdr = qdr & "    [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                qdr = qdr & "ON" & vbCrLf
                ' The join matches on both product code and store, so an item with no matching
                ' stock row in the same store is left out of the count.
                qdr = qdr & "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                qdr = qdr & "WHERE " & vbCrLf
                qdr = qdr & "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                qdr = qdr & "    P.[Composição] = 0 And" & vbCrLf
                qdr = qdr & "    P.[Nº Caixa] = " & Util.Numero.banco(ClassesMisterChefNet.Configuracoes.Config.CaixaNumero) & vbCrLf
            End If
            'Final da alteração
            '==================================================================================================

            If False = FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, qdr, False, True, "Pessoas", "Valor TM") Then
                ' If the query call fails, both buttons show an error marker and the values are
                ' not updated; the count button reads "Numero Prato" in either mode.
                btnNPessoas.Text = "Numero Prato " & vbCrLf & "ERRO:.."
                btnTicketMedio.Text = "Ticket Medio" & vbCrLf & "ERRO:.."
                Exit Sub
            End If

            ' Retorno1 and Retorno2 hold the two fields requested in the call, in the order they
            ' were named: the count first and the average second.
            btnNPessoas.Text = label_msg & vbCrLf & FuncoesDados.CDbl2(FuncoesDados.ComCLS.Retorno1)
            ' When FrmSize returns True, a shorter caption and an 8-point font are used so the
            ' value fits the button.
            If FrmSize() Then
                btnTicketMedio.Text = "Ticket" & vbCrLf & Util.Numero.moeda(FuncoesDados.ComCLS.Retorno2)
                btnTicketMedio.Font = New Drawing.Font(btnTicketMedio.Font.FontFamily.Name, 8)
            Else
                btnTicketMedio.Text = "Ticket Medio" & vbCrLf & Util.Numero.moeda(FuncoesDados.ComCLS.Retorno2)
            End If
        Catch ex As Exception

        End Try

    End Sub
    '==================================================================================================
    'Ao pressionar o comando CTRL+F com o sistema aberto na tela do caixa será solicitado o fechamento

    Private Sub CaixaFechaCtrlF()

        ' With an open order the register cannot be closed: counter mode checks for items in
        ' lstProduto, other modes check for a nonzero table number.
        Try
            If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") > 0 _
            Or InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") > 0 Then
                If Me.lstProduto.Items.Count > 0 Then
                    MsgBox("Encerre o pedido antes de fechar o caixa !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            Else

                If FuncoesDados.C_dblCampo(Me.txtMesa.Text) > 0 Then
                    MsgBox("Encerre o pedido antes de fechar o caixa !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            End If
            ' The timer state is saved before the form hides, so it can be put back if the closing
            ' screen is cancelled.
            Dim vcombo As Boolean = Me.Timer2.Enabled
            TempoParado = 0
            Me.Timer2.Enabled = False
            ' The form stays hidden while the closing screen runs; a False result shows it again
            ' with the timer restored, and the form is left open.
            Hide()
            If Not FuncoesDados.TelaCaixaFechamento Then
                Show()
                Me.Timer2.Enabled = vcombo
                Exit Sub
            End If
            ' In manual-launch mode the closing flag is set and TipoVenda cleared before FrmClose
            ' runs.
            If TipoVenda = "LancamentoManualTouch" Then
                encerrandoTela = True
                TipoVenda = ""
            End If
            FrmClose(True)
            ' The shared flag is raised after the form closes, for code that reads
            ' FuncoesDados.EncerraTelaVendas.
            FuncoesDados.EncerraTelaVendas = True
        Catch ex As Exception
            ' Any error is shown to the operator, and the form is left in whatever state it had
            ' reached.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnCardapio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCardapio.Click
        ' TelaEvitaErro runs in its own Try, so a failure there does not stop the button's main
        ' action.
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try

            ' BotaoGaveta switches this button's role: when True it opens the cash drawer instead
            ' of the menu.
            If BotaoGaveta = False Then
                TelaCardapioFRM()
            Else
                FuncoesDados.GavetaDinheito(True)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TelaCardapioFRM()

        Try
            ' The menu screen leaves the chosen product code and name in shared fields; an empty
            ' code means nothing was picked.
            FuncoesDados.TelaCardapio(0, "Cardápio", False, False)
            If FuncoesDados.ArmazenaCodigoCardapio <> "" Then
                ' A throwaway button carries the code in Tag and the name in Text, so the chosen
                ' item is sold through VendeItemTouch with quantity 1.
                Dim sbtn As New DevExpress.XtraEditors.SimpleButton
                sbtn.Tag = FuncoesDados.ArmazenaCodigoCardapio
                sbtn.Text = FuncoesDados.ArmazenaProdutoCardapio
                ' blnVendeItemTouch stays False while the sale runs, and DoEvents lets pending
                ' window messages be handled before it is set back to True.
                blnVendeItemTouch = False
                VendeItemTouch(sbtn, lstProduto, 1, False)
                Application.DoEvents()
                blnVendeItemTouch = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnFuncao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnFuncao.Click
        Try
            ' Same two-stage pattern as the menu button: a failure in TelaEvitaErro is ignored,
            ' while a failure in the function flow is shown.
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try

            ChamaTelaFuncao()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ChamaTelaFuncao() As Boolean

        ' The result is True only when a function was chosen, passed the checks below and was run
        ' by AnalisaFuncao.
        ChamaTelaFuncao = False

        Try

            ' The empty first branch means that with the fiscal printer in use but not ready,
            ' outside contingency, the typing check is skipped; otherwise counter and contingency
            ' modes must pass ValidaEmDigitacao.
            If FuncoesDados.ComCLS.UsandoECF And Not FuncoesDados.ECF_OK And Not ModoContingencia Then
            ElseIf InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") <> 0 Then
                If Not ValidaEmDigitacao() Then
                    ChamaTelaFuncao = False
                    Exit Function
                End If
            End If

            ' m_TimerETD keeps the timer state across the function screen so each early exit can
            ' restore it.
            m_TimerETD = Me.Timer2.Enabled
            TempoParado = 0
            Me.Timer2.Enabled = False
            ' The last argument is True only when TipoVenda is empty.
            If Not FuncoesDados.TelaEscolheFuncao(FuncoesDados.ComCLS.FrmVenda, False, TipoVenda = "") Then
                Me.Timer2.Enabled = m_TimerETD
                Exit Function
            End If

            ' With the fiscal printer faulty, no BNF present and outside contingency, only codes
            ' 14, 41, 97, 5 and 2 may run. Example: a selection of "41" converts to 41 and is
            ' allowed, while "7" shows the warning.
            If FuncoesDados.ComCLS.UsandoECF And Not FuncoesDados.ECF_OK And Not FuncoesDados.TemBNF And Not ModoContingencia Then
                If (FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 14 And _
                    FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 41 And _
                    FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 97 And _
                    FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 5 And _
                    FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 2) Then
                    MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                    Me.Timer2.Enabled = m_TimerETD
                    Exit Function
                End If

            Else

                ' Otherwise, while an order is open, each mode allows only its own list of codes,
                ' and any other code asks the operator to finish the order first.
                If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") <> 0 Then
                    ' A nonzero value in txtContadorInteiros marks an open counter order, which
                    ' limits the choice to 17, 13, 19, 20, 21, 5 and 104.
                    If FuncoesDados.C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                        If (FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 17 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 13 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 19 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 20 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 21 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 5 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 104) Then
                            MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Me.Timer2.Enabled = m_TimerETD
                            Exit Function
                        End If
                    End If
                Else
                    ' A nonzero table number marks an open table order, which has a wider list of
                    ' allowed codes, including 16, 24, 26, 28 and 47.
                    If FuncoesDados.C_dblCampo(Me.txtMesa.Text) <> 0 Then
                        If (FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 13 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 16 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 17 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 19 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 20 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 21 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 5 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 24 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 26 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 28 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 47 And _
                            FuncoesDados.C_dblCampo(FuncoesDados.nFuncaoSelecionada) <> 104) Then
                            MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Me.Timer2.Enabled = m_TimerETD
                            Exit Function
                        End If
                    End If
                End If

            End If

            ' AnalisaFuncao runs the chosen code, and its outcome is read back through
            ' FuncoesDados.EncerraTelaVendas.
            AnalisaFuncao()

            ' When the flag is set, the form closes and the flag is cleared so later screens do
            ' not close as well; otherwise the timer state is restored.
            If FuncoesDados.EncerraTelaVendas Then
                FrmClose(True)
                FuncoesDados.EncerraTelaVendas = False
            Else
                Me.Timer2.Enabled = m_TimerETD
            End If

            ChamaTelaFuncao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMapa.Click
        Try
            ' Happy-hour handling runs only when the map returns a nonzero table in
            ' FuncoesDados.RetornoMesaMapa.
            TelaMapa()
            If FuncoesDados.C_dblCampo(FuncoesDados.RetornoMesaMapa) <> 0 Then
                TrataItensHappyHour()
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDesconto.Click
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try

        Try
            ' The discount button acts only in counter mode or when FrmVenda contains
            ' "Contingência Touch", which is narrower than the "Contingência" match used
            ' elsewhere.
            If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência Touch") <> 0 Then
                FrmDesconto(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' With emProduto False the discount selection screen is opened; with True the screen is
    ''' skipped and combo discounts are recalculated from current values. TelaPagamento True skips
    ''' everything and returns False.
    ''' </summary>
    Public Function FrmDesconto(ByVal emProduto As Boolean, _
                                Optional ByVal TelaPagamento As Boolean = False) As Boolean
        ' escolheu is read after the selection screen returns; when it is True, the branch below
        ' removes the screen discount instead of applying one.
        Dim escolheu As Boolean = False

        Dim StrTot As String
        Dim i As Int32

        FrmDesconto = False

        Try
            If TelaPagamento = False Then

                If emProduto = False Then
                    If FuncoesDados.TelaEscolheDesconto(txtTotal.Text, False, escolheu) = False Then
                        FrmDesconto = False
                        Exit Function
                    End If
                    ' The removal path zeroes the screen discount counters, recalculates combos,
                    ' sets the discount field to zero, rebuilds the total and marks each item row
                    ' as combo-cancelled. It then returns False without writing to the database.
                    If escolheu Then
                        FuncoesDados.Touch_Pode_Cancelar_Desconto = False
                        arzCancelouUltimo = True
                        Me.contadorDescontoTelaDeDesconto = 0
                        Me.valorDescontoTelaDeDesconto = 0
                        ' Card sales that charge consumption skip the combo calculation.
                        If UCase(FuncoesDados.ComCLS.FrmVenda) = UCase("Cartão") And ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cobrar_Consumacao = True Then
                        Else
                            FuncoesDados.CalculaDescontoCombo(Me.comboDesconto, Me.lstProduto, Me.contadorDescontoTelaDeDesconto, Me.valorDescontoTelaDeDesconto, Me.contadorDescontoProdutoCombo, Me.valorDescontoProdutoCombo, Me.lblDesconto, Me.txtDesconto, CDec(Me.txtTotal.Text), Me.GuidVendaGravar)
                        End If
                        Me.lblDesconto.Text = "Desconto:"

                        txtDesconto.Text = FuncoesDados.FormataPreco(CStr(0))
                        ' Total = subtotal2 when positive, else subtotal, + service − discount.
                        ' Example: 100.00 + 10.00 − 0 = 110.00.
                        txtTotal.Text = FuncoesDados.FormataPreco(IIf(FuncoesDados.C_dblCampo(txtSubtotal2.Text) > 0, FuncoesDados.C_decCampo(txtSubtotal2.Text), FuncoesDados.C_decCampo(txtSubtotal.Text)) + FuncoesDados.C_decCampo(txtServico.Text) - FuncoesDados.C_decCampo(txtDesconto.Text))
                        For i = 0 To lstProduto.Items.Count - 1
                            ' Rows whose first column starts with "---" or ">" are left untouched.
                            If lstProduto.Items(i).SubItems(0).Text.StartsWith("---") = False And lstProduto.Items(i).SubItems(0).Text.StartsWith(">") = False Then
                                lstProduto.Items(i).SubItems(ClassesMisterChefNet.ColunasLista.Col_ComboCancelado).Text = True
                            End If
                        Next
                        FuncoesDados.FrmEvento()
                        Exit Function
                    Else
                        ' StrTot is the base amount handed to ValidaTipoDesconto, and by default
                        ' it is the full total.
                        StrTot = txtTotal.Text


                        'Desconta somente do subtotal
                        '--------------------------------------------------------------------------
                        If FuncoesDados.ComCLS.CodigoDesconto = "X1" And ClassesMisterChefNet.Configuracoes.Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal = True Then
                            ' For code X1 with the subtotal-only setting, the service amount minus
                            ' the fractional surcharge is taken off the base. Example: total
                            ' 110.00, service 10.00 and surcharge 0 give a base of 100.00.
                            StrTot = FuncoesDados.C_decCampo(txtTotal.Text) - (FuncoesDados.C_decCampo(txtServico.Text) - FuncoesDados.ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString))
                        End If
                        '--------------------------------------------------------------------------

                        If FuncoesDados.ValidaTipoDesconto(txtMesa.Text, StrTot) = False Then
                            FrmDesconto = False
                            Exit Function
                        End If

                        ' A discount of zero or less from the validation leaves without applying
                        ' anything.
                        If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.DescontoNormal) <= 0 Then
                            FrmDesconto = False
                            Exit Function
                        End If
                        Me.contadorDescontoTelaDeDesconto = 1
                        Me.valorDescontoTelaDeDesconto = FuncoesDados.ComCLS.DescontoNormal
                        FuncoesDados.Touch_Pode_Cancelar_Desconto = True
                        arzCancelouUltimo = False
                        '----------------------------------------------------------------------------
                        If UCase(FuncoesDados.ComCLS.FrmVenda) = UCase("Cartão") And ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cobrar_Consumacao = True Then
                        Else
                            FuncoesDados.CalculaDescontoCombo(Me.comboDesconto, Me.lstProduto, Me.contadorDescontoTelaDeDesconto, Me.valorDescontoTelaDeDesconto, Me.contadorDescontoProdutoCombo, Me.valorDescontoProdutoCombo, Me.lblDesconto, Me.txtDesconto, CDec(Me.txtTotal.Text), Me.GuidVendaGravar)
                        End If
                        '----------------------------------------------------------------------------
                        If Me.comboDesconto.Resumo.ValorCombos + Me.valorDescontoTelaDeDesconto + Me.valorDescontoProdutoCombo >= Util.Conversoes.Converters.C_decCampo(Me.txtSubtotal.Text) Then
                            ' The combo, screen and product-combo discounts together may not reach
                            ' the subtotal. Example: a subtotal of 50.00 with discounts of 30.00
                            ' and 20.00 is refused.
                            MsgBox("Desconto não permitido pois é maior ou igual ao subtotal da conta !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Exit Function
                        End If

                        If UCase(FuncoesDados.ComCLS.FrmVenda) = UCase("Cartão") And ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cobrar_Consumacao = True Then
                            ' In card consumption mode the combo calculation did not run, so the
                            ' discount field is filled here directly from DescontoNormal.
                            txtDesconto.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(FuncoesDados.ComCLS.DescontoNormal))
                        End If
                    End If

                Else

                    If UCase(FuncoesDados.ComCLS.FrmVenda) = UCase("Cartão") And ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cobrar_Consumacao = True Then
                    Else

                        FuncoesDados.CalculaDescontoCombo(Me.comboDesconto, Me.lstProduto, Me.contadorDescontoTelaDeDesconto, Me.valorDescontoTelaDeDesconto, Me.contadorDescontoProdutoCombo, Me.valorDescontoProdutoCombo, Me.lblDesconto, Me.txtDesconto, CDec(Me.txtTotal.Text), Me.GuidVendaGravar)
                    End If
                    ' On the product path only DescontoNormal is compared with the subtotal; combo
                    ' amounts are not added.
                    If Util.Conversoes.Converters.C_dblCampo(FuncoesDados.ComCLS.DescontoNormal) >= Util.Conversoes.Converters.C_dblCampo(Me.txtSubtotal.Text) Then
                        MsgBox("Desconto não permitido pois é maior ou igual ao subtotal da conta !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                End If
                FuncoesDados.FrmEvento()

                ' The discount is saved for the table number using the operator, reason, client
                ' and validator details that the discount screens left in ComCLS; a failed save
                ' returns False.
                If FuncoesDados.ComCLS.AtualizaDesconto(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                           txtMesa.Text, FuncoesDados.ComCLS.OperadorDesconto, _
                                           FuncoesDados.ComCLS.ExpliqueDescontoImprimir, _
                                           FuncoesDados.ComCLS.ClienteDesconto, _
                                           FuncoesDados.ComCLS.lojaClienteDesconto, _
                                           valorDescontoTelaDeDesconto, _
                                           FuncoesDados.ComCLS.ValidadorDesconto, _
                                           FuncoesDados.ComCLS.DescontoCombo, FuncoesDados.ComCLS.DescontoTrocaFidelidade) = False Then
                    FrmDesconto = False
                    Exit Function
                End If


                If emProduto = False Then


                    ' On the screen path the total uses Subtotal2 when it is positive, otherwise
                    ' the subtotal; the product path always uses the subtotal.
                    If (FuncoesDados.C_dblCampo(txtSubtotal2.Text) > 0) Then
                        txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtSubtotal2.Text) + FuncoesDados.C_decCampo(txtServico.Text) - FuncoesDados.C_decCampo(txtDesconto.Text))
                    Else
                        txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtSubtotal.Text) + FuncoesDados.C_decCampo(txtServico.Text) - FuncoesDados.C_decCampo(txtDesconto.Text))
                    End If

                Else

                    txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtSubtotal.Text) + FuncoesDados.C_decCampo(txtServico.Text) - FuncoesDados.C_decCampo(txtDesconto.Text))

                End If

                FuncoesDados.FrmEvento()
                ' True is returned only after the discount has been saved and the total rebuilt.
                FrmDesconto = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function TiraDesconto(Optional ByVal pFlagZeraDesconto As Boolean = True) As Boolean

        TiraDesconto = False


        Try

            ' When there is no discount, the function returns True and changes nothing.
            If FuncoesDados.C_dblCampo(txtDesconto.Text) <= 0 Then
                TiraDesconto = True
                Exit Function
            End If
            If pFlagZeraDesconto Then
                ' With the flag set, the discount field is reset to the screen discount value
                ' alone, dropping any other part shown there.
                txtDesconto.Text = FuncoesDados.FormataPreco(CStr(valorDescontoTelaDeDesconto))
            End If

            ' This total leaves out the service amount. Example: subtotal 80.00 and discount 5.00
            ' give 75.00.
            txtTotal.Text = FuncoesDados.FormataPreco(CStr(FuncoesDados.C_dblCampo(txtSubtotal.Text) - FuncoesDados.C_dblCampo(txtDesconto.Text)))
            TiraDesconto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMudaOperador_FechaConta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMudaOperador_FechaConta.Click
        Try
            ' AllowClose stays False while this handler runs and is set back in Finally, even
            ' after an early exit or an error.
            AllowClose = False

            ' Table modes must pass the fidelity exchange check for the current sale before the
            ' account check opens; counter modes change operator only after ValidaEmDigitacao
            ' passes.
            If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0 And _
            InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0 Then
                '----------------------------
                'COMANDA FIDELIDADE - INICIO
                If FidelidadeWeb.ValidarTrocaFidelidade(GuidVendaGravar) = False Then
                    Exit Sub
                End If
                'COMANDA FIDELIDADE - FIM
                '-------------------------------------------
                FrmConferencia()
            Else
                If ValidaEmDigitacao() Then
                    TrocaUsuario()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally restores AllowClose on every path out of the handler.
            AllowClose = True
        End Try

    End Sub

End Class

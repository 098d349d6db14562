' Runs the entrance card form's operations: printing the list of generated cards, posting prepaid
' customer credit, checking a selected card's available balance, and settling every unblocked card
' in the grid through FRM_Pagamento. The credit and balance operations need SelectRow to succeed
' before they use arzCartao, arzCliente and arzLojaCliente. Credit posting and bulk settlement
' share state through ComCLS.FrmVenda, ModuloClienteCodigo, ModuloClienteLoja and the reused
' _frmPagamento instance. Both end by reloading the grid with GridLoad, recomputing totals with
' FrmTotaliza and refocusing txtDigiteAqui. While bulk settlement runs btnFim is disabled, and the
' Closing handler refuses to close the form whenever btnFim is disabled.
Imports RenbeTia
Imports ClassesMisterChefNet.Configuracoes
Imports System.Threading
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports TalraRel.FuncoesDados

Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints generated cards through ComCLS.PrintCartoesGerados. Every normal exit clears and
    ''' refocuses txtDigiteAqui, and any exception is shown in a message box.
    ''' </summary>
    Private Sub ImprimeLista()
        Try


            Dim IntUser As Integer = 0

            ' IntUser becomes 1 only when both configuration flags are on and the user answers
            ' Yes. Cancel leaves before printing, and No prints with IntUser still 0.
            If Config_Cartao_Cadastro_Portaria = True And Config_Cartao_Necessario_Gerar_Cartoes = True Then
                Dim intImpressora As Integer = MsgBox("Imprimir apenas cartões registrados na portaria ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, Config.paf_nome)
                If intImpressora = vbCancel Then
                    LimpaeFoco(Me.txtDigiteAqui, False)
                    Exit Sub
                ElseIf intImpressora = vbYes Then
                    IntUser = 1
                End If
            End If

            If ComCLS.PrintCartoesGerados(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", ComCLS.FrmVenda, IntUser) = False Then
                LimpaeFoco(Me.txtDigiteAqui, False)
                Exit Sub
            End If
            LimpaeFoco(Me.txtDigiteAqui, False)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes totals on each tick. Any exception is discarded, so a failed recalculation ends
    ''' the tick silently.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try

            Me.FrmTotaliza()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is allowed only while btnFim is enabled, so the form cannot close during
    ''' ProdutoRecebe's loop. An allowed close stops Timer1 first, so FrmTotaliza no longer fires.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If Me.btnFim.Enabled = True Then
                Me.Timer1.Enabled = False
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLancaCredito_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLancaCredito.ItemClick

        Me.CreditoPrepago()

    End Sub
    ''' <summary>
    ''' Posts credit to the selected card's customer through the payment form, then reloads the grid
    ''' on that card. It returns True only if every step succeeds and the refresh works.
    ''' </summary>
    Private Function CreditoPrepago() As Boolean

        Try

            If Me.SelectRow = False Then Return False

            ' A user without the access right must pass TelaPassword. A failed prompt aborts
            ' before any data is read.
            If Not ComCLS.ChecaDireitoAcesso("LANÇAR CRÉDITO CLIENTE", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                Dim resp As Boolean = False
                If Not TelaPassword(resp, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True) Then Return False
            End If

            ModuloClienteCodigo = Me.arzCliente
            ModuloClienteLoja = Me.arzLojaCliente

            ' Reads the customer's current account balance with the stored procedure into
            ' ArrayFiado(1).Saldo. If the lookup fails, no credit is posted.
            If ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & FuncoesDados.crtNumero(ModuloClienteCodigo) & "," & FuncoesDados.crtNumero(ModuloClienteLoja) & "", False, True) = True Then
                ArrayFiado(1).Saldo = ComCLS.Retorno1
            Else
                Return False
            End If


            ' The screen is saved before the payment dialog and restored after it by
            ' VoltaTelaOriginal. A failure at either point ends the function.
            If ArmazenaTelaOriginal() = False Then Exit Function

            ComCLS.FrmVenda = "Crédito"
            ArmazenaTextoMesa = "Crédito Cliente: " & FuncoesDados.ModuloClienteCodigo
            ' A disposed FRM_Pagamento instance is dropped so a new one is created. Otherwise the
            ' existing instance is reused.
            If Not _frmPagamento Is Nothing Then
                If _frmPagamento.IsDisposed Then
                    _frmPagamento.Hide()
                    _frmPagamento = Nothing
                End If
            End If
            If _frmPagamento Is Nothing Then _frmPagamento = New FRM_Pagamento

            _frmPagamento.FrmLoad()


            ' Zero people, no card number, zero amounts and a fresh Guid make the payment form
            ' start a new credit sale instead of carrying values from an earlier one.
            _frmPagamento.nPessoasCartao = 0

            _frmPagamento.arzNumero = ""

            _frmPagamento.txtSubtotal.Text = FormataPreco(0)
            _frmPagamento.txtServico.Text = FormataPreco(0)
            _frmPagamento.txtDesconto.Text = FormataPreco(0)
            _frmPagamento.txtTotal.Text = FormataPreco(0)

            _frmPagamento.GuidVendaGravar = Guid.NewGuid

            _frmPagamento.ShowDialog()

            If VoltaTelaOriginal() = False Then Exit Function



            ' The first search criterion is selected and the card number is put back in the search
            ' box so that GridLoad reloads the card just credited.
            Me.cboCriterioBusca.SelectedIndex = 0
            'Carrega BD CArtao
            Me.txtDigiteAqui.Text = Me.arzCartao
            If Me.GridLoad(False) = False Then
                Return False
            Else
                If Me.FrmTotaliza() = False Then
                    Return False
                End If
            End If
            LimpaeFoco(Me.txtDigiteAqui, False)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function
    Private Sub btnMenuConsultaSaldo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaSaldo.ItemClick
        Try

            ConsultaPrepago()


        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Shows the available balance of the selected card. It returns the result of
    ''' ComCLS.ConsultaSaldoDisponivel, or the default False when there is no selection or an
    ''' exception occurs.
    ''' </summary>
    Private Function ConsultaPrepago() As Boolean


        Try

            If Me.SelectRow = False Then
                MsgBox("Escolha um cartão para consultar o saldo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If


            Dim objcombo As New Combo

            ' Combo discounts are rebuilt for the card unless consumption charging is on and the
            ' sale type is "CARTAO". In that case ComCLS.DescontoCombo keeps its previous value.
            If Config_Cartao_Cobrar_Consumacao = True And ComCLS.FrmVenda = "CARTAO" Then

            Else
                objcombo.MontarComboBanco(Config.ConexaoDados, Me.arzCartao, ComCLS.ConfigLojaPadrao)
                ComCLS.DescontoCombo = objcombo.Resumo.ValorCombos
            End If


            If ComCLS.ConsultaSaldoDisponivel(Me.arzCartao, 0, Me.arzCliente, Me.arzLojaCliente, True, False, True, Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config_Vendas_Valor_Servico, Config_Vendas_Cobrar_Servico) = True Then
                ConsultaPrepago = True
            Else
                ConsultaPrepago = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMenuAbaterProdutoCartao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAbaterProdutoCartao.ItemClick
        Try

            ProdutoRecebe()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Settles every unblocked card in the grid, one after another. Each card is reserved with
    ''' ValidaStatusNumero, totalled, paid through FRM_Pagamento and then released with
    ''' StatusNumeroDelete.
    ''' </summary>
    Private Function ProdutoRecebe() As Boolean
        Dim a As Integer
        Dim ArrCartao As String

        ' The menu button is passed to BloqueiaMenu through a local and then written back to the
        ' field. The Finally block does the same with DesbloqueiaMenu.
        Dim ObjBtnMenuAbaterProdutoCartao As BarButtonItem = btnMenuAbaterProdutoCartao

        Try

            If Me.GridView2.DataRowCount <= 0 Then
                MsgBox("Escolha algum cartao !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            Me.Cursor = Cursors.WaitCursor
            FuncoesDados.BloqueiaMenu(ObjBtnMenuAbaterProdutoCartao)
            btnMenuAbaterProdutoCartao = ObjBtnMenuAbaterProdutoCartao

            Me.progressBarControl3.Position = 0
            Me.btnMenuOperacoes.Enabled = False
            Me.btnFim.Enabled = False

            Me.GbAguarde.Text = " Aguarde..."
            Me.GbAguarde.Visible = True

            For a = 0 To Me.GridView2.DataRowCount - 1

                ' Blocked rows are skipped completely, including the field reset and the progress
                ' update.
                If Me.GridView2.GetRowCellValue(a, "Bloqueado") = False Then


                    Me.GbAguarde.Text = " Aguarde...Recebendo Cartao: " & Me.GridView2.GetRowCellDisplayText(a, "Cartão")
                    FrmEvento() 'TI-8673

                    'Verifica se esta sendo usado na outra maquina
                    If ComCLS.ValidaStatusNumero(Config.ConexaoDados, Me.GridView2.GetRowCellDisplayText(a, "Cartão"), Config.TerminalNumero, ComCLS.FrmVenda, False, False) = False Then
                        MsgBox("O cartao : " & Me.GridView2.GetRowCellDisplayText(a, "Cartão") & " esta sendo usado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Else

                        ' Rows without a customer code or store are not settled, but the card is
                        ' still released below.
                        If Me.GridView2.GetRowCellDisplayText(a, "Código Cliente") = "" Or Me.GridView2.GetRowCellDisplayText(a, "Loja Cliente") = "" Then
                        Else
                            'Verifica cartões comprados
                            Dim rx As Double = CDbl2(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, Me.GridView2.GetRowCellDisplayText(a, "Cartão")))
                            ' The card is settled only when the counter value is above zero or the
                            ' clean-on-abatement setting is on.
                            If rx <= 0 And Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago = False Then
                            Else

                                ModuloClienteCodigo = Me.GridView2.GetRowCellDisplayText(a, "Código Cliente")
                                ModuloClienteLoja = Me.GridView2.GetRowCellDisplayText(a, "Loja Cliente")
                                ArrCartao = Me.GridView2.GetRowCellDisplayText(a, "Cartão")

                                ' PropertyCalculaNumero fills this form's total boxes for the
                                ' card. If it fails, the card is released and the whole run stops,
                                ' so later cards stay unsettled.
                                If PropertyCalculaNumero(ArrCartao, Me.txtSubtotal, Me.txtServico, Me.txtDesconto, Me.txtTotal, Me.txtNumeroItens, ComCLS.FrmVenda, Me.txtTaxaEntrega, 0, 0, 0, 0, False, 0) = False Then
                                    MsgBox("Erro ao calcular o total do cartao: " & Me.GridView2.GetRowCellDisplayText(a, "Cartão"), MsgBoxStyle.Critical, Config.paf_nome)
                                    ComCLS.StatusNumeroDelete(Config.ConexaoDados, Me.GridView2.GetRowCellDisplayText(a, "Cartão"), Config.TerminalNumero, ComCLS.FrmVenda, False, False)
                                    Exit Function
                                End If

                                ArmazenaTextoMesa = ComCLS.FrmVenda & ": " & Me.GridView2.GetRowCellDisplayText(a, "Cartão")

                                If _frmPagamento Is Nothing Then _frmPagamento = New FRM_Pagamento

                                _frmPagamento.FrmLoad()


                                _frmPagamento.nPessoasCartao = 1

                                _frmPagamento.arzNumero = Me.GridView2.GetRowCellDisplayText(a, "Cartão")

                                _frmPagamento.txtSubtotal.Text = FormataPreco(FuncoesDados.CDbl2(Me.txtSubtotal.Text) + ValorComplementoConsumo)

                                ' With both flags on, the service charge is worked out on subtotal
                                ' plus complement. For example, subtotal 80, complement 20 and
                                ' service value 0.1 give a service of 10.
                                If Config_Cartao_Cobrar_Consumacao = True And Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True Then
                                    _frmPagamento.txtServico.Text = FormataPreco(FuncoesDados.CDbl2(FuncoesDados.CDbl2(Me.txtSubtotal.Text) + FuncoesDados.CDbl2(ValorComplementoConsumo)) * FuncoesDados.CDbl2(Config_Vendas_Valor_Servico))
                                Else
                                    'NAOOO APAGA MAIS ISSO:
                                    _frmPagamento.txtServico.Text = Me.txtServico.Text
                                End If

                                _frmPagamento.txtDesconto.Text = Me.txtDesconto.Text

                                ' Total is subtotal minus discount plus service plus complement.
                                ' With the numbers above and a discount of 5, that is 80 − 5 + 10
                                ' + 20 = 105.
                                _frmPagamento.txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.CDbl2(Me.txtSubtotal.Text) - FuncoesDados.CDbl2(Me.txtDesconto.text) + FuncoesDados.CDbl2(_frmPagamento.txtServico.text) + ValorComplementoConsumo)

                                ' A positive total is placed in txtAssinada, and a zero or
                                ' negative total in txtDinheiro.
                                If FuncoesDados.CDbl2(_frmPagamento.txtTotal.Text) > 0 Then
                                    _frmPagamento.txtAssinada.Text = _frmPagamento.txtTotal.Text
                                Else
                                    _frmPagamento.txtDinheiro.Text = _frmPagamento.txtTotal.Text
                                End If

                                ' Printing is requested only when ECF is in use and the total is
                                ' above zero.
                                If ComCLS.UsandoECF = False Then
                                    _frmPagamento.arzImprime = False
                                ElseIf FuncoesDados.CDbl2(_frmPagamento.txtTotal.Text) > 0 Then
                                    _frmPagamento.arzImprime = True
                                Else
                                    _frmPagamento.arzImprime = False
                                End If

                                Dim GuidVenda = (ComCLS.GetGuidVenda(FuncoesDados.C_dblCampo(Me.GridView2.GetRowCellDisplayText(a, "Cartão")))).ToString

                                _frmPagamento.FinallyPagamento(Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago, Nothing, False, GuidVenda, True, False)

                                ' PedidoRecebidoOk is checked after FinallyPagamento. If it is
                                ' False, the card is released and the run stops.
                                If PedidoRecebidoOk = False Then
                                    MsgBox("Erro ao efetuar baixa do cartao: " & Me.GridView2.GetRowCellDisplayText(a, "Cartão"), MsgBoxStyle.Critical, Config.paf_nome)
                                    ComCLS.StatusNumeroDelete(Config.ConexaoDados, Me.GridView2.GetRowCellDisplayText(a, "Cartão"), Config.TerminalNumero, ComCLS.FrmVenda, False, False)
                                    Exit Function
                                End If

                            End If

                        End If

                        'Libera Cartao do Outro Terminal
                        ComCLS.StatusNumeroDelete(Config.ConexaoDados, Me.GridView2.GetRowCellDisplayText(a, "Cartão"), Config.TerminalNumero, ComCLS.FrmVenda, False, False)

                    End If


                    ' The total boxes are reset to zero so that the next card's calculation does
                    ' not start from this card's values.
                    CampoErase()

                    Try
                        ' Progress is the share of rows visited. For example, the second of 4 rows
                        ' gives (1 + 1) / 4 * 100 = 50. Errors while updating progress are
                        ' ignored.
                        Me.progressBarControl3.Position = (((a + 1) / Me.GridView2.DataRowCount) * 100)
                        FuncoesDados.FrmEvento() 'TI-8673
                    Catch EX As Exception

                    End Try

                End If

            Next

            If Me.GridLoad(False) = False Then
                Return False
            Else
                If Me.FrmTotaliza() = False Then
                    Return False
                End If
            End If
            LimpaeFoco(Me.txtDigiteAqui, False)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally

            ' This runs on every exit, including the early Exit Function paths. It hides the wait
            ' panel, re-enables the buttons, unlocks the menu item with Ctrl+P and restores the
            ' cursor.
            Me.GbAguarde.Visible = False
            Me.btnMenuOperacoes.Enabled = True
            Me.btnFim.Enabled = True


            FuncoesDados.DesbloqueiaMenu(ObjBtnMenuAbaterProdutoCartao, Shortcut.CtrlP)
            btnMenuAbaterProdutoCartao = ObjBtnMenuAbaterProdutoCartao
            Me.Cursor = Cursors.Default

        End Try

    End Function
    ''' <summary>
    ''' Assigning the integer 0 to each Text property converts it to the string "0".
    ''' </summary>
    Private Sub CampoErase()
        Try
            Me.txtSubtotal.Text = 0
            Me.txtServico.Text = 0
            Me.txtDesconto.Text = 0
            Me.txtTotal.Text = 0
            Me.txtNumeroItens.Text = 0
            Me.txtTaxaEntrega.Text = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuProcurarCartoesPagos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcurarCartoesPagos.ItemClick

    End Sub

    ''' <summary>
    ''' If an earlier handler has already cancelled the close, FormAberto stays True.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.Cancel Then Exit Sub
        Me.FormAberto = False
    End Sub
End Class

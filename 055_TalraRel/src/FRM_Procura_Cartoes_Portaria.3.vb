' Adds the form's close guard and three card actions: posting a customer credit through FRM1,
' checking a selected card's available balance, and settling every unblocked card listed in
' GridView2. CreditoPrepago and ConsultaPrepago act on the card, customer and store that SelectRow
' leaves in arzCartao, arzCliente and arzLojaCliente. ProdutoRecebe reads each grid row itself.
' Both payment paths pass data to FRM1 through ModuloClienteCodigo, ModuloClienteLoja,
' ArmazenaTextoMesa and UsarCLS.FrmVenda before opening or calling it. ProdutoRecebe disables
' PbMenuFim for the whole batch, and the Closing handler reads that flag to refuse closing
' meanwhile.
Imports Stimulsoft.Report
Imports SelleRioNet.Diversos
Imports Xceed.Chart.Core
Imports Xceed.Chart.GraphicsLayer
Imports SelleRioNet.Util
Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variáveis Públicas"

#End Region

#Region "Botões do Teclado"
    ''' <summary>
    ''' A close is cancelled while PbMenuFim is disabled, which ProdutoRecebe does during its loop.
    ''' Timer1 is stopped only when the close goes ahead.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PbMenuFim.Enabled Then
                Timer1.Enabled = False
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here; CreditoPrepago reports its own with MsgBox.
    ''' </summary>
    Private Sub PbMenuLancaCredito_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLancaCredito.Click
        Try
            CreditoPrepago()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failed step: no selected row, no access, no balance read, screen
    ''' not stored or restored, or grid reload failing. It returns True only after FRM1 closes and
    ''' the grid is refreshed.
    ''' </summary>
    Private Function CreditoPrepago() As Boolean
        CreditoPrepago = False
        Try
            If SelectRow() = False Then
                CreditoPrepago = False
                Exit Function
            End If

            ' Thanks to OrElse, the password screen appears only when the user lacks the right;
            ' the credit is refused only when both fail.
            If (UsarCLS.ChecaDireitoAcesso("LANÇAR CRÉDITO CLIENTE", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) OrElse TelaPassword(False, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True)) = False Then
                CreditoPrepago = False
                Exit Function
            End If

            ModuloClienteCodigo = arzCliente
            ModuloClienteLoja = arzLojaCliente
            ' On success Retorno1 holds the "Saldo Atual" value for this customer and store,
            ' copied into ArrayFiado(1).Saldo.
            If UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & crtNumero(ModuloClienteCodigo) & "," & crtNumero(ModuloClienteLoja), False) = True Then
                ArrayFiado(1).Saldo = UsarCLS.Retorno1
            Else
                CreditoPrepago = False : Exit Function
            End If

            ' ArmazenaTelaOriginal and VoltaTelaOriginal bracket the modal FRM1 dialog; a failed
            ' store aborts before FRM1 is touched.
            If ArmazenaTelaOriginal() = False Then
                Return False : Exit Function
            End If

            ' FrmVenda and ArmazenaTextoMesa are set before FrmLoad and ShowDialog so FRM1 reads
            ' them in credit mode.
            UsarCLS.FrmVenda = "Crédito"
            ArmazenaTextoMesa = "Crédito Cliente: " & ModuloClienteCodigo
            FRM1.FrmLoad()
            ' Zero people, an empty number and all totals at zero, so the amount is entered in
            ' FRM1 itself.
            FRM1.nPessoasCartao = 0
            FRM1.arzNumero = ""
            FRM1.txtSubtotal.Text = FormataPreco(0)
            FRM1.txtServico.Text = FormataPreco(0)
            FRM1.txtDesconto.Text = FormataPreco(0)
            FRM1.txtTotal.Text = FormataPreco(0)
            FRM1.ShowDialog()

            If VoltaTelaOriginal() = False Then
                Return False : Exit Function
            End If

            ' Criterion 0 with the card number reloads the grid on the same card, then totals are
            ' recomputed.
            cbCriterioBusca.SelectedIndex = 0
            txtDigiteAqui.Text = arzCartao
            If GridLoad(False) = False Then Return False : Exit Function
            If FrmTotaliza() = False Then Return False : Exit Function
            LimpaeFoco(txtDigiteAqui, False)
            CreditoPrepago = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuConsultaSaldo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConsultaSaldo.Click
        Try
            ConsultaPrepago()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When no row is selected the user is asked to pick a card. Otherwise the result is whatever
    ''' ConsultaSaldoDisponivel returns.
    ''' </summary>
    Private Function ConsultaPrepago() As Boolean
        ConsultaPrepago = False
        Try
            If SelectRow() = False Then
                MsgBox("Escolha um cartão para consultar o saldo !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.ConsultaSaldoDisponivel(arzCartao, 0, arzCliente, arzLojaCliente, True, False, True, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.Config_Vendas_Valor_Servico, UsarCLS.Config_Vendas_Cobrar_Servico) = True Then
                Return True : Exit Function
            End If


            ConsultaPrepago = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuAbaterProdutoCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAbaterProdutoCartao.Click
        Try
            ProdutoRecebe()

        Catch ex As Exception

        End Try
    End Sub

    Private Function ProdutoRecebe() As Boolean
        ProdutoRecebe = False
        Try
            Dim b As Integer
            ' This Exit Function is still inside the Try, so the Finally block below also runs.
            If GridView2.DataRowCount <= 0 Then
                MsgBox("Escolha algum cartao !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Locks the UI for the batch. Disabling PbMenuFim also makes the Closing handler
            ' cancel closes until Finally re-enables it.
            Me.Cursor = Cursors.WaitCursor
            BloqueiaMenu(PbMenuAbaterProdutoCartao)
            progressBarControl3.Position = 0
            PbMenuOperacoes.Enabled = False
            PbMenuFim.Enabled = False
            GbAguarde.Text = " Aguarde..."
            GbAguarde.Visible = True

            For b = 0 To GridView2.DataRowCount - 1
                ' Blocked rows are skipped entirely, including the progress update.
                If GridView2.GetRowCellValue(b, "Bloqueado") = False Then
                    GbAguarde.Text = " Aguarde...Recebendo Cartao: " & GridView2.GetRowCellDisplayText(b, "Cartão")
                    FrmEvento()
                    ' A False result means the card is in use, so it is skipped with a message.
                    ' After a True result, every path releases the card with StatusNumeroDelete,
                    ' including both error exits.
                    If UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(b, "Cartão"), UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False, False) = False Then
                        MsgBox("O cartao : " & GridView2.GetRowCellDisplayText(b, "Cartão") & " esta sendo usado !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        ' Rows missing customer code or store are not settled but still get
                        ' released below.
                        If GridView2.GetRowCellDisplayText(b, "Código Cliente") = "" Or GridView2.GetRowCellDisplayText(b, "Loja Cliente") = "" Then
                        ElseIf CDbl2(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(b, "Cartão"))) <= 0 And UsarCLS.Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago = False Then
                            ' nada para fazer.. quando chegar a zero na consumação e não limpar o cadastro
                        Else
                            ModuloClienteCodigo = GridView2.GetRowCellDisplayText(b, "Código Cliente")
                            ModuloClienteLoja = GridView2.GetRowCellDisplayText(b, "Loja Cliente")
                            ' Fills this form's total boxes for the card. A failure stops the
                            ' whole batch, leaving later rows unprocessed.
                            If PropertyCalculaNumero(GridView2.GetRowCellDisplayText(b, "Cartão"), txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                                MsgBox("Erro ao calcular o total do cartao: " & GridView2.GetRowCellDisplayText(b, "Cartão"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, UsarCLS.paf_nome)
                                UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(b, "Cartão"), UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
                                Exit Function
                            End If

                            ArmazenaTextoMesa = UsarCLS.FrmVenda & ": " & GridView2.GetRowCellDisplayText(b, "Cartão")
                            FRM1.FrmLoad()
                            FRM1.nPessoasCartao = 1
                            FRM1.arzNumero = GridView2.GetRowCellDisplayText(b, "Cartão")
                            ' The complement is added on top of the card subtotal, e.g. 40.00 +
                            ' 10.00 gives 50.00 in FRM1.
                            FRM1.txtSubtotal.Text = FormataPreco(CDbl2(txtSubtotal.Text) + ValorComplementoConsumo)
                            '' se cobrar consumacao minima e servico sobre ela
                            If UsarCLS.Config_Cartao_Cobrar_Consumacao And UsarCLS.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True Then
                                '20190204 depois de cobrar consumacao minima, cobra servico por cima
                                FRM1.txtServico.Text = FormataPreco(CDbl2(CDbl2(txtSubtotal.Text) + CDbl2(ValorComplementoConsumo)) * CDbl2(UsarCLS.Config_Vendas_Valor_Servico))
                            Else
                                ' When both consumption settings are on, the branch above charges
                                ' service on subtotal plus complement, e.g. (40 + 10) × 0.1 =
                                ' 5.00. Otherwise the service calculated for the card is copied
                                ' unchanged.
                                FRM1.txtServico.Text = txtServico.Text
                            End If

                            FRM1.txtDesconto.Text = txtDesconto.Text
                            ' Uses this form's subtotal and discount with FRM1's service, e.g. 40
                            ' - 0 + 5 + 10 = 55.00.
                            FRM1.txtTotal.Text = FormataPreco(CDbl2(txtSubtotal.Text) - CDbl2(txtDesconto.Text) + CDbl2(FRM1.txtServico.Text) + ValorComplementoConsumo)
                            ' A positive total goes to the signed-bill field; zero or negative
                            ' goes to cash.
                            If CDbl2(FRM1.txtTotal.Text) > 0 Then
                                FRM1.txtAssinada.Text = FRM1.txtTotal.Text
                            Else
                                FRM1.txtDinheiro.Text = FRM1.txtTotal.Text
                            End If

                            ' A receipt is printed only when an ECF is in use and the total is
                            ' positive.
                            If UsarCLS.UsandoECF = False Then
                                FRM1.arzImprime = False
                            Else
                                If CDbl2(FRM1.txtTotal.Text) > 0 Then
                                    FRM1.arzImprime = True
                                Else
                                    FRM1.arzImprime = False
                                End If
                            End If
                            ' FinallyPagamento posts the payment, and PedidoRecebidoOk is read
                            ' afterwards as its outcome.
                            FRM1.FinallyPagamento(UsarCLS.Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago)
                            If PedidoRecebidoOk = False Then
                                MsgBox("Erro ao efetuar baixa do cartao: " & GridView2.GetRowCellDisplayText(b, "Cartão"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, UsarCLS.paf_nome)
                                UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(b, "Cartão"), UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
                                Exit Function
                            End If
                        End If
                        UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(b, "Cartão"), UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
                    End If
                    ' Clears this form's totals so the next card starts from zero.
                    CampoErase()
                    Try
                        ' Percentage of rows reached, e.g. b = 1 of 4 rows gives (2 / 4) × 100 =
                        ' 50. Its own Try keeps a progress error from ending the batch.
                        progressBarControl3.Position = (b + 1) / GridView2.DataRowCount * 100
                        FrmEvento()
                    Catch

                    End Try
                End If
            Next
            ' Reloads the grid and totals only after all rows are handled.
            If GridLoad(False) = False Then Return False : Exit Function
            If FrmTotaliza() = False Then Return False : Exit Function
            LimpaeFoco(txtDigiteAqui, False)
            ProdutoRecebe = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Restores menus, close permission and cursor on every exit, including errors and
            ' early returns.
            GbAguarde.Visible = False
            PbMenuOperacoes.Enabled = True
            PbMenuFim.Enabled = True
            DesbloqueiaMenu(PbMenuAbaterProdutoCartao, Shortcut.CtrlP)
            Me.Cursor = Cursors.Default

        End Try
    End Function
    ''' <summary>
    ''' Resets the six total boxes that PropertyCalculaNumero fills; errors are ignored.
    ''' </summary>
    Private Sub CampoErase()
        Try
            txtSubtotal.Text = 0
            txtServico.Text = 0
            txtDesconto.Text = 0
            txtTotal.Text = 0
            txtNumeroItens.Text = 0
            txtTaxaEntrega.Text = 0
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

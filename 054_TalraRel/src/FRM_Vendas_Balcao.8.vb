' Handles several operations of the counter-sales form: cash withdrawal, a clock timer that also
' checks terminal-service sessions, keyboard shortcuts on the item list, item removal with total
' recalculation, cash closing, recording fractional items, reading scale labels, and locking the
' menus while a TEF operation waits. The methods share form state such as lstProduto, arzMesa,
' ComecoPedido, processandoCancalemto and the Armazena* fields. Fractional items and scale labels
' fill those Armazena* fields, and GravaItem_Fracionado then passes them to VendeItemProduto. Most
' item methods return at once while processandoCancalemto is set. Most of them end with
' LimpaeFoco(txtInputDado) to hand focus back to the input box.
Imports ClassesDraveDex
Imports ClassesDraveDex.clsClassesGerais


Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Variaveis"

    Dim Codigo As String

#End Region

#Region "Sangria"
    ''' <summary>
    ''' Two checks must pass before the drawer opens: ValidaEmDigitacao, then the password screen
    ''' for "SANGRIA". If either fails, the input is cleared and nothing else runs. On success the
    ''' status label switches to the "Sangria" mode (8), and GavetaDinheito and ControleGaveta run.
    ''' Errors are shown to the user and also logged.
    ''' </summary>
    Private Sub ComandaSangria()

        Try
            If ValidaEmDigitacao() = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If TelaPassword(, "SANGRIA", , True) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8)

            LimpaeFoco(txtInputDado)
            ' Handles pending window messages, so the status change and cleared input are painted
            ' before the drawer routines run.
            Application.DoEvents()
            GavetaDinheito()
            ControleGaveta()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "TIMER"


    ''' <summary>
    ''' Each tick refreshes the clock label in day/month/two-digit-year hour:minute format. The ECF
    ''' check runs only when ECF is in use, ECF_OK is set and TemBNF is false. If terminal-service
    ''' sessions exist in that case, the form closes.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try

            lblHora.Text = Format(Now, "dd/MM/yy HH:mm")
            If ComCLS.UsandoECF() And FuncoesDados.ECF_OK = True And TemBNF() = False Then
                If ComCLS.TSSessionCount > 0 Then
                    ' The timer stops before the message box opens, so further ticks cannot raise
                    ' the same warning again while the box waits.
                    Timer1.Enabled = False
                    MsgBox("Não é permitida a utilização de ECF com Serviço de Terminal!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    ' AllowClose is set and FrmVenda is cleared before Close, which lets the form
                    ' shut down from the timer.
                    AllowClose = True
                    ComCLS.FrmVenda = Nothing
                    Me.Close()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

#End Region


#Region "Funções principais"

    ''' <summary>
    ''' Maps keys on the item list: numeric-pad divide changes the product, subtract changes the
    ''' quantity, and multiply or Enter edits the observation. Each path disables the input box and
    ''' runs its editor, then restores focus. Keys are ignored during a cancellation, and any
    ''' exception here is dropped silently.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduto.KeyDown

        Try
            If processandoCancalemto Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Divide Then
                txtInputDado.Enabled = False
                e.Handled = False
                ProdutoMudaFRM()
                LimpaeFoco(txtInputDado)
                Exit Sub
            ElseIf e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                QuantidadeMudaFRM()
                LimpaeFoco(txtInputDado)
                Exit Sub
            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Enter Then
                txtInputDado.Enabled = False
                e.Handled = False
                AlteraObsProduto()
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edits the observation of the first selected item. Column 6 holds the quantity and column 0
    ''' the product code. Column 9 holds the observation, and ImageIndex is the item's state. Only
    ''' items whose state is neither 3 (cancelled) nor 0/1 (closed) can be edited. The new text is
    ''' saved through ProdutoCondimentoUpdate for the current table/order. Returns True only after
    ''' the save and the row update succeed; focus always returns to the input box.
    ''' </summary>
    Private Function AlteraObsProduto() As Boolean
        '//======================
        '//Atualização do Item Produto
        Dim arzProduto, arzQuantidade As String
        Dim achou As Boolean
        Dim Linha As Integer
        Dim arzFlag As Integer
        Dim arzObs As String

        AlteraObsProduto = False
        Try
            If processandoCancalemto Then
                Exit Function
            End If

            txtInputDado.Enabled = False

            If lstProduto.Items.Count = 0 Then
                AlteraObsProduto = False
                Exit Function
            End If
            achou = False
            ' When a selected row is found, Linha keeps its index. If no row is selected, achou
            ' stays False and the function leaves.
            For Linha = 0 To lstProduto.Items.Count - 1
                If lstProduto.Items(Linha).Selected = True Then
                    achou = True
                    Exit For
                End If
            Next
            If achou = False Then
                AlteraObsProduto = False
                Exit Function
            End If

            arzQuantidade = lstProduto.Items(Linha).SubItems(6).Text.ToString
            arzFlag = lstProduto.Items(Linha).ImageIndex


            ' The function's result was set to False at the start, so these early exits report
            ' failure.
            If IsNumeric(arzQuantidade) = False Then
                MontaMsgBox("Produto inválido!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If arzFlag = 3 Then
                MontaMsgBox("Este item está cancelado!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If arzFlag = 0 Or arzFlag = 1 Then
                MontaMsgBox("Este produto já foi encerrado!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            '\\=============================
            arzProduto = lstProduto.Items(Linha).SubItems(0).Text.ToString
            arzObs = lstProduto.Items(Linha).SubItems(9).Text.ToString

            If Not IsNumeric(arzProduto) Then
                AlteraObsProduto = False
                Exit Function
            End If

            ' Reads the product's Subgrupo for the configured store. ComCLS.Retorno1 then carries
            ' it as the context of the observation screen. A product with no stock row ends the
            ' edit with False.
            If Not ComCLS.ProcuraCampoBD("Subgrupo", , FuncoesDados.ConexaoFuncoesDados, "SELECT Subgrupo FROM Estoque WHERE [Código Produto] = " & arzProduto & " AND Loja = " & ClasseFuncoesGerais.ConfigLoja) Then
                AlteraObsProduto = False
                Exit Function
            End If


            ' The observation screen starts with the current text. The edited text comes back in
            ' ClasseFuncoesGerais.arzExpliquePadrao, which is used both for the database update
            ' and for the row.
            If Not TelaExpliquePadrao("Observações", ComCLS.Retorno1, arzObs) Then
                AlteraObsProduto = False
                Exit Function
            End If

            If Not ComCLS.ProdutoCondimentoUpdate(Configuracoes.Config.ConexaoDados, arzMesa, arzProduto, arzQuantidade, ClasseFuncoesGerais.arzExpliquePadrao) Then
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Function
            End If


            lstProduto.Items(Linha).SubItems(9).Text = UCase(ClasseFuncoesGerais.arzExpliquePadrao)

            ' An empty observation sets the row state to 2, and any text sets it to 4. Neither
            ' value is blocked by the state checks above, so the item can be edited again.
            If ClasseFuncoesGerais.arzExpliquePadrao = FuncoesDados.VazioTxt Then

                System.Threading.Thread.Sleep(100)

                lstProduto.Items(Linha).ImageIndex = 2

            Else
                System.Threading.Thread.Sleep(100)
                lstProduto.Items(Linha).ImageIndex = 4
            End If
            AlteraObsProduto = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado)
        End Try
    End Function

    ''' <summary>
    ''' Removes the selected item only once an order has started or a pending counter sale exists.
    ''' Otherwise it returns True and changes nothing. After the removal, the combo discount and the
    ''' totals are recalculated. If the totals fail, ZeraTela resets the screen and the result is
    ''' False.
    ''' </summary>
    Private Function AnalisaDeleteGrade() As Boolean
        AnalisaDeleteGrade = False
        Try
            If processandoCancalemto Then
                Exit Function
            End If

            If ComecoPedido = True Or arzBalcaoPendente = True Then
                If Not FuncoesDados.ProdutoCancelaVenda(lstProduto, arzMesa, False, Configuracoes.Config.Config_Vendas_Pedir_Senha_Cancelamento, True, False, False, Configuracoes.Config.ConfigEstado, ComCLS.FrmVenda, False, False, Configuracoes.Config.Config_Cartao_Happy_Hour, Configuracoes.Config.Config_Balcao_Gravar_Historico_F9, arzMesa, lblNumeroItens, ModoContingencia, comboDesconto, GuidVendaGravar.ToString) Then
                    AnalisaDeleteGrade = False
                    Exit Function
                Else

                    ' The item counter drops by the number of cancelled fraction items, or by 1
                    ' when that count is zero. Example: with 5 items, cancelling a three-fraction
                    ' item gives 2; cancelling a plain item gives 4.
                    lblNumeroItens.Text = CDbl2(lblNumeroItens.Text) - IIf(totItensFracaoCanc = 0, 1, totItensFracaoCanc)

                End If

                CalculaDescontoCombo(comboDesconto, lstProduto, 0, Nothing, 0, Nothing, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                If Not PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, , ComCLS.DescontoTrocaFidelidade) Then
                    ZeraTela(arzBalcaoPendente)
                    Exit Function
                End If

                ' With fractions charged at the highest price and the form in "Balcão" mode,
                ' TemProduto runs again after the removal.
                If Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                    If ComCLS.FrmVenda = "Balcão" Then TemProduto()

                End If
            End If

            AnalisaDeleteGrade = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    Private Sub btnMenuFechamento_Caixa_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuFechamento_Caixa.ItemClick
        Try

            CaixaFechaCtrlF()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides the sale form while the cash-closing screen is open, but only if ValidaEmDigitacao
    ''' passes. In contingency mode ComCLS.UsandoECF is switched off during closing. A successful
    ''' closing closes the form. A cancelled closing shows the form again and restores the ECF flag.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()

        Try

            If ValidaEmDigitacao() Then
                Hide()
            Else
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If ModoContingencia = True Then
                ComCLS.UsandoECF = False
            End If

            If TelaCaixaFechamento() = False Then
                Show()
            Else
                FrmClose(True)
                Exit Sub
            End If
            If ModoContingencia = True Then
                ComCLS.UsandoECF = True
            End If
            LimpaeFoco(txtInputDado)

        Catch ex As Exception
            ' On error the ECF flag is restored and the form is shown again, so it does not stay
            ' hidden after a failed closing.
            If ModoContingencia = True Then
                ComCLS.UsandoECF = True
            End If
            Show()
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' frmAlerta runs on every repaint, through frmConfig, and any error it raises is ignored.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            frmConfig()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmConfig()

        frmAlerta()

    End Sub


#Region "Grava itens fracionados"
    ''' <summary>
    ''' Opens the fractions dialog, then records each chosen fraction as a separate sale item. Each
    ''' fraction's data goes into the Armazena* fields, with the ECF price taken from the original
    ''' price and the sale price from the fraction price. The fields are then passed to
    ''' VendeItemProduto. If any item fails to record, the function stops with False. The combo
    ''' discount is recalculated once at the end.
    ''' </summary>
    Private Function GravaItem_Fracionado() As Boolean

        GravaItem_Fracionado = False
        txtInputDado.Enabled = False

        Try

            VariavelInputPadrao = "1"
            Dim myfrm As New FRM_Vendas_Fracoes(ComCLS)
            myfrm.ShowDialog()
            myfrm.Dispose()
            ' ProdutosFracionados is read after the dialog closes. If it is Nothing or empty, the
            ' function ends with False and records nothing.
            If ProdutosFracionados Is Nothing Then
                GravaItem_Fracionado = False
                Exit Function
            ElseIf ProdutosFracionados.Count = 0 Then
                GravaItem_Fracionado = False
                Exit Function
            End If

            If ProdutosFracionados(0).Codigo <> 0.0# Then VariavelInputPadrao = "1"

            Dim GuidUltimaVenda As String = ""
            ArmazenaID_Fracao = 0
            Application.DoEvents()

            Dim ctr As Integer
            Dim k As Integer

            ctr = 0
            k = 0

            For Each p In ProdutosFracionados
                If Not p Is Nothing Then

                    ArmazenaCodigo = p.Codigo
                    ArmazenaProduto = p.Nome
                    ArmazenaQuantidade = p.Qtde
                    ArmazenaPreco = p.Preco
                    Dim preco As Decimal = Convert.ToDecimal(p.Preco)
                    Dim precoOriginal As Decimal = Convert.ToDecimal(p.PrecoOriginal)
                    Dim qtde As Decimal = Convert.ToDecimal(p.Qtde)
                    ArmazenaPrecoECF = p.PrecoOriginal
                    ArmazenaPreco = p.Preco
                    acrescimoFracionadoItem = p.AcrescimoFracionado
                    ArmazenaObservacao = p.Observacao
                    ' Both flags are set on every fraction. ArmazenaUmTerco is cleared again only
                    ' after all fractions are recorded.
                    ArmazenaPermitirVendaFracionada = True
                    ArmazenaUmTerco = True

                    If Not Me.VendeItemProduto(False, True, False, , True, , , ) Then
                        GravaItem_Fracionado = False
                        Exit Function
                    End If

                    Application.DoEvents()

                    ' After the first recorded fraction, ComecoPedido counts the order as started,
                    ' which later lets AnalisaDeleteGrade cancel these items.
                    ComecoPedido = True

                    Try
                        If ctr = 1 Then
                            k = Convert.ToInt32(txtContadorInteiros.Text)
                        End If
                        If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos(), , , , ComCLS.DescontoTrocaFidelidade) Then

                            ' The newest row, which is the fraction just recorded, turns red only
                            ' when the totals recalculate successfully.
                            lstProduto.Items(lstProduto.Items.Count - 1).ForeColor = Color.Red

                        End If

                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao gravar a numeração do item para as suas frações", True)
                        GravaItem_Fracionado = False
                        Exit Function
                    End Try

                End If
                ctr += 1
            Next

            CalculaDescontoCombo(comboDesconto, lstProduto, 0, Nothing, 0, Nothing, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

            GravaItem_Fracionado = True

            ArmazenaUmTerco = False

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' Runs on every exit path: the input box is re-enabled, the per-item surcharge is
            ' cleared and TemProduto runs.
            txtInputDado.Enabled = True
            acrescimoFracionadoItem = Nothing
            TemProduto()
        End Try

    End Function
#End Region

#Region "Decompoe o produto da balança"
    ''' <summary>
    ''' Splits a scale-label barcode into a product code and a value. It looks the product up with
    ''' Produto_Seleciona_Dados_Venda and fills the Armazena* fields from Retorno1 to Retorno6. If
    ''' the lookup fails or finds no name, the product is blanked and the result is False.
    ''' </summary>
    Private Function Verifica_Produto() As Boolean
        Dim arzCodigoProduto As String
        Dim arzPrecoProduto As String
        Verifica_Produto = False

        Try


            ' FILIZOLA, TOLEDO and unknown models read a 5-character code from position 3 and a
            ' 5-character value from position 8. URANO reads a 4-character code from position 3
            ' and a 6-character value from position 7. Example: "2012345001507" as FILIZOLA gives
            ' code "12345" and value "00150".
            Select Case Configuracoes.Config.Config_Perifericos_Etiqueta_Balanca
                Case "FILIZOLA", "TOLEDO"
                    arzCodigoProduto = Mid(txtInputDado.Text, 3, 5)
                    arzPrecoProduto = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    arzCodigoProduto = Mid(txtInputDado.Text, 3, 4)
                    arzPrecoProduto = Mid(txtInputDado.Text, 7, 6)
                Case Else
                    arzCodigoProduto = Mid(txtInputDado.Text, 3, 5)
                    arzPrecoProduto = Mid(txtInputDado.Text, 8, 5)
            End Select

            Try
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", , , , , FuncoesDados.ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(arzCodigoProduto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja))
            Catch ex As Exception
                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End Try

            If ComCLS.Retorno1 = "" Then
                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            Else
                ArmazenaCodigo = Val(arzCodigoProduto)

                ArmazenaProduto = ComCLS.Retorno1
                lblExibicao.Text = ArmazenaProduto

                ArmazenaPesavel = ComCLS.Retorno2
                ArmazenaQtdeMaxima = ComCLS.Retorno3

                ArmazenaPromotor = ComCLS.Retorno4

                ArmazenaPreco = ComCLS.Retorno5

                ArmazenaPermitirVendaFracionada = ComCLS.Retorno6

                ' For weighed products the value gets a comma before its last three digits. For
                ' example, "00150" becomes "00,150" before FormataQTDE. Other products use the
                ' value as the quantity unchanged. If the value is not 4 to 6 characters long, the
                ' quantity is not changed here.
                If ArmazenaPesavel = True Then
                    Select Case Len(arzPrecoProduto)
                        Case 4
                            ArmazenaQuantidade = Mid(arzPrecoProduto, 1, 1) & "," & Mid(arzPrecoProduto, 2, 3)
                        Case 5
                            ArmazenaQuantidade = Mid(arzPrecoProduto, 1, 2) & "," & Mid(arzPrecoProduto, 3, 3)
                        Case 6
                            ArmazenaQuantidade = Mid(arzPrecoProduto, 1, 3) & "," & Mid(arzPrecoProduto, 4, 3)
                    End Select
                Else
                    ArmazenaQuantidade = arzPrecoProduto
                End If
            End If

            ArmazenaQuantidade = ClasseFuncoesGerais.FormataQTDE(ArmazenaQuantidade)
            Verifica_Produto = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
#End Region

    ''' <summary>
    ''' Shown while a TEF response is awaited: the waiting message is displayed and every menu and
    ''' the exit button are hidden and disabled. The input box is disabled too. cboMenuPaf is
    ''' touched only if it exists. TefAtivado is set before FrmEvento runs.
    ''' </summary>
    Private Sub Bloqueia()
        Try

            lblRespostaTEF.Text = "Aguardando resposta..."
            lblRespostaTEF.Visible = True
            cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            cboMenuCaixa.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnMenuAssinadas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            mnuMenuConfiguracoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            cboMenuOperacoes.Enabled = False
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = False
            cboMenuCaixa.Enabled = False
            btnMenuAssinadas.Enabled = False
            mnuMenuConfiguracoes.Enabled = False
            btnFim.Enabled = False
            txtInputDado.Enabled = False
            TefAtivado = True
            FrmEvento()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the menus, the exit button and the input box hidden by Bloqueia, then returns focus
    ''' to the form.
    ''' </summary>
    Private Sub Desbloqueia()
        Try
            cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The PAF menu comes back only if it exists and the system is not in terminal_caixa
            ' mode.
            If cboMenuPaf IsNot Nothing And Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.terminal_caixa Then
                cboMenuPaf.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                cboMenuPaf.Enabled = True
            End If
            cboMenuCaixa.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            btnMenuAssinadas.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            mnuMenuConfiguracoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            cboMenuOperacoes.Enabled = True
            cboMenuCaixa.Enabled = True
            btnMenuAssinadas.Enabled = True
            mnuMenuConfiguracoes.Enabled = True
            btnFim.Enabled = True
            txtInputDado.Enabled = True
            Me.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' If the configured TEF name is "OUTROS" in any letter case, the GPDiscado administrative menu
    ''' opens. Any other name sends the request through ProcessarTefViaDll with the current sale's
    ''' Guid.
    ''' </summary>
    Private Sub btnMenuTEFADMGP_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuTEFADMGP.ItemClick
        Try
            If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
                MenuTEFADM("GPDiscado")
            Else
                ProcessarTefViaDll(m_GuidVendaGravar, Me)
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class

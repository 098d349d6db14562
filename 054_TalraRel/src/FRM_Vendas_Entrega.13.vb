' Handles the delivery-order sales screen: printing or finalizing an order, removing items from
' the product list, selling fractional products, reading scale-label barcodes, cash closing and a
' movement summary report. Keystrokes on the product list are routed to the item routines, and
' each one returns focus to the input box afterwards. The routines share form-level state such as
' itemNovo, itemNumero, comboDesconto, GuidVendaGravar and the Armazena* fields, which are filled
' before VendeItemProduto is called. Database lookups through FuncoesDados.ComCLS.ProcuraCampos
' hand their results back in Retorno1, Retorno2 and so on, so those fields must be read right
' after the lookup. An order that has a fiscal coupon is blocked from being edited or cancelled.
Imports System.Data.SqlClient
Imports RenbeTia
Imports DevExpress.XtraBars

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Acts only when lblOperacoes shows "Código". It loads the order through
    ''' Seleciona_Pedido_Entrega and checks for a fiscal coupon. With no coupon it finalizes the
    ''' delivery. With a coupon it offers to start a new order for the same customer. Any exception
    ''' is swallowed, so a failure shows nothing to the operator.
    ''' </summary>
    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        ' Imprimir 
        Dim sql As String
        Dim comando As SqlCommand
        Dim conexao As SqlConnection = Nothing
        Dim dr As SqlDataReader
        ' Holds the sentinel "N" until a row with a non-null COO replaces it. If several rows
        ' carry a COO, the last one read wins.
        Dim TemCOO As String = "N"
        Dim cTagPedido As String = CStr(txtPedido.Tag)
        Try
            If lblOperacoes.Text = "Código" Then
                sql = "Execute Seleciona_Pedido_Entrega "
                ' The procedure arguments are concatenated in this fixed order: -8888, the code in
                ' txtCodigo, the store from ConfigLoja, and the order tag. Each value goes through
                ' crtNumero for formatting.
                sql = sql & FuncoesDados.crtNumero(CStr(-8888))
                sql = sql & "," & FuncoesDados.crtNumero(txtCodigo.Text)
                sql = sql & "," & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                sql = sql & "," & FuncoesDados.crtNumero(cTagPedido)

                conexao = New SqlConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
                comando = New SqlCommand(sql, conexao)
                conexao.Open()
                dr = comando.ExecuteReader
                ' Every returned row is scanned; the loop body only records the COO value.
                While dr.Read()

                    ' Cupom ECF emitido?
                    If Not IsDBNull(dr("COO")) Then
                        TemCOO = CStr(dr("COO"))
                    End If
                End While
                ' The reader is closed before the message box or FinalizaEntrega runs, so the
                ' connection is not held busy by an open reader during those steps.
                dr.Close()

                If TemCOO <> "N" Then
                    ' Não é permitida a alteração de pedido com CUPOM ECF impresso
                    If MessageBox.Show(Me, "Não é permitida a alteração de pedido com CUPOM FISCAL impresso !" & vbCr & _
                                        vbCr & "Deseja abrir um novo pedido para o cliente ?" & vbCr, _
                                        ClassesDraveDex.Configuracoes.Config.paf_aplicativo, _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' If the coupon update for the current order fails, the sub leaves before
                        ' any field is reset, so the old order stays on screen.
                        If Not FuncoesDados.ComCLS.CupomDeliveryUpdate(ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                                                       CStr(txtPedido.Tag), _
                                                                       CStr(-8888), _
                                                                       False) Then Exit Sub

                        ' Marks the order as new. FrmDelete skips its central-delivery validation
                        ' while itemNovo is True.
                        itemNovo = True

                        FrmClearE() ' Call Limpa campos
                        txtHoraPedido.Text = Now.ToLongTimeString

                        lstProduto.Items.Clear()

                        ' Rotina para zerar tudo totais.
                        txtSubtotal.Text = "0"
                        txtServico.Text = "0"
                        txtDesconto.Text = "0"
                        txtTotal.Text = "0"
                        txtContadorInteiros.Text = "0"
                        txtTaxaEntrega.Text = "0"

                        txtStatus.Text = "Conta do Cliente Aberta"

                        ' Clearing the loyalty-exchange discount matters because FrmDelete only
                        ' clears a manual discount while this value is 0.
                        FuncoesDados.ComCLS.DescontoTrocaFidelidade = 0
                    End If
                Else
                    ' No coupon was found, so the order is finalized under the current sale GUID.
                    ' Exit Sub still runs the Finally block below.
                    Me.FinalizaEntrega(False, False, False, False, GuidVendaGravar.ToString, False, False)
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        Finally
            ' conexao starts as Nothing, so a failure before the connection is created skips
            ' Dispose. Every other path, including Exit Sub, releases it here.
            If conexao IsNot Nothing Then
                conexao.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each recognized key runs exactly one action, refocuses txtInputDado through LimpaeFoco, and
    ''' exits. Delete cancels an item, Divide goes to AnalisaBarraGrade, Subtract changes the
    ''' quantity, Enter or Multiply edits the observation, and Right moves focus to the input box.
    ''' e.Handled = False lets the list keep its default key handling.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles lstProduto.KeyDown
        ' Tecla Delete
        ' Tecla / = 111 - DIVIDE
        ' Tecla ' = 39 - RIGHT

        If e.KeyCode = Keys.Delete Then
            e.Handled = False
            FrmDelete()
            'Rotina para que selecione todo campo InputText ao se movimentar pelos produtos da lista
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If
        If e.KeyCode = Keys.Divide Then
            e.Handled = False
            AnalisaBarraGrade()
            'Rotina para que selecione todo campo InputText ao se movimentar pelos produtos da lista
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If
        If e.KeyCode = Keys.Subtract Then
            ' The input box is disabled before the quantity dialog opens, so typing cannot reach
            ' it while the selected item is being edited.
            txtInputDado.Enabled = False
            e.Handled = False
            QuantidadeMudaFRM()
            'Rotina para que selecione todo campo InputText ao se movimentar pelos produtos da lista
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Multiply Then
            txtInputDado.Enabled = False
            e.Handled = False
            'Observação InputText
            AlteraObsProduto()
            'Rotina para que selecione todo campo InputText ao se movimentar pelos produtos da lista
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If


        If e.KeyCode = Keys.Right Then
            Try
                ' The focus call is wrapped in an empty Try so that a focus failure cannot escape
                ' the key handler.
                txtInputDado.Focus()
            Catch ex As Exception
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Cancels the selected product line after a series of gates: central permission, delivery
    ''' person not yet gone, scheduled-delivery single-item rule, and no fiscal coupon or departure
    ''' time. It then recalculates the discount and totals. The key handler ignores the return
    ''' value.
    ''' </summary>
    Private Function FrmDelete() As Boolean
        Dim rtnF As Boolean = False

        Dim sql As String
        Dim cTagPedido As String = ""
        Dim RetornoTelaCentral As String = ""
        Dim AchouItem As Boolean = False
        Try
            Select Case lblOperacoes.Text
                ' In "Telefone" mode the Delete key does nothing.
                Case "Telefone"
                    'Entrega o "ESC" cancela a tela inicial.
                Case Else
                    ' With central delivery enabled, only the central station may cancel. For an
                    ' existing order, the selected row must not use image 2, and column 6 must be
                    ' numeric, before ValidaCentral(3, ...) is consulted.
                    If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Central_de_Entrega_Habilitado = True Then
                        If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Central_de_Entrega_Central = False Then
                            MsgBox("Cancelamento não permitido, apenas a central tem acesso a essa função !", MsgBoxStyle.Exclamation, "PrireRix.net")
                            Exit Function
                        End If

                        If itemNovo = False Then
                            If FuncoesDados.GetLstImage(lstProduto, FuncoesDados.GetLstIndex(lstProduto)) <> 2 And IsNumeric(FuncoesDados.GetLstTexto(lstProduto, FuncoesDados.GetLstIndex(lstProduto), 6)) Then
                                ' The selected index is captured before the central validation and
                                ' applied again afterwards. This keeps the same row selected for
                                ' the cancellation that follows.
                                Dim iI = GetSelectItem(lstProduto)
                                If Not ValidaCentral(3, True, False) Then
                                    rtnF = False
                                    Exit Function
                                End If
                                ' cTagPedido is only filled on this path. The Finally block calls
                                ' StatusCentral only when it is non-empty, so the central status
                                ' is reported even if a later step exits early or throws.
                                cTagPedido = CStr(txtPedido.Tag)
                                RetornoTelaCentral = EntregaCentralLoja
                                FuncoesDados.ComCLS.CupomEntrega = CStr(txtPedido.Tag)
                                lstProduto.Items(iI).Selected = True
                            End If
                        End If
                    End If

                    ' Once the delivery person has left, no item may be removed.
                    If itemEntregadorSaiu = True Then
                        MsgBox("Operação não permitido, entregador já saiu !", MsgBoxStyle.Exclamation, "PrireRix.net")
                        Exit Function
                    End If
                    ' Entrega Programada
                    If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                        If FuncoesDados.podeCancelarItem_EP(lstProduto) = False Then
                            MsgBox("Operação não permitida na Entrega Programada quando se tem somente UM item, cancele toda a venda (F9)!", MsgBoxStyle.Exclamation, "PrireRix.net")
                            Exit Function
                        End If
                    End If
                    ' Fim Entrega Programada

                    ' Verifica se existe COO
                    Dim ITEM As String
                    Dim TemCupomFiscal As Boolean
                    Dim cTag As String

                    sql = ""
                    cTag = CStr(txtPedido.Tag)
                    ' A tag that is empty or not numeric becomes "0". A "0" tag skips the coupon
                    ' lookup entirely, as for an order never saved.
                    cTag = IIf(Not IsNumeric(cTag) Or cTag = "", "0", cTag)
                    If cTag <> "0" Then

                        sql = "Execute Seleciona_Pedido_Entrega "
                        sql = sql & FuncoesDados.crtNumero(CStr(-8888))
                        sql = sql & "," & FuncoesDados.crtNumero(txtCodigo.Text)
                        sql = sql & "," & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                        sql = sql & "," & FuncoesDados.crtNumero(cTag)
                        ITEM = "Horário Saída"

                        ' Retorno1 receives "Horário Saída" and Retorno2 receives "COO". A
                        ' non-blank value in either one blocks the cancellation. For example, a
                        ' departure time of "19:30" with no COO still counts as a printed coupon.
                        If FuncoesDados.ComCLS.ProcuraCampos(ITEM, "COO", "", "", "", "", "", "", "", "", ClassesDraveDex.Configuracoes.Config.ConexaoDados, sql, False) Then
                            TemCupomFiscal = Len(Trim(FuncoesDados.ComCLS.Retorno1)) > 0 Or Len(Trim(FuncoesDados.ComCLS.Retorno2)) > 0
                            If TemCupomFiscal = True Then
                                ' Não é permitida o CANCELAMENTO de pedido com CUPOM ECF impresso
                                MsgBox("Não é permitido CANCELAMENTO de pedido com CUPOM FISCAL impresso !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End If
                    ' Does the actual cancellation on lstProduto. On failure FrmEvento is called
                    ' and nothing is recalculated. AchouItem is checked at the end of this method.
                    If FuncoesDados.ProdutoCancelaVenda(lstProduto,
                                                        itemNumero,
                                                        False,
                                                        ClassesDraveDex.Configuracoes.Config.Config_Vendas_Pedir_Senha_Cancelamento,
                                                        True,
                                                        False,
                                                        False,
                                                        ClassesDraveDex.Configuracoes.Config.ConfigEstado,
                                                        FuncoesDados.ComCLS.FrmVenda,
                                                        ClassesDraveDex.Configuracoes.Config.Config_Entrega_Central_de_Entrega_Habilitado,
                                                        ClassesDraveDex.Configuracoes.Config.Config_Entrega_Central_de_Entrega_Central,
                                                        ClassesDraveDex.Configuracoes.Config.Config_Cartao_Happy_Hour,
                                                        False,
                                                        "0",
                                                        Nothing,
                                                        False,
                                                        comboDesconto,
                                                        GuidVendaGravar.ToString, AchouItem, True) = False Then
                        Call FuncoesDados.FrmEvento()
                        Exit Function
                    End If

                    ' Chamada para recalcular o desconto
                    Call FuncoesDados.CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

                    ' The result is stored in a form field so that the two discount checks below
                    ' use the same value.
                    ExiteItemCanceladoPedido = VerificaItemCanceladoPedido()
                    'Caso o cliente queira cancelar todos os itens de um pedido com VALOR DE DESCONTO, 
                    'o programa não permitirá mais manter um VALOR DE DESCONTO durante a VENDA,
                    'fazendo com que o operador deve necessariamente aplicá-lo manualmente
                    If ExiteItemCanceladoPedido = True AndAlso _
                       FuncoesDados.C_decCampo(txtDesconto.Text) > 0 AndAlso _
                       comboDesconto.Resumo.ValorCombos = 0 AndAlso _
                       FuncoesDados.ComCLS.DescontoTrocaFidelidade = 0 Then

                        MsgBox("O valor do desconto sera zerado, caso necessario aplique-o novamente!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)

                    End If

                    ' Renumbers the items and rebuilds the subtotal, service, discount, total,
                    ' count and delivery-fee boxes. It takes into account the combo value and the
                    ' loyalty-exchange discount. If it fails, the form is erased.
                    If FuncoesDados.PropertyCalculaNumero(itemNumero,
                                                          txtSubtotal,
                                                          txtServico,
                                                          txtDesconto,
                                                          txtTotal,
                                                          txtContadorInteiros,
                                                          FuncoesDados.ComCLS.FrmVenda,
                                                          txtTaxaEntrega,
                                                          txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade) = False Then

                        Call FrmErase()
                        Exit Function


                    End If

                    If ExiteItemCanceladoPedido = True AndAlso _
                       FuncoesDados.C_decCampo(txtDesconto.Text) > 0 AndAlso _
                       comboDesconto.Resumo.ValorCombos = 0 AndAlso _
                       FuncoesDados.ComCLS.DescontoTrocaFidelidade = 0 Then
                        ' Txtdesconto já está zerado na rotina acima (Call FuncoesDados.PropertyCalculaNumero)!
                        Call DescontoCancela(False)
                        ' Clears the discount recorded for the order, using the normalized tag
                        ' ("0" for an unsaved order).
                        CancelarDescontoContasFechada(cTag)
                    End If

                    ' If the cancellation call reported AchouItem as True, the whole form is
                    ' erased.
                    If AchouItem = True Then
                        FrmErase()
                    End If

            End Select

        Catch ex As Exception
            ' Errors are written to the error log instead of being swallowed.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            If Trim(cTagPedido) <> "" Then
                StatusCentral(cTagPedido, RetornoTelaCentral)
            End If
        End Try

        Return rtnF
    End Function

    ''' <summary>
    ''' Returns at once in "Telefone" mode. Errors are shown to the operator and recorded through
    ''' MontaMsgErro and MontaInsertErro.
    ''' </summary>
    Private Sub AnalisaBarraGrade()

        Try
            Select Case lblOperacoes.Text
                Case "Telefone"
                    ' Entrega o "ESC" cancela a tela inicial.
                    Exit Sub
            End Select

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuFechamento_Caixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechamento_Caixa.ItemClick
        Try

            ' Any error from the cash-closing routine is swallowed here.
            CaixaFechaCtrlF()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ValidaEmDigitacao must return True before the form hides itself to show the cash-closing
    ''' screen. If the closing is not completed (TelaCaixaFechamento returns False), the form is
    ''' shown again and the input box is refocused. If it is completed, the form closes through
    ''' CloseFRM(True).
    ''' </summary>
    Private Sub CaixaFechaCtrlF()

        Try

            'FECHAMENTO DE CAIXA
            If ValidaEmDigitacao(False, False) = True Then
                Me.Hide()
            Else
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If FuncoesDados.TelaCaixaFechamento() = False Then
                Me.Show()
            Else
                Call CloseFRM(True)
                Exit Sub
            End If

            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Exit Sub

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every repaint and calls frmAlerta through frmConfig. Exceptions are swallowed so
    ''' that painting never fails.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            frmConfig()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmConfig()
        frmAlerta()
    End Sub

    ''' <summary>
    ''' Shows the fraction picker modally and then reads the chosen fractions from
    ''' FuncoesDados.ProdutosFracionados. Each fraction is sold as its own line: the Armazena*
    ''' fields are filled, VendeItemProduto is called, and numbering and totals are refreshed. It
    ''' returns True only after every fraction sells. The discount is recalculated once at the end.
    ''' </summary>
    Private Function VendeProdutoFracionado() As Boolean
        Dim Rtn As Boolean = False
        Try
            Dim dblPreco As Double, dblOriginal As Double, dblQuantidadeTeste As Double

            Dim z As Integer, i As Integer

            Dim _FormFracao As New FRM_Vendas_Fracoes(FuncoesDados.ComCLS)
            _FormFracao.ShowDialog()
            ' The dialog is disposed right away because its result is read from FuncoesDados, not
            ' from the form.
            _FormFracao.Dispose()

            If FuncoesDados.ProdutosFracionados Is Nothing OrElse FuncoesDados.ProdutosFracionados.Count = 0 Then
                Rtn = False
                Exit Function
            End If

            ' A first fraction with Codigo 0 means nothing was chosen, so no item is sold.
            If FuncoesDados.ProdutosFracionados(0).Codigo <> 0 Then
                FuncoesDados.VariavelInputPadrao = "1"
            Else
                Rtn = False
                Exit Function
            End If

            Dim Item As String = ""

            ArmazenaID_Fracao = 0

            ' Locks the keyboard while the lines are added. The Finally block unlocks it on every
            ' exit, including the early returns above.
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(True)

            ' VariavelInputPadrao was just set to "1", so the outer loop runs once.
            For z = 1 To Util.Conversoes.Converters.C_dblCampo(FuncoesDados.VariavelInputPadrao)

                ' Começando a dividir o total de vezes das vezes digitadas
                For i = 0 To FuncoesDados.ProdutosFracionados.Count - 1
                    ArmazenaCodigo = FuncoesDados.ProdutosFracionados(i).Codigo
                    ArmazenaProduto = FuncoesDados.ProdutosFracionados(i).Nome
                    ArmazenaQuantidade = FuncoesDados.ProdutosFracionados(i).Qtde
                    ArmazenaPreco = FuncoesDados.ProdutosFracionados(i).Preco
                    acrescimoFracionadoItem = FuncoesDados.ProdutosFracionados(i).AcrescimoFracionado

                    dblPreco = Convert.ToDouble(FuncoesDados.C_decCampo(FuncoesDados.ProdutosFracionados(i).Preco))
                    dblOriginal = Convert.ToDouble(FuncoesDados.C_decCampo(FuncoesDados.ProdutosFracionados(i).PrecoOriginal))
                    dblQuantidadeTeste = Convert.ToDouble(FuncoesDados.C_decCampo(FuncoesDados.ProdutosFracionados(i).Qtde))

                    ' With the higher-price option on, the larger price is charged. For example,
                    ' Preco 12.50 and PrecoOriginal 10.00 give 12.5; with the option off the
                    ' result is 10.
                    If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then

                        ArmazenaPrecoECF = CStr(Math.Max(dblPreco, dblOriginal))

                    Else

                        ArmazenaPrecoECF = CStr(dblOriginal)
                    End If

                    ' A price that is not numeric becomes "0" before it is passed to
                    ' VendeItemProduto.
                    ArmazenaPrecoECF = IIf(Not IsNumeric(ArmazenaPrecoECF), "0", ArmazenaPrecoECF)
                    ArmazenaObservacao = IIf(Not (FuncoesDados.ProdutosFracionados(i).Observacao Is Nothing), FuncoesDados.ProdutosFracionados(i).Observacao, "")
                    ' These flags are set before each sale and cleared in Finally, so they are
                    ' only in effect during fractional selling.
                    ArmazenaVendaFracionada = True
                    ArmazenaUmTerco = True
                    VendendoFracao = True

                    ' If any fraction fails to sell, the function returns False. Fractions already
                    ' added stay in the list.
                    If VendeItemProduto(False, False, True, False, 0, FuncoesDados.C_decCampo(ArmazenaPrecoECF), "", Nothing) = True Then
                        PedidoComecou = True
                    Else
                        Rtn = False
                        Exit Function
                    End If

                    Dim QuantosItem = 0
                    Dim Termina = 0

                    Try

                        If Termina = 1 Then
                            QuantosItem = Convert.ToInt32(txtContadorInteiros.Text)
                        End If

                        'Coloca numeração nos Itens e atualizar totais
                        FuncoesDados.PropertyCalculaNumero(itemNumero,
                                                           txtSubtotal,
                                                           txtServico,
                                                           txtDesconto,
                                                           txtTotal,
                                                           txtContadorInteiros,
                                                           FuncoesDados.ComCLS.FrmVenda,
                                                           txtTaxaEntrega,
                                                           txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade)

                        ' Writes the renumbered item numbers back into the product list after each
                        ' fraction is added.
                        Call FuncoesDados.ProdutoCarregaNumero(lstProduto, itemNumero, False, True)



                    Catch ex As Exception
                        ' A numbering error is logged without a message to the operator, and the
                        ' remaining fractions are still sold.
                        FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao gravar a numeração do item para as suas frações", False)
                    End Try

                Next i

            Next z

            ' Resetting the ECF price keeps the last fraction's price from carrying into a later,
            ' non-fractional sale.
            ArmazenaPrecoECF = "0"
            'Chamada para recalcular o desconto
            FuncoesDados.CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

            Rtn = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ArmazenaObservacao = ""
            VendendoFracao = False
            ArmazenaUmTerco = False
            acrescimoFracionadoItem = 0

            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
        End Try
        Return Rtn
    End Function

    ''' <summary>
    ''' Splits the scale-label barcode in txtInputDado into a product code and a quantity, looks up
    ''' the product, and fills the Armazena* fields. It returns False, with an empty display, when
    ''' the lookup throws or finds no name.
    ''' </summary>
    Private Function Verifica_Produto() As Boolean
        Dim rtnF As Boolean = False

        Try
            Dim Teste As String
            Dim sCodigo As String
            Dim sQuantidade As String
            Select Case ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Etiqueta_Balanca
                ' FILIZOLA, TOLEDO and any other model take the code from characters 3–7 and the
                ' quantity from 8–12. For example, "2012345006789" gives code "12345" and quantity
                ' "00678". URANO takes 4 code characters and 6 quantity characters instead.
                Case "FILIZOLA", "TOLEDO"
                    sCodigo = Mid(txtInputDado.Text, 3, 5)
                    sQuantidade = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    sCodigo = Mid(txtInputDado.Text, 3, 4)
                    sQuantidade = Mid(txtInputDado.Text, 7, 6)
                Case Else
                    sCodigo = Mid(txtInputDado.Text, 3, 5)
                    sQuantidade = Mid(txtInputDado.Text, 8, 5)
            End Select

            Try
                ' The product is looked up by code and store. Retorno1 through Retorno6 receive
                ' the name, weighable flag, sale quantity, credits, price and fractional-sale
                ' flag, in that order.
                FuncoesDados.ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", FuncoesDados.ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & FuncoesDados.crtTexto(sCodigo) & "," & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja), False)
            Catch Erro As Exception
                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End Try

            ' An empty name means the code was not found, so the label is rejected.
            If FuncoesDados.ComCLS.Retorno1 = "" Then
                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End If

            ' Val keeps only the leading numeric part of the code, so "00123" becomes 123.
            ArmazenaCodigo = Val(sCodigo)
            ArmazenaProduto = FuncoesDados.ComCLS.Retorno1
            lblExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = FuncoesDados.ComCLS.Retorno2
            ArmazenaQtdeMaxima = FuncoesDados.ComCLS.Retorno3
            ArmazenaPromotor = FuncoesDados.ComCLS.Retorno4
            ArmazenaPreco = FuncoesDados.ComCLS.Retorno5

            ArmazenaVendaFracionada = FuncoesDados.ComCLS.Retorno6
            ' For weighable products a comma is inserted before the last three digits, giving
            ' three decimal places. For example, "00678" becomes "00,678". Lengths other than 4 to
            ' 6 leave ArmazenaQuantidade as it was.
            If ArmazenaPesavel = True Then
                Select Case Len(sQuantidade)
                    Case 4 : ArmazenaQuantidade = Mid(sQuantidade, 1, 1) & "," & Mid(sQuantidade, 2, 3)
                    Case 5 : ArmazenaQuantidade = Mid(sQuantidade, 1, 2) & "," & Mid(sQuantidade, 3, 3)
                    Case 6 : ArmazenaQuantidade = Mid(sQuantidade, 1, 3) & "," & Mid(sQuantidade, 4, 3)
                End Select
            Else
                ArmazenaQuantidade = sQuantidade
            End If

            ' Both branches pass through FormataQTDE, so the weighed value and the raw count reach
            ' the sale in the same format.
            ArmazenaQuantidade = ClassesDraveDex.ClasseFuncoesGerais.FormataQTDE(ArmazenaQuantidade)
            rtnF = True
        Catch EX As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

        Return rtnF
    End Function


    ''' <summary>
    ''' Builds the open-movement summary text into TextoCaixaECF. If the text is not blank, it is
    ''' printed on the ECF as a management report. A print failure shows a message, while any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub btnMenuResumo_Movimento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuResumo_Movimento.ItemClick
        ' TODAS
        Try

            FuncoesDados.ComCLS.EmiteMovimentoAbertoMC(ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                                           "CAIXA", _
                                                           "C:\ms\dravedex\dravedex.ini", _
                                                            FuncoesDados.ComCLS.FrmVenda, _
                                                           ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Modelo_ECF)

            If Trim(FuncoesDados.ComCLS.TextoCaixaECF) <> "" Then
                If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Modelo_ECF, _
                                   FuncoesDados.ComCLS.TextoCaixaECF, _
                                   "Gerenciais", _
                                   ClassesDraveDex.Configuracoes.Config.ConfigEstado, _
                                   FuncoesDados.ComCLS.comTempECF, _
                                   ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Serie_ECF, _
                                    ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, _
                                    ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, _
                                   ClassesDraveDex.Configuracoes.Config.CaixaNumero, _
                                   ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                   ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto, True, "") Then

                    MsgBox("Erro ao gerar impresso de resumo de movimento !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                End If
            End If

            ' The input box gets focus back whether or not anything was printed.
            FuncoesDados.LimpaeFoco(txtInputDado, False)


        Catch ex As Exception

        End Try

    End Sub

End Class

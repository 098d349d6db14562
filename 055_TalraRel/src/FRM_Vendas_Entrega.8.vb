' Runs the keyboard-driven delivery order screen: it loads a customer's existing order or starts a
' new one, loads that order's items and totals, and reacts to the *, Esc, \, F8 and minus keys.
' ClienteSelectPedido looks the order up through a stored procedure and fills the header fields
' and payment list. It then tags the order with itemNumero through CupomDeliveryUpdate and calls
' CarregaMesa, which loads the items and moves input to the next step. Each refusal branch after
' that tagging first tags the order back with -8888. Every key handler branches on
' PBOperacoes.Text, so the step set by MudaStatusDigitacao decides what each key does.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ClasseFuncoesTEF

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Rotina Inicializa Pedido "
    ''' <summary>
    ''' Returns True when an existing order is loaded or a new one is started. Entregador False is
    ''' the order-taking path and True is the courier dispatch path; every refusal leaves the result
    ''' False.
    ''' </summary>
    Private Function ClienteSelectPedido(ByVal Pedido As String, ByVal Entregador As Boolean) As Boolean
        ClienteSelectPedido = False
        UsarCLS.RotinaErro = "ClienteSelectPedido"
        Try
            Dim str As String

            ' Procedure arguments, in order: the fixed -8888, the customer code, the store and the
            ' order number.
            str = "Execute Seleciona_Pedido_Entrega "
            'Passagem do Codigo do Cliente
            str &= crtNumero(-8888)
            str &= "," & crtNumero(txtCodigo.Text)
            'Passagem da Loja
            str &= "," & crtNumero(UsarCLS.ConfigLoja)
            'Passagem da Pedido
            str &= "," & crtNumero(Pedido)

            ' The code reads the results back by position: Retorno1 is the order number, Retorno3
            ' the order time, Retorno4 and Retorno6 the employee name and code, Retorno5 the
            ' departure time, Retorno7 the pickup flag, Retorno9 the target store and Retorno10
            ' the central number.
            If Not UsarCLS.ProcuraCampos("Nº Cupom Entrega", _
                                       "Forma Pagamento", _
                                       "Data Entrega", _
                                       "Nome Funcionário", _
                                       "Horário Saída", _
                                       "Garçom", _
                                       "Retirada Balcão", _
                                       "ECF", _
                                       "Loja Destino Pedido", _
                                       "Nº Cupom Entrega Central", _
                                       UsarCLS.ConexaoDados, str, False) Then
                ' No order found: order taking goes straight to a new order, while dispatch warns
                ' and stops.
                If Entregador = False Then
                    itemNovo = True
                    GoTo MarotoAnalisaF10
                Else
                    MsgBox("Pedido nao encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                ' A row with an empty order number is treated as an order on hold. Order taking
                ' moves this customer's pending rows (Mesa -8888, Impresso Pendente = 1) onto
                ' itemNumero and then starts a new order; dispatch refuses.
                If UsarCLS.Retorno1 = "" Then
                    If Entregador = False Then
                        itemNovo = True
                    Else
                        MsgBox("Esse atendimento esta em espera !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, _
                                                "UPDATE Movimentação SET [Mesa] = " & itemNumero & _
                                                " WHERE Mesa = -8888 AND [Código Cliente] = " & crtNumero(txtCodigo.Text) & " AND [Impresso Pendente] = 1", False) Then
                        Return False
                    End If
                    GoTo MarotoAnalisaF10
                End If
            End If

            ' A non-central store with central delivery enabled shows both numbers, e.g. "15 /
            ' 302". The Tag keeps only the local number, and every later query uses the Tag.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                txtPedido.Text = UsarCLS.Retorno1 & " / " & UsarCLS.Retorno10
            Else
                txtPedido.Text = UsarCLS.Retorno1
            End If
            txtPedido.Tag = UsarCLS.Retorno1
            ' CDate throws if Retorno3 is not a date, and the outer handler reports it.
            txtHoraPedido.Text = CDate(UsarCLS.Retorno3).ToLongTimeString
            txtHoraPedido.Tag = UsarCLS.Retorno3
            ' The elapsed minutes go to RetornaDiffHora, e.g. an order placed at 19:10 and read at
            ' 19:55 gives 45.
            txtTempo.Text = RetornaDiffHora(DateDiff(DateInterval.Minute, CDate(UsarCLS.Retorno3), Now))
            txtEntregador.Text = UsarCLS.Retorno4
            txtEntregador.Tag = UsarCLS.Retorno6
            itemRetiradaBalcao = CBool(UsarCLS.Retorno7)
            EntregaCentralLoja = UsarCLS.Retorno9

            'Seleciona Todas Forma_Pagamentos da Conta Selecionada
            Dim Codigo As New System.Data.DataSet
            ' Payment forms are joined with " | " in Ordenador order and null rows are skipped,
            ' e.g. "Dinheiro | Cartão".
            Codigo = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & txtPedido.Tag & " ORDER BY Ordenador", False)

            For i As Integer = 0 To Codigo.Tables(0).Rows.Count - 1
                If Not IsDBNull(Codigo.Tables(0).Rows(i).Item("Forma de Pagamento")) Then
                    If txtFormaPgto.Text <> "" Then
                        txtFormaPgto.Text += " | " & Codigo.Tables(0).Rows(i).Item("Forma de Pagamento")
                    Else
                        txtFormaPgto.Text = Codigo.Tables(0).Rows(i).Item("Forma de Pagamento")
                    End If
                End If
            Next
            ' A failure while disposing the data set is ignored.
            Try
                Codigo.Dispose()
            Catch ex As Exception
            End Try

            ' A departure time that parses as a date means the courier has already left.
            If IsDate(UsarCLS.Retorno5) Then
                itemEntregadorSaiu = True
            Else
                itemEntregadorSaiu = False
            End If

            ' Counter pickup locks the customer fee, shows no courier and sets the real fee to
            ' zero.
            If itemRetiradaBalcao = True Then
                txtTaxaCliente.ReadOnly = True
                txtEntregador.Text = "RETIRADA BALCÃO"
                txtTaxaReal.Text = FormataPreco(0)
            End If

            ' Tags the order with itemNumero so that CarregaMesa loads its items into this screen.
            If Not UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, itemNumero, False) Then
                Return False
            End If

            ' If loading fails, the order is tagged back with -8888; the result of that reset is
            ' not checked.
            If Not CarregaMesa(Entregador) Then
                UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, -8888, False)
                Return False
            End If

            ' On the central store, an order bound for another store cannot be edited while any of
            ' its Movimentação rows still has Capturado = 0.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                If EntregaCentralLoja <> "" Then
                    If UsarCLS.ConfigLoja <> EntregaCentralLoja Then

                        str = "SELECT "
                        str &= vbTab & "[Capturado]"
                        str &= "FROM "
                        str &= vbTab & "[Movimentação] "
                        str &= "WHERE "
                        str &= vbTab & "[Nº Cupom Entrega] = " & txtPedido.Tag & " AND [Capturado] = 0 "
                        str &= "ORDER BY "
                        str &= vbTab & "[Capturado]"

                        If UsarCLS.ProcuraCampos1("Capturado", UsarCLS.ConexaoDados, str, False) Then

                            ' Releases the order before warning; Exit Function leaves the result
                            ' False.
                            If Not UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, "-8888", False) Then
                                Return False
                            End If

                            MontaMsgBox("Esse pedido ainda não foi capturado pela loja, portando não pode ser alterado !", 2, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' In order taking, an order that has already been dispatched is released. The user can
            ' then choose a new order for the same customer (continuing to the new-order block) or
            ' stop.
            If Entregador = False Then
                If itemEntregadorSaiu = True Then
                    If Not UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, -8888, False) Then
                        Return False
                    End If

                    If MsgBox("Este pedido ja foi expedido, abrir um novo para esse cliente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        itemNovo = True
                    Else
                        Return False
                    End If
                End If
            Else
                ' Dispatching a counter-pickup order is refused unless the screen is in
                ' Recebimento mode.
                If itemRetiradaBalcao = True And Recebimento = False Then
                    If Not UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, -8888, False) Then
                        Return False
                    End If

                    MsgBox("Saida de entregador nao necessaria, este pedido e para retirada balcao !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

' New-order block: it clears the form, stamps the current time and loads itemNumero in
' order-taking mode. If that load fails, the form is erased.
MarotoAnalisaF10:
            If itemNovo = True Then
                FrmClearE()
                txtHoraPedido.Text = Now.ToLongTimeString
                If Not CarregaMesa(False) Then
                    FrmErase()
                    Exit Function
                End If
            End If

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Loads itemNumero's items into lstProduto, recalculates the totals and then sets the next
    ''' input step. NaoEncerrado is passed on to ProdutoCarregaNumero, and Repetido keeps the
    ''' current step in order-taking mode.
    ''' </summary>
    Private Function CarregaMesa(ByVal Entregador As Boolean, Optional ByVal NaoEncerrado As Boolean = False, Optional ByVal Repetido As Boolean = False) As Boolean
        CarregaMesa = False
        Try
            If Not ProdutoCarregaNumero(lstProduto, itemNumero, False, NaoEncerrado) Then
                Return False
            End If

            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) Then
                Return False
            End If

            ' Dispatch: a counter pickup in Recebimento mode tries DeliveryExpede and falls back
            ' to the Código step if it fails. Any other order asks for the courier, prefilled with
            ' the stored courier code when that code is above zero.
            If Entregador Then
                If itemRetiradaBalcao Then
                    If Recebimento = True Then
                        If Not DeliveryExpede() Then
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        End If
                    End If
                Else
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Entregador", 8, "")
                    If C_dblCampo(txtEntregador.Tag) > 0 Then
                        txtInputDado.Text = txtEntregador.Tag
                    End If
                End If
            Else
                ' Order taking asks for the operator (masked with "*") when configured, otherwise
                ' for a product code.
                If Not Repetido Then
                    If UsarCLS.Config_Entrega_Pedir_Operador = True Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Operador", 4, "*")
                    Else
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    End If
                End If
            End If

            Return True
        Catch ExCarregaMesa As Exception
            UsarCLS.MontaMsgErro(ExCarregaMesa.Message, True)
            UsarCLS.MontaInsertErro(ExCarregaMesa.Message)
        End Try
    End Function

#Region " Tecla Asterisco * "

    ''' <summary>
    ''' At the Código step, * switches to entering a product quantity, but only when barcode or
    ''' no-quantity shortcuts are configured. At the Quantidade step, it opens the observation
    ''' picker for ArmazenaSubgrupo and keeps the chosen text.
    ''' </summary>
    Private Sub AnalisaAsterisco()
        UsarCLS.RotinaErro = "AnalisaAsterisco"
        Try
            Select Case PBOperacoes.Text
                Case "Código"
                    If UsarCLS.Config_Vendas_Codigo_Barras = True _
                    Or UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = True Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade Produtos", 6, "")
                    End If
                Case "Quantidade"
                    TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
                    ArmazenaObservacao = UsarCLS.arzExpliquePadrao
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region " Tecla Esc "

    ''' <summary>
    ''' Esc backs out by step. Order and function steps return to Telefone, and Telefone or the cash
    ''' steps erase the form. Código and Operador only clear the input, Entregador behaves like F8,
    ''' and the quantity steps drop the stored product and return to Código.
    ''' </summary>
    Private Sub AnalisaEsc()

        UsarCLS.RotinaErro = "AnalisaEsc"
        Try
            Select Case PBOperacoes.Text
                Case "Função", "Pedido", "Pedido Central"
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")

                Case "Telefone"
                    FrmErase()

                Case "Valor Repique", "Atendente Repique", "Troco Extra", "Sangria"
                    FrmErase()

                Case "Código", "Operador"
                    LimpaeFoco(txtInputDado, True)

                Case "Entregador"
                    Valida_F8()

                Case "Quantidade", "Quantidade Produtos"
                    LimpaArmazenaProdutos()
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region " Tecla Barra \ "

    ''' <summary>
    ''' \ sells a fractional product, and only at the Código step.
    ''' </summary>
    Private Sub AnalisaBarra()
        UsarCLS.RotinaErro = "AnalisaBarra"
        Try
            Select Case PBOperacoes.Text
                Case "Código"
                    VendeProdutoFracionado()
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region " Tecla F8 Cancela"

    Private Sub PbMenuCancela_Operacao_F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Operacao_F8.Click
        Try
            Valida_F8()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The F8 menu and the input box are disabled while this runs. Finally always re-enables them
    ''' with the F8 shortcut, even after an early Return or an error.
    ''' </summary>
    Private Function Valida_F8() As Boolean
        Try
            BloqueiaMenu(PbMenuCancela_Operacao_F8)
            txtInputDado.Enabled = False
            Select Case PBOperacoes.Text
                Case "Telefone"
                    LimpaeFoco(txtInputDado, True)
                Case "Função", "Pedido", "Pedido Central", "Valor Repique", "Atendente Repique", "Troco Extra", "Sangria"
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")

                Case Else
                    If PBOperacoes.Text <> "Entregador" Then
                        ' With an ECF in use, a TEF licence, the ECF ready and more than one list
                        ' item, F8 offers a choice. Yes cancels without the confirmation below,
                        ' and No finishes the order as a TEF payment instead. The Entregador step
                        ' never gets this choice.
                        If UsarCLS.UsandoECF And Licenca_TEF And ECF_OK And lstProduto.Items.Count > 1 Then
                            If MsgBox("Cancelar operação atual ou pagamento com TEF ?" & vbCr & vbCr _
                                                    & "SIM = Cancela operação atual" & vbCr _
                                                    & "NAO = Pagamento com TEF", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                                GoTo CancelaOperacao
                            Else
                                FinalizaEntrega(False, True, False)
                                Exit Function
                            End If
                        End If
                    End If
                    ' Without that prompt, a started order still needs confirmation before it is
                    ' cancelled.
                    If PedidoComecou Then
                        If (MsgBox("Cancelar operação atual ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No) Then
                            Return False
                        End If
                    End If

CancelaOperacao:
                    ' The cancellation order matters: items first, then the delivery record with
                    ' -8888, then the central status. If any step fails, the function returns
                    ' early and the form is not erased.
                    If Not UsarCLS.ProdutoCanceloF8(itemNumero, 0) Then
                        Return False
                    End If

                    If Not UsarCLS.EntregaVerificaF8(UsarCLS.ConexaoDados, txtPedido.Tag, itemNumero, -8888, UsarCLS.ConfigUsuarioNome, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, itemNovo) Then
                        Return False
                    End If

                    If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                        ' Only an existing, started order reports its status back to the central.
                        If PedidoComecou = True And itemNovo <> True Then
                            If Not StatusCentral(txtPedido.Tag, EntregaCentralLoja) Then
                                Return False
                            End If
                        End If
                    End If

                    FrmErase()
            End Select

            Return True
        Catch exf8 As Exception
            MsgBox(exf8.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuCancela_Operacao_F8, Shortcut.F8)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Minus key: it does nothing at Função, and opens Função from an empty Telefone input. At
    ''' Pedido it cancels the courier; at any other step it cancels an item and recalculates the
    ''' totals, erasing the form if that fails.
    ''' </summary>
    Private Sub AnalisaMenos()
        UsarCLS.RotinaErro = "AnalisaMenos"
        Try
            Select Case PBOperacoes.Text
                Case "Função"
                Case "Telefone"
                    If txtInputDado.Text = "" Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Função", 3, "")
                    End If

                Case "Pedido"
                    CancelaMotoqueiroFRM()

                Case Else
                    If Not ProdutoCancelaVenda( _
                                        lstProduto, _
                                        itemNumero, _
                                        True, _
                                        False, False, False, False, _
                                        UsarCLS.ConfigEstado, _
                                        UsarCLS.FrmVenda, _
                                        UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado, _
                                        UsarCLS.Config_Entrega_Central_de_Entrega_Central, _
                                        UsarCLS.Config_Cartao_Happy_Hour, _
                                        False) _
                       Then
                        Exit Sub
                    End If

                    If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) Then
                        FrmErase()
                    End If
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region " Rotina LimpaQTDE "

    ''' <summary>
    ''' Clears the stored quantity, and any error is ignored.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class

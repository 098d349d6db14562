' Handles the delivery-order screen's actions: finishing a delivery, cancelling a courier
' departure or counter pickup, listing and repeating a customer's earlier orders, applying a
' discount, opening the courier receipt screen and leaving for the table, card or counter sale
' screens. Most actions read the customer code in txtCodigo or the typed value in txtInputDado and
' end by clearing and refocusing txtInputDado. Repeating an order runs in a fixed order:
' CapturaRowDaGrade fills itemRepetidoData and itemRepetidoNumero from the grid,
' ComCLS.RepetePedidoAnterior copies that order, and CarregaMesa reloads it. Every screen switch
' validates pending typing, may show a sector selector, records the target in ComCLS.FrmVenda and
' ComCLS.UsandoTouch, stops Timer1 and closes the form.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports RenbeTia
Imports GalreVia
Imports EmissorEletronico

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'Variaveis Globais

    Private Function FinalizaDelivery() As Boolean
        ' Recebimento chooses the path: when False, the order is only updated with the fixed
        ' "-8888" value and the form is cleared. When True, the courier's return is recorded and
        ' the order is received with the customer's fiscal data.
        If Me.Recebimento = False Then
            If ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, Me.txtPedido.Tag, "-8888", False) = True Then
                ' FrmErase runs only after the update succeeds, so a failed update leaves the form
                ' as it was and returns False.
                FrmErase()
            Else
                Return False
            End If
        Else
            ' The flag is set before EntradaEntregador is called, so it stays True even when that
            ' call fails and the method returns False.
            Me.itemEntregadorSaiu = True
            If Not ComCLS.EntradaEntregador(Me.txtPedido.Tag) Then
                Return False
            End If
            ' The fidelity and CPF-on-receipt choices are copied into ClienteEcfNfe before
            ' PedidoRecebe runs, so the receipt uses the values on screen at this moment.
            ClienteEcfNfe.PontosFidelidade = Me.chkFidelidadeWeb.Checked
            ClienteEcfNfe.CpfNoCupomFiscal = Me.chkCpfNoCupomFiscal.Checked
            ' CPF takes precedence over CNPJ: with both filled, only the CPF is sent. With neither
            ' filled, the field is set to an empty string so an earlier customer's document is not
            ' reused.
            If Me.txtCPF.Text <> "" Then
                ClienteEcfNfe.CPF = Me.txtCPF.Text
            ElseIf Me.txtCNPJ.Text <> "" Then
                ClienteEcfNfe.CPF = Me.txtCNPJ.Text
            Else
                ClienteEcfNfe.CPF = ""
            End If
            If PedidoRecebe(False) = False Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Function CancelaMotoqueiroFRM() As Boolean
        Dim Saida As Boolean = False
        Try
            ' A typed value that converts to zero ends the cancellation and clears Recebimento.
            ' Like every early exit here, it returns False, because the function's result variable
            ' is never assigned, while the Finally block still clears the input.
            If FuncoesDados.C_dblCampo(Me.txtInputDado.Text) = 0 Then
                Me.Recebimento = False
                Exit Function
            End If
            If FuncoesDados.Licenca_Terminal_Lancamento = True Then
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                Me.Recebimento = False
                Exit Function
            End If

            'Tenta pegar isRetiradaBalcao
            Dim Sql As String
            Dim isRetiradaBalcao As Boolean
            Dim CodigoLoja As String
            ' The lookup query is built by concatenation, with each argument passed through
            ' crtNumero. It uses the same "-8888" value as FinalizaDelivery, then the customer
            ' code, this store and the typed order number.
            Sql = "Execute Seleciona_Pedido_Entrega "
            Sql += FuncoesDados.crtNumero("-8888")
            Sql += "," & FuncoesDados.crtNumero(Me.txtCodigo.Text)
            Sql += "," & FuncoesDados.crtNumero(ConfigLoja)
            Sql += "," & FuncoesDados.crtNumero(Me.txtInputDado.Text)
            ' ProcuraCampoBD reads the two named columns into ComCLS.Retorno1 and Retorno2. Both a
            ' failed query and an empty Retorno1 are reported as an order that was not found.
            If Not ComCLS.ProcuraCampoBD("Retirada Balcão", "Loja Destino Pedido", Config.ConexaoDados, Sql, False) Then
                MsgBox("Pedido não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If ComCLS.Retorno1 <> "" Then
                ' Retorno1 is converted implicitly to Boolean here, so it must hold a value VB can
                ' convert, such as "True" or "False".
                isRetiradaBalcao = ComCLS.Retorno1
                CodigoLoja = ComCLS.Retorno2
            Else
                MsgBox("Pedido não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' With the delivery central enabled, only the central may cancel a counter pickup. A
            ' delivery may be cancelled only by its own store, unless the order carries no store
            ' code.
            If Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                If isRetiradaBalcao Then
                    If Not Config.Config_Entrega_Central_de_Entrega_Central Then
                        MsgBox("Operação não permitida, apenas a central tem acesso a essa função !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                Else
                    If CodigoLoja <> "" Then
                        If ConfigLoja <> CodigoLoja Then
                            MsgBox("Este pedido nao pertence a essa loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' When a fiscal printer (ECF) is in use, counter pickups are refused here, whatever
            ' the central settings.
            If isRetiradaBalcao = True And ComCLS.UsandoECF = True Then
                MsgBox("Retirada balcão não pode ser cancelada deste pedido !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' If the user lacks the right, a supervisor password screen can still authorise the
            ' action. Refusing it clears the input without moving focus away.
            If Not ComCLS.ChecaDireitoAcesso("CANCELAMENTO SAIDA ENTREGADOR", Config.ConfigUsuarioCodigo, FuncoesDados.VazioTxt, "0", "0", "0", "1") Then
                If Not FuncoesDados.TelaPassword(False, "CANCELAMENTO SAIDA ENTREGADOR", "Visualizar", True) Then
                    FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                    Exit Function
                End If
            End If

            If Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                If isRetiradaBalcao Then
                    ' The central operation is logged under a different store for each case: a
                    ' pickup under the order's own store (CodigoLoja), a delivery under this store
                    ' (ConfigLoja). Each case also sets a different flag position.
                    If Not ComCLS.OperacaoCEInsert(Config.ConexaoDados, Me.txtInputDado.Text, CodigoLoja, False, False, True, False, False, False, False, False, False) Then
                        Saida = False
                        Exit Function
                    End If
                Else
                    If Not ComCLS.OperacaoCEInsert(Config.ConexaoDados, Me.txtInputDado.Text, ConfigLoja, False, True, False, False, False, False, False, False, False) Then
                        Saida = False
                        Exit Function
                    End If
                End If
            End If

            ' The departure or pickup is cancelled only after the central log succeeds.
            ' EnterNoPedido then reloads the order, so the screen shows its new state before the
            ' success message appears.
            If Not ComCLS.EntregaCancelaSaidaOuRetirada(Config.ConexaoDados, Me.txtInputDado.Text, False) Then
                Saida = False
                Exit Function
            End If

            If Not EnterNoPedido(False, False) Then
                Saida = False
                Exit Function
            End If
            If isRetiradaBalcao Then
                MsgBox("Retirada balcão cancelada com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Else
                MsgBox("Entregador cancelado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If
            Saida = True

        Catch ex As Exception
            ' Exceptions are shown to the user and also saved as error records. The result then
            ' stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(Me.txtInputDado, True)
        End Try
        Return Saida
    End Function

    Private Sub btnMenuListarPedidosAnteriores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuListarPedidosAnteriores.ItemClick
        Try
            MenuExibePedido()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each call toggles itemAnteriorPedido between listing all of the customer's earlier orders
    ''' and only the last one. The menu caption is set to offer the other mode next time.
    ''' </summary>
    Private Function MenuExibePedido() As Boolean
        Dim Saida As Boolean = False
        Try
            ' With no customer loaded, nothing is listed and the toggle keeps its state.
            If Me.txtCodigo.Text <> "" Then
                Me.txtInputDado.Enabled = False
            Else
                Saida = False
                Exit Function
            End If
            If Me.itemAnteriorPedido = True Then
                Me.itemAnteriorPedido = False
                Me.btnMenuListarPedidosAnteriores.Caption = "Listar Último Pedido do Cliente"
            Else
                Me.itemAnteriorPedido = True
                Me.btnMenuListarPedidosAnteriores.Caption = "Listar Pedidos Anteriores do Cliente"
            End If
            ' The function returns True only when the listing succeeds and finds no rows. When
            ' rows come back, focus moves to the grid and the result stays False, although the
            ' Finally block then moves focus back to txtInputDado.
            If ClientePedidoExibe(Me.itemAnteriorPedido) = False Then
                FuncoesDados.MontaMsgBox("Erro ao listar último pedido do cliente !", 3, Config.paf_nome)
            Else
                If Me.GridView2.RowCount > 0 Then
                    FuncoesDados.LimpaeFoco(Me.GridControl1, False)
                Else
                    Saida = True
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
        End Try
        Return Saida
    End Function

    Private Sub btnMenuRepeteUltimoPedido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRepeteUltimoPedido.ItemClick
        Try
            RepetePedidoCliente(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuRepetePedidoSelecionado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRepetePedidoSelecionado.ItemClick
        Try
            RepetePedidoCliente(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ultimo = True always reads row handle 0, the grid's first row. Otherwise it reads the
    ''' focused row, and a negative handle (no data row focused) is refused with a message.
    ''' </summary>
    Private Function CapturaRowDaGrade(Ultimo As Boolean) As Boolean
        Dim Saida As Boolean = False
        Try
            If Me.GridView2.RowCount <= 0 Then
                Saida = False
                Exit Function
            End If
            Dim Rows As Integer = 0
            If Ultimo = False Then
                Rows = Me.GridView2.FocusedRowHandle
                If Rows < 0 Then
                    MsgBox("Selecione uma linha que contém produto e depois use a função de repetir !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If
            Me.itemRepetidoData = Me.GridView2.GetRowCellDisplayText(Rows, "Data Caixa")
            Me.itemRepetidoNumero = Me.GridView2.GetRowCellDisplayText(Rows, "Nº Cupom")
            ' In VB, comparing a String with Nothing treats an empty string as equal. A row with
            ' blank "Data Caixa" or "Nº Cupom" text therefore returns False, just like a missing
            ' one.
            If Me.itemRepetidoData <> Nothing And Me.itemRepetidoNumero <> Nothing Then
                Saida = True
            Else
                Saida = False
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Saida
    End Function

    Private Function RepetePedidoCliente(Ultimo As Boolean) As Boolean
        Dim Saida As Boolean = False
        Try
            ' Input and the repeat menu are locked for the whole run. The Finally block always
            ' unlocks the menu again with the F4 shortcut and refocuses the input, even on early
            ' exits.
            Me.txtInputDado.Enabled = False
            BloqueiaMenu(Me.btnMenuRepeteUltimoPedido)
            If Me.txtCodigo.Text = "" Then
                Saida = False
                Exit Function
            End If
            ' The lblOperacoes caption shows which value the screen expects next. While it asks
            ' for the courier, the repeat is silently ignored. While it asks for the operator, the
            ' user is told to enter one first.
            If Me.lblOperacoes.Text = "Entregador" Then
                Saida = False
                Exit Function
            ElseIf Me.lblOperacoes.Text = "Operador" Then
                MsgBox("Digite o operador primeiro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If CapturaRowDaGrade(Ultimo) = False Then
                Saida = False
                Exit Function
            End If
            ' Repeating is allowed only into an order with no items yet, so copied items never mix
            ' with ones already entered.
            If Me.PedidoComecou = True Then
                MsgBox("Pedido iniciado, não é possível repetir !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            Dim OperadorRep As String
            ' The repeated order is recorded under the operator typed on this screen when the
            ' setting requires one. Otherwise it uses the logged-in user's name.
            If Config.Config_Entrega_Pedir_Operador Then
                OperadorRep = Me.ArmazenaOperador
            Else
                OperadorRep = Config.ConfigUsuarioNome
            End If
            If Not ComCLS.RepetePedidoAnterior(Config.ConexaoDados, Me.itemRepetidoData, Me.itemRepetidoNumero, Me.txtCodigo.Text, Me.itemNumero, Me.txtObs.Text,
                                               Me.txtTaxaCliente.Text, Me.txtNome.Text, Me.txtTelefone.Text, Config.TerminalNumero, Me.txtContadorInteiros.Text,
                                               Config.Config_Data_Movimento_ECF, False, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, OperadorRep, ConfigLoja) Then
                Saida = False
                Exit Function
            End If

            If CarregaMesa(False, True, True, False) = False Then
                Saida = False
                Exit Function
            End If

            ' More than one line in lstProduto means items were copied. The order is then marked
            ' as started, so a second repeat is refused, and the item counter continues from
            ' column 6 of the last line.
            If Me.lstProduto.Items.Count > 1 Then
                Me.PedidoComecou = True
                Me.txtContadorInteiros.Text = FuncoesDados.GetLstTexto(Me.lstProduto, Me.lstProduto.Items.Count - 1, 6)
            End If

            Saida = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(Me.btnMenuRepeteUltimoPedido, Shortcut.F4)
            FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
        End Try
        Return Saida
    End Function

    Private Function AplicaDesconto() As Boolean
        Dim Saida As Boolean = False
        Try
            ' Any existing discount is cancelled first, so a new discount replaces the old one
            ' instead of stacking on it.
            If DescontoCancela(False) = False Then
                Saida = False
                Exit Function
            End If
            If FuncoesDados.TelaEscolheDesconto(Me.txtTotal.Text, False, False) = False Then
                Saida = False
                Exit Function
            End If
            Dim TotalAplicaDesconto As String = Me.txtTotal.Text

            ' For the default discount "X1" with the subtotal-only setting, the delivery fee is
            ' left out of the base. For example, a 50.00 total with a 5.00 fee gives a base of
            ' 45.00.
            If ComCLS.CodigoDesconto = "X1" And Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal = True Then
                TotalAplicaDesconto = FuncoesDados.C_decCampo(Me.txtTotal.Text) - FuncoesDados.C_decCampo(Me.txtTaxaEntrega.Text)
            End If

            If FuncoesDados.ValidaTipoDesconto(Me.itemNumero, TotalAplicaDesconto) = False Then
                Saida = False
                Exit Function
            End If
            ' A chosen discount of zero or less still counts as success, and the totals stay
            ' unchanged.
            If FuncoesDados.C_dblCampo(ComCLS.DescontoNormal) <= 0 Then
                Saida = True
                Exit Function
            End If
            ' The displayed discount is the normal discount plus the combo discount plus the
            ' fidelity-exchange discount. The total is then rebuilt from the subtotal, not from
            ' the old total. For example, a subtotal of 45.00, a fee of 5.00 and a discount of
            ' 4.50 give a total of 45.50.
            Me.txtDesconto.Text = FuncoesDados.FormataPreco(ComCLS.DescontoNormal + Me.comboDesconto.Resumo.ValorCombos + ComCLS.DescontoTrocaFidelidade)
            Me.txtTotal.Text = FuncoesDados.FormataPreco((FuncoesDados.C_dblCampo(Me.txtSubtotal.Text) + FuncoesDados.C_dblCampo(Me.txtTaxaEntrega.Text)) - FuncoesDados.C_dblCampo(Me.txtDesconto.Text))
            Saida = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Saida
    End Function

    Private Sub btnMenuRecebimentoEntregador_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRecebimentoEntregador.ItemClick
        Try
            PedeEntregador_Rec()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PedeEntregador_Rec() As Boolean
        Dim Saida As Boolean = False
        Try
            Try
                ' The receipt is checked against the "RECEBER CONTA" right for the current user
                ' and user GUID. There is no password fallback, unlike the courier cancellation.
                If ComCLS.ChecaDireitoAcesso("RECEBER CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, "0", "0", "0", "1") = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

                'Validação
                If ValidaEmDigitacao(False, False) = False Then
                    Saida = False
                    Exit Function
                End If

                ' The courier receipt screen is opened for this sale's GUID. Errors in the inner
                ' block are only logged, and the outer Finally still refocuses the input.
                If FuncoesDados.TelaRec_Entregador(Me.GuidVendaGravar.ToString) = False Then
                    Saida = False
                    Exit Function
                End If

            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            End Try

        Finally
            FuncoesDados.LimpaeFoco(Me.txtInputDado, True)
        End Try
        Return Saida
    End Function

    Private Sub btnMenuTelaMesa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaMesa.ItemClick
        Try
            VerificaTrocaTelaTEF()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub VerificaTrocaTelaTEF()
        Try
            ' Only while the screen waits for an order code, a TEF licence is present, and either
            ' a working ECF is in use or the system mode is 5 or 11, does this button finalise the
            ' delivery with card payment. In every other case it switches to the table screen.
            If Me.lblOperacoes.Text = "Código" And ((ComCLS.UsandoECF = True And ECF_OK = True) Or (Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11)) And Licenca_TEF = True Then
                Me.FinalizaEntrega(False, False, True, False, Me.GuidVendaGravar.ToString, True, False)
            Else
                ClickTelaMesa()
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub ClickTelaMesa()
        Try
            ' An unfinished entry blocks every screen switch, and focus returns to the input.
            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            ' The sector selector is shown only when the user has table sectors. Cancelling it
            ' keeps this form open.
            Dim Lista As List(Of SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores("Mesa", Config.ConfigUsuarioCodigo)
            If Lista.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Lista) = False Then
                    Exit Sub
                End If
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = False
            ' Only the switch to the table screen also hides FRM_Vendas_Entregas_Memoria. The card
            ' and counter switches leave it as it is.
            FRM_Vendas_Entregas_Memoria.Visible = False
            ' Timer1 is stopped before Close so its tick cannot run on a form that is closing.
            Me.Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuTelaCartao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaCartao.ItemClick
        Try
            ClickTelaCartao()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClickTelaCartao()
        Try
            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            Dim Lista As List(Of SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores("Cartão", Config.ConfigUsuarioCodigo)
            If Lista.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Lista) = False Then
                    Exit Sub
                End If
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = False
            Me.Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuTelaBalcao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaBalcao.ItemClick
        Try
            ' With the "G-ECF" printer model, the counter screen is refused before any validation
            ' runs.
            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                MsgBox("Não é possível utilizar tela de balcão com G-ECF", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            ClickTelaBalcao()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClickTelaBalcao()
        Try
            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            Dim Lista As List(Of SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores("Balcão", Config.ConfigUsuarioCodigo)
            If Lista.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Lista) = False Then
                    Exit Sub
                End If
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Balcão"
            ComCLS.UsandoTouch = False
            Me.Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as ClickTelaMesa, except that it sets UsandoTouch to True and leaves
    ''' FRM_Vendas_Entregas_Memoria unchanged.
    ''' </summary>
    Private Sub ClickTelaMesaTouch()
        Try
            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            Dim Lista As List(Of SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores("Mesa", Config.ConfigUsuarioCodigo)
            If Lista.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Lista) = False Then
                    Exit Sub
                End If
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = True
            Me.Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as ClickTelaCartao, except that it sets UsandoTouch to True for the touch
    ''' version of the card screen.
    ''' </summary>
    Private Sub ClickTelaCartaoTouch()
        Try
            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            Dim Lista As List(Of SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores("Cartão", Config.ConfigUsuarioCodigo)
            If Lista.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Lista) = False Then
                    Exit Sub
                End If
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = True
            Me.Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

End Class

' Runs the whole-order cancel, receipt viewing, last-receipt deletion, menu catalog, quantity
' change, tip posting, window and clock behaviour for the delivery sales form. Each menu click
' handler calls a worker routine and discards any exception. A worker first locks its menu item
' and the input box, then runs guard checks that stop with a message box, and calls shared helpers
' on ComCLS and the database. Its Finally block then refocuses the input box and re-enables the
' menu item with its shortcut. The workers share form state: the order number kept in
' txtPedido.Tag, itemNumero, GuidVendaGravar, comboDesconto, AllowClose and carregouForm.
Imports System.ComponentModel
Imports Util.Conversoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Fidelidade
Imports System.Threading
Imports System.Timers
Imports ClassesDraveDex.Configuracoes


Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm


#Enable Warning BC42364 ' Functions and 'Public Property' accessors without 'Exit Function' or 'Return' statements return Nothing value if not all control paths return a value.
#Disable Warning BC42353 ' Function 'CancelaCompleto' declared as 'Boolean' and thus should return a value on all code paths. Are you missing a 'Return' statement?

    ''' <summary>
    ''' Cancels every item of the current delivery order. An empty customer code returns False. An
    ''' order with a fiscal receipt or exit time, or one blocked by license or central rules, is
    ''' refused. A not yet saved order (itemNovo) takes a short path that only removes its items and
    ''' clears the form. Any GoTo Errou leaves the Try, runs the Finally block and lands on the
    ''' label after it, so the function returns the Boolean default, False.
    ''' </summary>
    Private Function CancelaCompleto() As Boolean
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Function doesn't return a value on all code paths. Are you also missing a 'Return' statement?
        Dim Cupom_COO As String
        Dim CtrlSaida As String
        Dim Loja As String

        Try
            ' The Finally block re-enables this menu item with F9, so every exit path, including
            ' Return False and GoTo Errou, restores it.
            BloqueiaMenu(btnMenuCancela_Todo_Pedido)
            txtInputDado.Enabled = False

            Dim CmdCupom As String = ""

            Dim ImpressoraFiscal As String
            ' Tag holds the order number. When it converts to 0, the printed-receipt check below
            ' is skipped.
            ImpressoraFiscal = C_numCampo(txtPedido.Tag)

            If Trim(txtCodigo.Text) = "" Then
                Return False
            Else
                If ImpressoraFiscal <> 0 Then
                    CmdCupom = "Execute Seleciona_Pedido_Entrega "

                    ' Procedure arguments are appended comma-separated in order: a fixed first
                    ' value, customer code, store, order number.
                    CmdCupom &= crtNumero(-8888)
                    CmdCupom &= "," & crtNumero(txtCodigo.Text)
                    CmdCupom &= "," & crtNumero(ConfigLoja)
                    CmdCupom &= "," & crtNumero(ImpressoraFiscal)

                    Dim sCampos As String = "Horário Saída"
                    ' The two requested fields come back in Retorno1 and Retorno2. If the query
                    ' finds nothing, the check is skipped and cancellation goes on.
                    If ComCLS.ProcuraCampos(sCampos, "COO", "", "", "", "", "", "", "", "", ConexaoDados, CmdCupom, False) Then
                        Dim PedidoIniciado As Boolean
                        ' A nonblank exit time or a nonblank COO is enough to refuse. For example,
                        ' a stored COO means a receipt was printed.
                        PedidoIniciado = Len(Trim$(ComCLS.Retorno1)) > 0 Or Len(Trim$(ComCLS.Retorno2)) > 0
                        If PedidoIniciado Then
                            MsgBox("Não é permitido CANCELAMENTO de pedido com CUPOM FISCAL impresso !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            GoTo Errou
                        End If

                    End If

                End If
            End If

            If itemNovo Then


                ' True only when at least one closed (Encerrado = 1) movement row exists for this
                ' order number.
                Dim Existe_Finalizacao = If(ComCLS.CampoOptional(ConexaoDados, "SELECT [Código Produto] FROM [Movimentação] WHERE [mEsa] = " & Converters.C_numCampo(itemNumero) & " AND [Encerrado] = 1", False, False, "Código Produto"), True, False)
                If Not Existe_Finalizacao Then
                    MsgBox("O pedido ainda não foi finalizado, use F8 para cancelar !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    GoTo Errou
                End If

                If Licenca_Terminal_Lancamento Then
                    MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    GoTo Errou
                Else

                    If MsgBox("Cancelar todo pedido ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                        Return False
                    End If

                    ' On success, PulaA is reached. That skips the printer, loyalty and payment
                    ' steps and only clears the form.
                    If Not ComCLS.VendaExcluiProduto(ConexaoDadosLocal, ConexaoDados, itemNumero, 0, "CANCELAMENTO PEDIDO ENTREGA EM ESPERA", True, Config.ConfigUsuarioNome, ConfigLoja, Now, ConfigDataCaixa, 2, ConfigEstado, ComCLS.FrmVenda, Config.Config_Entrega_Central_de_Entrega_Habilitado, Config.Config_Entrega_Central_de_Entrega_Central, True) Then
                        GoTo Errou
                    End If


                    GoTo PulaA

                End If
            End If
            ' A launch-only license may cancel only when central delivery is enabled and this
            ' terminal is the central.
            If Licenca_Terminal_Lancamento And (Not (Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central)) Then
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                GoTo Errou
            End If

            ' Looks up the external code of an online order. When nothing comes back, Id_Externo
            ' stays empty.
            Dim cmdID As String = "ObterCodigoExternoPedidoOnline " & Util.Numero.banco(txtPedido.Tag)
            Dim Id_Externo As String = String.Empty

            If ComCLS.CampoOptional(ConexaoDados, cmdID, False, False, "CodigoExterno") Then
                Id_Externo = ComCLS.Retorno1
            End If

            ' A store terminal under central delivery may cancel only orders that carry an
            ' external code.
            If Config.Config_Entrega_Central_de_Entrega_Habilitado And Not Config.Config_Entrega_Central_de_Entrega_Central And String.IsNullOrWhiteSpace(Id_Externo) Then
                MsgBox("Cancelamento não permitido, apenas a central tem acesso a essa função !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PrireRix.net")
                GoTo Errou
            End If

            If itemEntregadorSaiu Then
                MsgBox("Operação não permitido, entregador já saiu !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PrireRix.net")
                GoTo Errou
            End If

            If MsgBox("Cancelar todo pedido ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            FrmNullo()
            ComCLS.CupomEntrega = txtPedido.Tag
            ' With scheduled delivery enabled and licensed, a deposit already received needs a
            ' second confirmation before the cash adjustment.
            If Config.Config_Entrega_Habilitar_Entrega_Programada = True And Licenca_Entrega_Programada Then
                objEP.clearMe()
                objEP.ArmazenaPedido = ComCLS.CupomEntrega
                If objEP.ExisteSinalImpresso Then
                    If MsgBox("Este pedido possui SINAL recebido, sera feito uma SANGRIA  automaticamente para acertar o caixa." & vbNewLine &
                              "Você tem certeza que deseja continuar com a operação?", MsgBoxStyle.YesNo + +MsgBoxStyle.Question + MsgBoxStyle.Critical, Config.paf_nome) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            End If

            ' CtrlSaida and Loja are set only on this path. Elsewhere they stay Nothing, Trim
            ' turns that into "", and Finally skips StatusCentral.
            If Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central Then

                If Not ValidaCentral(2) Then
                    Return False
                End If

                CtrlSaida = txtPedido.Tag
                Loja = EntregaCentralLoja
            End If

            ' The steps run in a fixed order: items, loyalty redemption, COO, account, payments. A
            ' failure returns False at once, so the later steps are left undone.
            If Not ProdutoCancelaVenda(lstProduto, itemNumero, False, Config.Config_Vendas_Imprimir_Comprovante_Cancelamento_F9, True, True, True, ConfigEstado, ComCLS.FrmVenda, Config.Config_Entrega_Central_de_Entrega_Habilitado, Config.Config_Entrega_Central_de_Entrega_Central, False, False, "0", Nothing, False, comboDesconto, GuidVendaGravar.ToString, False, True) Then
                Return False
            End If
            'Feito para poder escrever corretamente no database os pontos de fidelidades gerados em 1 pedido qdo ja feito o saque de pontos
            FidelidadeWebResgateDelete(GuidVendaGravar, True)
            ' With the fiscal printer active, its current COO is written to the closed-account row
            ' keyed by the order number.
            If ECF_OK Then
                If UsarECF.ChecaCOOECF(Config_Perifericos_Modelo_ECF, True, False, True) = True Then
                    Cupom_COO = UsarECF.RetornoTexto
                End If
                Dim Cmd As String
                Cmd = "UPDATE [Contas Fechadas] SET COO = " & crtNumero(Cupom_COO)
                Cmd &= " WHERE [Nº Cupom] = " & crtNumero(txtPedido.Tag)
                QueryExecuteBD(ConexaoDados, Cmd)

            End If


            ' The printer serial is passed only when the printer is active, otherwise an empty
            ' string.
            If Not ComCLS.NumeroCancelaConta(ConexaoDadosLocal, ConexaoDados, itemNumero, arzExpliquePadrao, ConfigUsuarioNomeProvisorio, ConfigLoja, Now, ConfigDataCaixa, False, CaixaNumero, ComCLS.FrmVenda, False, GuidVendaGravar.ToString, IIf(ECF_OK, Config_Perifericos_Serie_ECF, "")) Then
                Return False
            End If

            If Not QueryExecuteBD(ConexaoDados, "Execute Entrega_Pagamento_Delete " & crtNumero(txtPedido.Tag)) Then
                Return False
            End If

' Both cancel paths meet here to clear the form before reporting success.
PulaA:

            FrmErase()
            Return True

        Catch ex As Exception
            ' The exception is logged, and control falls to the end of the function, which returns
            ' False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            If Trim(CtrlSaida) <> "" Then
                StatusCentral(CtrlSaida, Loja)
            End If
            LimpaeFoco(txtInputDado)
            DesbloqueiaMenu(btnMenuCancela_Todo_Pedido, System.Windows.Forms.Shortcut.F9)
        End Try

Errou:

    End Function

    ''' <summary>
    ''' Each of the three viewing handlers passes a different screen key to VisualizaCupom.
    ''' </summary>
    Private Sub btnMenuVisualiza_Ultimo_Recebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Ultimo_Recebimento.ItemClick
        Try
            VisualizaCupom("ULTIMO CUPOM")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualizaRecebimentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaRecebimentos.ItemClick
        Try
            VisualizaCupom("CUPONS LOCAL")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualiza_Cupons_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Cupons.ItemClick
        Try
            VisualizaCupom("CUPONS CAIXA FECHADO")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the receipt viewer only if ValidaEmDigitacao accepts the current typing state. Finally
    ''' always refocuses the input box.
    ''' </summary>
    Private Function VisualizaCupom(ByVal Tela As String) As Boolean
        Try
            txtInputDado.Enabled = False
            If Not ValidaEmDigitacao() Then
                Return False
            End If

            txtInputDado.Enabled = False

            TelaVisualizaCupons(Tela, True)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        Finally
            LimpaeFoco(txtInputDado)
        End Try
    End Function

    Private Sub btnMenuCancela_Ultimo_Cupom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Ultimo_Cupom.ItemClick
        Try
            CtrlAMenu()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the last receipt, only when the input box is empty and ValidaEmDigitacao passes.
    ''' Finally re-enables the menu item with Ctrl+A.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        Dim GuidLocalLng As Guid

        Try
            BloqueiaMenu(btnMenuCancela_Ultimo_Cupom)
            txtInputDado.Enabled = False

            If Not txtInputDado.Text = "" Then
                Return False
            End If

            If Not ValidaEmDigitacao() Then
                Return False
            End If

            If Not CupomDeleteUltimo(False, GuidLocalLng) Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        Finally
            DesbloqueiaMenu(btnMenuCancela_Ultimo_Cupom, System.Windows.Forms.Shortcut.CtrlA)
            LimpaeFoco(txtInputDado)
        End Try

    End Function

    Private Sub btnMenuCardapio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCardapio.ItemClick
        Try
            AbreCardapio()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After the catalog closes, a chosen code is fed into the input box as if typed and Enter
    ''' pressed. This happens only while the operation label reads "Código". The menu item is
    ''' re-enabled with Ctrl+C.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            BloqueiaMenu(btnMenuCardapio)
            txtInputDado.Enabled = False

            TelaCardapio(0, "Cardápio", False, False)


            If ArmazenaCodigoCardapio <> "" And lblOperacoes.Text = "Código" Then
                Me.txtInputDado.Text = ArmazenaCodigoCardapio
                SelecionaProdutoDigitado()
                AnalisaEnter()
            End If

        Catch ex As Exception

        Finally
            DesbloqueiaMenu(btnMenuCardapio, System.Windows.Forms.Shortcut.CtrlC)
            LimpaeFoco(txtInputDado)
        End Try
    End Sub

    ''' <summary>
    ''' The form closes only after AllowClose is set, as the timer does when it forces a shutdown.
    ''' Every other close request is cancelled.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If AllowClose Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FrmEvento runs only when the state actually changes. Setting WindowState raises Resize
    ''' again, but the state is already Maximized by then, so FrmEvento is not repeated. frmAlerta
    ''' runs on every call.
    ''' </summary>
    Private Sub MaximizarJanela()
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            FrmEvento()
        End If

        Me.WindowState = FormWindowState.Maximized
        frmAlerta()

    End Sub

    Private Sub FRM_Vendas_Cartao_Consumo_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' carregouForm keeps resize events raised during loading from maximizing the form.
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub

    ''' <summary>
    ''' Changes an item's quantity and then recomputes the combo discount and the order totals. The
    ''' combo step must come first, because the totals read comboDesconto.Resumo.ValorCombos.
    ''' Exceptions are swallowed, and the GoTo Errou path also ends with the default False.
    ''' </summary>
    Private Function QuantidadeMudaFRM() As Boolean

        Try

            If itemEntregadorSaiu Then
                MsgBox("Operação não permitido, entregador já saiu !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "PrireRix.net")
                GoTo Errou
            End If

            If Not FuncaoMudaQuantidade(lstProduto, itemNumero, Config_Cartao_Happy_Hour, GuidVendaGravar.ToString) Then
                Return False
            End If

            CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)


            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                Return False
            End If

            Return True

Errou:

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Records the tip (itemValorRepique) as a commission and a cash payment in DINHEIRO. It
    ''' refuses an empty attendant label and reserves a new receipt number first. Both inserts share
    ''' that number and the same timestamp string, so the two records match.
    ''' </summary>
    Private Function JogaRepique() As Boolean
        Try

            'Valida o nome do Atendente no campo [Descrição]
            If lblExibicao.Text = "" Then
                MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Return False
            End If

            'Pega ultimo sequencial
            If Not ComCLS.ProcuraCampos1("Nº Cupom Atual", ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                Return False
            End If
            Dim HoraInsert As String
            Dim Pedido As String
            ' Now is converted to a String using the current culture format.
            HoraInsert = Now()
            Pedido = ComCLS.Retorno1

            If Not ComCLS.ComissaoPagamentoInsert(ConexaoDadosLocal, ComCLS.FrmVenda, txtInputDado.Text, HoraInsert, Pedido, itemValorRepique, Config.ConfigUsuarioNome, True, "", False, Nothing, GuidVendaGravar.ToString) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Return False

            End If
            If Not ComCLS.CaixaInsertPagamento(ConexaoDadosLocal, ConexaoDados, ComCLS.FrmVenda, HoraInsert, itemValorRepique, "DINHEIRO", Pedido, Now, True, itemValorRepique, 0, "", "", "", "", "", False, False, "", "", "", "", False, "", "", False, "", 0D, True, False, "", "", "", "", "", False, False, Config.Config_Data_Movimento_ECF, Config.ConfigUsuarioNome) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Return False

            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Function

#Enable Warning BC42364 ' Functions and 'Public Property' accessors without 'Exit Function' or 'Return' statements return Nothing value if not all control paths return a value.
#Disable Warning BC42353 ' Function 'Fechar_Entrega' declared as 'Boolean' and thus should return a value on all code paths. Are you missing a 'Return' statement?

    ''' <summary>
    ''' When the list gets focus, it scrolls to its last item and selects it. An empty list is left
    ''' alone.
    ''' </summary>
    Private Sub ListaProdutos_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles lstProduto.GotFocus

        Try
            If lstProduto.Items.Count > 0 Then
                lstProduto.EnsureVisible(lstProduto.Items.Count - 1)
                lstProduto.Items(lstProduto.Items.Count - 1).Selected = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Function Fechar_Entrega() As Boolean
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42106 ' Function doesn't return a value on all code paths. Are you also missing a 'Return' statement?
        Try

            Return True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub Timer1_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Disposed

    End Sub

    ''' <summary>
    ''' Refreshes the clock as two-digit day, month and year with 24-hour time. When a fiscal
    ''' printer is in use, no BNF is present and a terminal-services session exists, the form shuts
    ''' down.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")

            If ComCLS.UsandoECF And ECF_OK And Not TemBNF() Then

                If ComCLS.TSSessionCount() > 0 Then

                    ' The timer is stopped before the message box, so the warning is not raised
                    ' again while it is showing.
                    Timer1.Enabled = False
                    MsgBox("Não é permitida a utilização de ECF com Serviço de Terminal!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    ' AllowClose lets the Closing handler accept this close. Clearing FrmVenda
                    ' drops the shared reference to this form.
                    AllowClose = True
                    ComCLS.FrmVenda = Nothing
                    Me.Close()

                End If

            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Novo_Cliente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Novo_Cliente.ItemClick

        Try
            ' Opens the customer registration screen prefilled with the current phone and customer
            ' code.
            TelaCadastro(txtTelefone.Text, True, txtCodigo.Text, False)

        Catch ex As Exception

        End Try

    End Sub

End Class

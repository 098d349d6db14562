' Runs the menu commands of the delivery order screen: extra change entry, full order
' cancellation, coupon viewing, cancelling the last coupon, the menu picker, new customer
' registration, quantity changes and the tip ("repique") payment. Most commands follow one
' pattern: lock the menu item with BloqueiaMenu, disable txtInputDado, check ValidaEmDigitacao, do
' the work, then unlock with DesbloqueiaMenu and refocus with LimpaeFoco in a Finally block, so
' every exit path restores the input. Order state is shared through fields such as itemNumero,
' itemNovo, PedidoComecou and itemEntregadorSaiu, and through txtPedido.Tag, which holds the
' delivery number. Database work goes through the shared UsarCLS helpers.
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub PbMenuTroco_Extra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTroco_Extra.Click
        Try
            ' Each failed check clears and refocuses the input before leaving, so the screen stays
            ' ready for typing.
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The password screen guards the mode switch below; a refusal leaves the current input
            ' mode as it was.
            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' Puts the input box into "Troco Extra" mode. The next value typed is then handled
            ' under that operation, not read as a product code.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Troco Extra", 8, "")
            LimpaeFoco(txtInputDado, False)
            ' DoEvents lets the label and focus changes repaint before the handler returns.
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

#Region "Comando Menu Editar"

    Private Sub PbMenuCancela_Todo_Pedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Todo_Pedido.Click
        Try

            CancelaCompleto()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the whole order was cancelled and the form was erased. Every Exit Try
    ''' falls through to Finally and then returns False.
    ''' </summary>
    Private Function CancelaCompleto() As Boolean
        Dim Retorno As Boolean = False
        Dim Central As String
        Dim Entrega As String
        Try
            ' The menu item stays locked until Finally re-enables it with F9, so a second click
            ' can't start a cancel while one is still running.
            BloqueiaMenu(PbMenuCancela_Todo_Pedido)
            txtInputDado.Enabled = False
            ' An order with no customer code is not cancelled. Finally still runs and unlocks the
            ' menu.
            If Trim(txtCodigo.Text) = "" Then Return False
            If PedidoComecou = True Then
                MsgBox("O pedido foi iniciado, não é possível o cancelamento completo !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Else
                ' There are two paths. A new order (itemNovo) is removed with VendaExcluiProduto.
                ' An existing order is cancelled item by item, its account is closed, and its
                ' delivery payments are deleted.
                If itemNovo = True Then
                    ' The lookup checks Movimentação for a closed row (Encerrado = 1) under this
                    ' order number. When the lookup returns False, the user is told to cancel with
                    ' F8 instead.
                    If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM [Movimentação] WHERE [mEsa] = " & UsarCLS.C_numCampo(itemNumero, False) & " AND [Encerrado] = 1", False, False, "Código Produto") = False Then
                        MsgBox("O pedido ainda não foi finalizado, use F8 para cancelar !", 48, UsarCLS.paf_nome)
                        Exit Try
                    End If
                    If Licenca_Terminal_Lancamento = True Then
                        MsgBox("Esta licença não permite esse tipo de operação !", 48, UsarCLS.paf_nome)
                        Exit Try
                    End If
                    ' MsgBox style 36 is Yes/No with a question icon, and a result of 7 means No,
                    ' so declining leaves the order untouched.
                    If MsgBox("Cancelar todo pedido ?", 36, UsarCLS.paf_nome) = 7 Then Return False
                    If UsarCLS.VendaExcluiProduto(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, itemNumero, "0", "CANCELAMENTO PEDIDO ENTREGA EM ESPERA", True, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, CStr(Now()), UsarCLS.ConfigDataCaixa, 2, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado, UsarCLS.Config_Entrega_Central_de_Entrega_Central, True, False) = False Then
                        Exit Try
                    End If
                Else
                    If Licenca_Terminal_Lancamento = True Then
                        MsgBox("Esta licença não permite esse tipo de operação !", 48, UsarCLS.paf_nome)
                        Exit Try
                    End If
                    ' With central delivery enabled, only the central terminal may cancel a whole
                    ' order.
                    If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                        MsgBox("Cancelamento não permitido, apenas a central tem acesso a essa função !", 48, "Mister Chet.net")
                        Exit Try
                    End If
                    ' Once the courier has left, the order can no longer be cancelled.
                    If itemEntregadorSaiu = True Then
                        MsgBox("Operação não permitido, entregador já saiu !", 48, "Mister Chet.net")
                        Exit Try
                    End If
                    If MsgBox("Cancelar todo pedido ?", 36, UsarCLS.paf_nome) = 7 Then Return False

                    'apaga o laçamento da central se for o caso
                    FrmNullo()
                    ' The delivery number in txtPedido.Tag is published as UsarCLS.CupomEntrega
                    ' before the cancel calls that follow.
                    UsarCLS.CupomEntrega = CStr(txtPedido.Tag)
                    If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                        ' If central validation fails, Entrega is never assigned, so Finally skips
                        ' StatusCentral.
                        If ValidaCentral(2) = False Then Return False
                        ' Entrega and Central are captured here so Finally can report the central
                        ' status even if a later cancel step fails.
                        Entrega = CStr(txtPedido.Tag)
                        Central = EntregaCentralLoja
                    End If

                    ' The cancel runs in three steps: cancel the products, then close the account
                    ' number, then run the Entrega_Pagamento_Delete procedure for this delivery.
                    ' Each step runs only if the one before it returned True.
                    If ProdutoCancelaVenda(lstProduto, itemNumero, False, True, True, True, True, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado, UsarCLS.Config_Entrega_Central_de_Entrega_Central, False, False) = False Then
                        Return False
                    Else
                        If UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, itemNumero, UsarCLS.arzExpliquePadrao, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, CStr(Now), UsarCLS.ConfigDataCaixa, False, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, False) = False Then Return False

                        If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Entrega_Pagamento_Delete " + crtNumero(CStr(txtPedido.Tag)), False) = False Then Return False
                    End If
                End If
                ' The form is cleared only after either branch has finished without an early exit.
                FrmErase()
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Entrega holds a value only on the central path. Otherwise it is Nothing, Trim gives
            ' an empty string, and the status call is skipped.
            If Trim(Entrega) <> "" Then StatusCentral(Entrega, Central)

            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuCancela_Todo_Pedido, Shortcut.F9)
        End Try
        Return Retorno
    End Function

#End Region

#Region "Comando Menu Visualizar"

    Private Sub PbMenuVisualiza_Ultimo_Recebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Ultimo_Recebimento.Click
        Try
            VisualizaCupom("ULTIMO CUPOM")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualizaRecebimentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaRecebimentos.Click
        Try
            VisualizaCupom("CUPONS LOCAL")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuVisualiza_Cupons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Cupons.Click
        Try
            VisualizaCupom("CUPONS CAIXA FECHADO")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The three visualise menu items share this function, passing "ULTIMO CUPOM", "CUPONS LOCAL"
    ''' or "CUPONS CAIXA FECHADO" to pick the list that TelaVisualizaCupons shows.
    ''' </summary>
    Private Function VisualizaCupom(ByVal Tela As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            txtInputDado.Enabled = False
            If Not ValidaEmDigitacao(False) Then Return False
            txtInputDado.Enabled = False

            TelaVisualizaCupons(Tela, True)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
        Return Retorno
    End Function

#End Region

#Region "Comando Menu Cancela"

    Private Sub PbMenuCancela_Ultimo_Cupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Ultimo_Cupom.Click
        Try
            CtrlAMenu()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when CupomDeleteUltimo succeeds. Finally restores the Ctrl+A shortcut and
    ''' the input focus on every path.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        Dim Retorno As Boolean = False

        Try
            BloqueiaMenu(PbMenuCancela_Ultimo_Cupom)
            txtInputDado.Enabled = False
            ' Refuses to run while something is typed in the input box, so a half-entered value is
            ' not mixed up with the last-coupon cancel.
            If txtInputDado.Text <> "" Then Return False
            If ValidaEmDigitacao(False) = False Then Return False
            If CupomDeleteUltimo() Then Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(PbMenuCancela_Ultimo_Cupom, Shortcut.CtrlA)
            LimpaeFoco(txtInputDado, False)
        End Try
        Return Retorno
    End Function

#End Region

#Region "Comando Menu Cardápio"

    Private Sub PbMenuCardapio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCardapio.Click
        Try
            AbreCardapio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AbreCardapio()

        Try
            BloqueiaMenu(PbMenuCardapio)
            txtInputDado.Enabled = False
            TelaCardapio(0, "Cardápio", False, False, "")
            ' A code chosen in the menu picker is only used when the input is in "Código" mode. It
            ' is then typed into the input and processed as if entered by hand: the product is
            ' selected, then Enter is handled.
            If ArmazenaCodigoCardapio <> "" And PBOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                SelecionaProdutoDigitado()
                AnalisaEnter()
            End If
        Catch ex As Exception
        Finally
            DesbloqueiaMenu(PbMenuCardapio, Shortcut.CtrlC)
            LimpaeFoco(txtInputDado, False)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Closing is cancelled unless AllowClose is set, so the window can only be closed by code that
    ''' sets that flag first.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Vendas_Cartao_Consumo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Any resize snaps the window back to maximized.
            WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changes an item's quantity, then recomputes the subtotal, service, discount, total, item
    ''' count and delivery fee fields. It returns False if either step fails or the courier has
    ''' already left.
    ''' </summary>
    Private Function QuantidadeMudaFRM() As Boolean
        Dim Retorno As Boolean = False
        Try

            If itemEntregadorSaiu = True Then
                MsgBox("Operação não permitido, entregador já saiu !", 48, "Mister Chet.net")
                Exit Try
            End If

            If FuncaoMudaQuantidade(lstProduto, itemNumero, UsarCLS.Config_Cartao_Happy_Hour) = False Then Return False
            If PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) = False Then Return False
            Retorno = True
        Catch ex As Exception
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Records a tip payment. It needs an attendant shown in PBExibicao and a new sequential coupon
    ''' number. The same Hora string is used for both inserts, so the commission row and the cash
    ''' entry carry matching time and coupon values.
    ''' </summary>
    Private Function JogaRepique() As Boolean
        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "JogaRepique"
        Dim Cupom As String
        Dim Hora As String
        Try

            If PBExibicao.Text = "" Then
                MsgBox("Digite um atendente válido !", 48, UsarCLS.paf_nome)
                Exit Try
            End If

            ' The coupon number comes from the Numero_Cupom_Gera_Sequencial procedure and is read
            ' back from UsarCLS.Retorno1 after ProcuraCampos1 succeeds.
            If UsarCLS.ProcuraCampos1("Nº Cupom Atual", UsarCLS.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) = False Then Return False
            Hora = CStr(Now())
            Cupom = UsarCLS.Retorno1

            If UsarCLS.ComissaoPagamentoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.FrmVenda, txtInputDado.Text, Hora, Cupom, itemValorRepique, UsarCLS.ConfigUsuarioNome, True, "", False) = False Then
                MsgBox("Erro ao gravar o repique !", 16, UsarCLS.paf_nome)
                Exit Try
            End If

            ' The tip is booked in the cashier as a "DINHEIRO" payment for the full
            ' itemValorRepique.
            If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, Hora, itemValorRepique, "DINHEIRO", Cupom, CStr(Now()), True, itemValorRepique, "0", "", "", "", "", "", False, False, "", "", "", "", False, "", "", False, "", 0D, True, False, "", "", "", "", "", False, False, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) = False Then
                MsgBox("Erro ao gravar o repique !", 16, UsarCLS.paf_nome)
                Exit Try
            End If

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' When the product list gets focus, it scrolls to and selects the first item, so keyboard
    ''' navigation starts at the top.
    ''' </summary>
    Private Sub ListaProdutos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.GotFocus
        Try
            If lstProduto.Items.Count > 0 Then
                lstProduto.EnsureVisible(0)
                lstProduto.Items(0).Selected = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Subrotinas Chamadas pela Rotina que fecha a Entrega"

    Private Function Fechar_Entrega() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "Fechar_Entrega"
        Try

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

#End Region

    ''' <summary>
    ''' Timer1 refreshes the clock as day/month/two-digit year with a 24-hour time.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            txtHora.Text = Format(Now(), "dd/MM/yy HH:mm")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastro_Novo_Cliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Novo_Cliente.Click
        Try
            TelaCadastro(txtTelefone.Text, True, txtCodigo.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With no current customer, it asks whether to register (only when TcEnter is set) and opens
    ''' an empty registration. With a customer loaded, it always asks to register another customer
    ''' under the same phone, then runs Valida_F8. Both paths place the new customer code in the
    ''' input box.
    ''' </summary>
    Private Function TelaCadastro(ByVal Telefone As String, ByVal TcEnter As Boolean, ByVal Cliente As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "TelaCadastro"
        Try
            txtInputDado.Enabled = False
            If Cliente = "" Then
                If ValidaEmDigitacao(False) = False Then Return False

                If TcEnter = True Then
                    ' MontaMsgBox returns text, which CDbl converts before it is compared with
                    ' MsgBoxResult.No.
                    If CDbl(MontaMsgBox("Cadastrar novo cliente ?", 4, UsarCLS.paf_nome)) = MsgBoxResult.No Then Return False
                End If

                If TelaClientesEntrega(Telefone, False, Cliente, False) = False Then Return False
            Else
                If CDbl(MontaMsgBox("Cadastrar novo cliente com mesmo telefone ?", 4, UsarCLS.paf_nome)) = MsgBoxResult.No Then Return False
                If TelaClientesEntrega(Telefone, True, Cliente, False) = False Then Return False
                If Valida_F8() = False Then Return False
            End If

            txtInputDado.Text = UsarCLS.NewRegistroCadastrado
            If TcEnter = True Then
                ' With TcEnter set, the new code is fed through EnterTelefone as a "Código
                ' Cliente" entry, so the new customer is loaded straight away.
                If EnterTelefone("Código Cliente", txtInputDado.Text, "0", False) = False Then Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Returns True as soon as one list row has image index 2 and a numeric value in subitem 6. An
    ''' empty list returns False.
    ''' </summary>
    Private Function VerificaLancoProduto() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "VerificaLancoProduto"
        Dim I As Integer
        Try
            For I = 0 To lstProduto.Items.Count - 1
                If lstProduto.Items(I).ImageIndex = 2 And IsNumeric(lstProduto.Items(I).SubItems(6).Text.ToString) Then
                    Retorno = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

End Class

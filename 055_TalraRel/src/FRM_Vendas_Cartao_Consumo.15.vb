' Handles the menu actions of a sales form that works either by table or by consumption card. It
' chooses between fiscal printer and note printer mode, opens registration and report screens,
' starts a transfer, applies or removes a discount and cancels a whole order. Almost every entry
' point first calls ValidaEmDigitacao, which lets the action through only when the printer state
' allows it, the user is still connected and the operation label shows the idle "Cartão" or "Mesa"
' state. Actions that change the order lock their own menu item and the input box while they run,
' and restore them in a Finally block so that both success and error paths hand the input box
' back. The discount routines keep txtTotal equal to subtotal plus service minus discount, and
' TiraDesconto always runs before a new discount is chosen.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic  'Manipulação de Strings
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts as True and becomes False only when EscolheECFouNFD fails; every other early exit,
    ''' including a failed validation or a missing license, leaves the result True.
    ''' </summary>
    Private Function EscolhePrograma() As Boolean
        EscolhePrograma = True

        Try

            ' Validation runs only when no fiscal printer is in use or the printer reports ready,
            ' so a faulty printer does not block choosing the mode here.
            If Not UsarCLS.UsandoECF OrElse ECF_OK Then
                If Not ValidaEmDigitacao() Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
                End If
            End If
            ' The input box stays disabled during the whole choice; the Finally block passes it to
            ' LimpaeFoco on every path.
            txtInputDado.Enabled = False

            'Limpa Rticket para Nova Venda..
            FrmNullo()

            'Mister ou Automação Comercial
            If UsarCLS.FrmVenda = "Mesa" Then
                ' Because this is If/ElseIf, with the fiscal printer in use and the NFD table
                ' license present the ECF table license is still checked; for example UsandoECF
                ' True, MesaNFD True, MesaECF False stops here. Without the fiscal printer only
                ' the ECF license is checked.
                If UsarCLS.UsandoECF And Not Licenca_MesaNFD Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                ElseIf Not Licenca_MesaECF Then
                    MontaMsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                ' Card mode repeats the table mode license logic with the card licenses.
                If UsarCLS.UsandoECF And Not Licenca_CartaoNFD Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                ElseIf Not Licenca_CartaoECF Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' The form and its response, menu, display and footer controls are passed in so the
            ' chooser can update them; a rejection is the only case that returns False.
            If Not EscolheECFouNFD(Me, PwRespostaTEF, PbMenuSelecionaPrograma, PBExibicao, PBExibicao, Me.PbRodapeVersaoAtual, UsarCLS.Config_Perifericos_Modelo_ECF) Then
                EscolhePrograma = False
                Exit Function
            End If
            ' In fiscal printer mode the X reading (Ctrl+X), Z reduction (Ctrl+Z) and report items
            ' are enabled, TEF only with its license, and the note number item is blocked; in note
            ' mode the same items are set the other way round.
            If UsarCLS.UsandoECF Then
                DesbloqueiaMenu2(Me.PbMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(Me.PbMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(PbMenuFiscalRelatorio, 0)
                If Licenca_TEF Then
                    DesbloqueiaMenu(PbMenuFiscalTEF, 0)
                Else
                    BloqueiaMenu(PbMenuFiscalTEF)
                End If
                BloqueiaMenu(PbMenuFiscalNumeroNota)
            Else
                BloqueiaMenu(Me.PbMenuFiscalLeituraX)
                BloqueiaMenu(Me.PbMenuFiscalReducaoZ)
                BloqueiaMenu(PbMenuFiscalRelatorio)
                BloqueiaMenu(PbMenuFiscalTEF)
                DesbloqueiaMenu(PbMenuFiscalNumeroNota, 0)
            End If
            ' Fiscal printer mode ends here, so the paper alignment reminder appears only in note
            ' printer mode.
            If UsarCLS.UsandoECF Then
                EscolhePrograma = True
                Exit Function
            End If
            MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            EscolhePrograma = True


        Catch ex As Exception
            ' The message is shown, but the result keeps the True set on entry.
            MsgBox(ex.Message, , )
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try

    End Function

    ''' <summary>
    ''' Each registration handler follows the same pattern: validate, open the registration screen,
    ''' then reset the input box. Exceptions are swallowed without a message.
    ''' </summary>
    Private Sub PbMenuCadastro_Tickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Tickets.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroTickets(True, False)
            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)


        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Produtos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Produtos.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroProdutos(True, False, False, "", "", "", "", "")

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Observacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Observacoes.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaCadastroObservacoesPedido(True, False)
            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Motivos_Cancelamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Motivos_Cancelamento.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroMotivosCancelamentos(True, False)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Grupo_Subgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Grupo_Subgrupo.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroGrupoSubgrupo(True, False)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Funcionarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Funcionarios.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroFuncionarios(True, False)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Clientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Clientes.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaCadastroClientes(True, False)
            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Cartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Cartoes.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaCadastroCartoesCredito(True, False)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order (printer state, connected user, idle operation label) and the
    ''' result is True only when all three pass. ComJump skips only the printer check.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        ValidaEmDigitacao = False
        Try
            ' The printer check blocks only when all four hold: printer in use, printer not OK,
            ' TemBNF false and ComJump false.
            If UsarCLS.UsandoECF And Not ECF_OK And Not TemBNF() And Not ComJump Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Mister Chet.net")
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            'Se não usuário não conectado, ira fechar se a qtd de senhas inválidas excedeu 
            If usuarioConectado(True, True) = False Then
                ' Reached when usuarioConectado returns False; the form is closed and the result
                ' stays False.
                CloseFRM(True)
                Exit Function
            End If

            ' Only the idle labels "Cartão" and "Mesa" let menu actions run; any other label means
            ' an order is still being typed.
            If Not Me.PBOperacoes.Text = "Cartão" And
               Not PBOperacoes.Text = "Mesa" Then
                MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            ValidaEmDigitacao = True
        Catch ex As Exception
            MsgBox(ex.Message, , )
        End Try
    End Function

    Private Sub PbMenuTransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTransferencia.Click
        Try
            Transferencia()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a transfer: it checks the typed number, loads its sales and switches the prompt so
    ''' the next entry is the destination. The result is True only when that prompt is reached.
    ''' </summary>
    Private Function Transferencia() As Boolean
        Transferencia = False
        Try
            ' The transfer item and input box are locked here and released in Finally, which
            ' restores the F7 shortcut on every path.
            BloqueiaMenu(PbMenuTransferencia)
            txtInputDado.Enabled = False
            'Valida valor digitado
            If SeVazio(txtInputDado.Text) Then
                Transferencia = False
                Exit Function

            End If
            If PBOperacoes.Text <> "Mesa" And PBOperacoes.Text <> "Cartão" Then
                Transferencia = False
                Exit Function
            End If
            'Valida Box
            If Not UsarCLS.ValidaNumeroMC(txtInputDado.Text, True, UsarCLS.FrmVenda) Then
                Transferencia = False
                Exit Function
            End If
            'Validar se mesa está em venda ou aguardando
            If Not NumeroClosedOuGroup(False, True) Then
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If
            ' A maximum counter of zero or less means the number has no sales; the message names a
            ' table or a card according to the sales mode.
            If CDbl2(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, txtInputDado.Text)) <= 0 Then
                If UsarCLS.FrmVenda = "Mesa" Then
                    MsgBox("Mesa sem movimento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Exit Function
                End If
                MsgBox("Cartão sem movimento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If

            ' A password screen must be passed before any data is loaded.
            If Not TelaPassword(False, "TRANSFERÊNCIA DE MESA/CARTÃO", "Visualizar", True) Then
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If
            'Limpa Objetos
            FrmNullo()

            ' The operator name is taken from UsarCLS.ConfigUsuarioNomeProvisorio, after the
            ' password screen and before the sales are loaded.
            arzOperadorTransfere = UsarCLS.ConfigUsuarioNomeProvisorio
            'Carrega vendas da mesa ou cartao
            If Not CarregaCompleto(True, False) Then
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If

            'Salva Numero origem da transferencia
            arzCartaoTransfere = C_dblCampo(txtInputDado.Text)
            ' The source number is saved from the input box before the prompt changes, because the
            ' next entry in the same box is the destination.
            MudaStatusDigitacao(Me.PBOperacoes, Me.txtInputDado, "Transferir para", 14, "")
            Transferencia = True


        Catch ex As Exception
            MsgBox(ex.Message, , )
        Finally
            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuTransferencia, Shortcut.F7)
        End Try
    End Function

    Private Sub PbMenuAssinadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAssinadas.Click
        Try
            ContaAssinadaMenu()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets RotinaErro so that errors logged by MontaMsgErro and MontaInsertErro name this routine.
    ''' The Exit Sub inside Try still runs the Finally block.
    ''' </summary>
    Private Sub ContaAssinadaMenu()
        UsarCLS.RotinaErro = "ContaAssinadaMenu"

        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaContaAssinada()
            Exit Sub
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if clearing the old discount, the discount screen or ValidaTipoDesconto fails;
    ''' a zero result from the screen returns True with no discount.
    ''' </summary>
    Private Function AplicaDesconto() As Boolean
        AplicaDesconto = False
        UsarCLS.RotinaErro = "AplicaDesconto"
        'Verificando o desconto atual 
        Try
            ' The old discount is removed first so the discount screen sees the undiscounted
            ' total. For example, subtotal 100, service 10 and old discount 5 give a total of 110
            ' before the screen opens.
            If Not TiraDesconto() Then
                AplicaDesconto = False
                Exit Function
            End If

            If Not TelaEscolheDesconto(txtTotal.Text, False) Then
                AplicaDesconto = False
                Exit Function
            End If
            If Not ValidaTipoDesconto(txtMesa.Text, txtTotal.Text) Then
                AplicaDesconto = False
                Exit Function
            End If
            ' With a zero or negative discount the total stays as TiraDesconto left it, without a
            ' discount.
            If CDbl2(UsarCLS.DescontoObtido) <= 0.0 Then
                AplicaDesconto = True
                Exit Function
            End If
            'Total da Venda
            txtDesconto.Text = FormataPreco(UsarCLS.DescontoObtido)
            'Calcula total da venda, subtracao do subtotal e do serviço, com desconto
            txtTotal.Text = FormataPreco((CDbl2(txtSubtotal.Text) + CDbl2(txtServico.Text)) - CDbl2(txtDesconto.Text))
            AplicaDesconto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True at once when there is no discount; otherwise it sets the discount to 0.00 and
    ''' rebuilds the total.
    ''' </summary>
    Private Function TiraDesconto() As Boolean
        TiraDesconto = False
        UsarCLS.RotinaErro = "TiraDesconto"
        'Verificando o desconto atual 
        Try
            If CDbl2(txtDesconto.Text) <= 0.0 Then
                TiraDesconto = True
                Exit Function
            End If
            ' The discount is zeroed before the total is computed, so the formula below reduces to
            ' subtotal plus service; for example 100 + 10 gives 110.00.
            txtDesconto.Text = FormatNumber(0, 2)
            'Total da Venda
            'Calcula total da venda, subtracao do subtotal e do serviço, com desconto
            txtTotal.Text = FormatNumber((CDbl2(txtSubtotal.Text) + CDbl2(txtServico.Text)) - CDbl2(txtDesconto.Text), 2)
            TiraDesconto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub ListaProdutos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.SelectedIndexChanged

    End Sub

    Private Sub PbBarraNomeProprietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbBarraNomeProprietario.Click

    End Sub

    Private Sub PbMenuCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCaixa.Click

    End Sub

    ''' <summary>
    ''' On a failed validation these viewing handlers only focus the input box, rather than calling
    ''' LimpaeFoco as the registration handlers do.
    ''' </summary>
    Private Sub PbMenuVisualiza_Caixas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Caixas.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaCaixas(True)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens no screen; it only switches the operation label and input box to the "Valor Repique"
    ''' state through MudaStatusDigitacao.
    ''' </summary>
    Private Sub PbMenuRepique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRepique.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Valor Repique", 8, "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Produtos_Vendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Produtos_Vendidos.Click
        Try

            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaProdutos(True)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuControle_Comissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuControle_Comissoes.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaVisualizaComissoes(True)

            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCartoes_Bloqueados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCartoes_Bloqueados.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaBloquearCartao("")
            'Limpa Objetos
            LimpaeFoco(Me.txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes Object, so the members are resolved at run time: any control with Image, Text, Enabled
    ''' and ShowMenuButtonTriangle works, and errors are swallowed. The button gets the Barra_Menu
    ''' image, loses its text and is disabled.
    ''' </summary>
    Private Sub BloqueiaBotao(ByVal Botao As Object)
        Try
            Botao.Image = Me.Barra_Menu.Image
            Botao.Text = ""
            Botao.Enabled = False
            Botao.ShowMenuButtonTriangle = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancela_Todo_Pedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Todo_Pedido.Click
        Try
            CancelaCompleto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every product of the current table or card and recalculates its totals. This is
    ''' refused when the number box is empty, under a launch-terminal license or once an order has
    ''' started.
    ''' </summary>
    Private Function CancelaCompleto() As Boolean
        CancelaCompleto = False
        Try
            BloqueiaMenu(PbMenuCancela_Todo_Pedido)
            txtInputDado.Enabled = False
            ' This early exit, like the ones below, still runs Finally, which restores the F9
            ' shortcut and the input box.
            If Trim(Me.txtMesa.Text) = "" Then CancelaCompleto = False : Exit Function

            If Licenca_Terminal_Lancamento Then
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            If InicioPedido Then
                MsgBox("Pedido iniciado, não é possível o cancelamento completo !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            'Cancela produtos 
            If Not ProdutoCancelaVenda(Me.lstProduto, txtMesa.Text, False, True, True, True, True, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, UsarCLS.Config_Cartao_Happy_Hour, False) Then
                CancelaCompleto = False
                Exit Function
            End If
            ' FrmErase runs whether or not the recalculation succeeds, and only success returns
            ' True.
            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, 0) Then
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If
            FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
            CancelaCompleto = True


        Catch ex As Exception
            MsgBox(ex.Message, , )
        Finally
            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuCancela_Todo_Pedido, Shortcut.F9)
        End Try
    End Function

    Private Sub PbMenuVisualiza_Ultimo_Recebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Ultimo_Recebimento.Click
        Try
            VisualizaCupons("ULTIMO CUPOM")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualizaRecebimentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaRecebimentos.Click
        Try
            VisualizaCupons("CUPONS LOCAL")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Cupons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Cupons.Click
        Try
            VisualizaCupons("CUPONS CAIXA FECHADO")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the three receipt viewing items; the Tela string tells TelaVisualizaCupons which
    ''' list to show. The input box is disabled first and passed to LimpaeFoco in Finally.
    ''' </summary>
    Private Sub VisualizaCupons(ByVal Tela As String)
        Try
            txtInputDado.Enabled = False
            If Not ValidaEmDigitacao() Then
                Exit Sub
            End If

            TelaVisualizaCupons(Tela, True)
        Catch ex As Exception
            MsgBox(ex.Message, , )
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the last receipt is handed entirely to CtrlAMenu, and its errors are swallowed
    ''' here.
    ''' </summary>
    Private Sub PbMenuCancela_Ultimo_Cupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Ultimo_Cupom.Click
        Try
            CtrlAMenu()
        Catch ex As Exception
        End Try
    End Sub

End Class

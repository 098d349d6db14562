' Sets up and resets the sales screen for tables ("Mesa") and cards ("Cartão"), and brings an
' account number into the input box. At startup the menus are enabled or blocked according to
' fiscal printer mode, the licences and the current sale type. Between accounts the Armazena*
' fields and the discount and client values on UsarCLS are cleared. The grouping dialog and the
' map dialog both return a number through RetornoMesaMapa, which is copied into txtInputDado.
' FrmErase needs its steps in order: it releases the number's status record, clears the header and
' stored fields, and then loads the next free number.
Imports ClassesSelleRioNet.Cls_Constantes
Imports System.Drawing.Printing
Imports System.Threading

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ' Variaveis para Saber sobre o pedido / conta

    'Cliente, logo, sempre esvaziar ao sair de uma conta


    ' Se Requer Numero de Pessoas

    'ENTREGAR NA MESA

    ' Mesa Aberta ou Fechada

    Private Sub CarregaInicio()
        ' Any exception is swallowed with no message, so a failure partway through leaves the
        ' remaining menus and the title as they were.
        Try
            Me.Show()
            Me.Focus()

            ' With the fiscal printer in use, the fiscal menus are opened and the program selector
            ' gets CtrlN. Without it, the fiscal menus are blocked and the selector gets CtrlE.
            ' FrmVenda is compared through UCase here, so any value other than "Mesa" in any
            ' letter case counts as the card screen.
            If UsarCLS.UsandoECF Then
                BloqueiaMenu(PbMenuFiscalNumeroNota)
                DesbloqueiaMenu2(PbMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(PbMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(PbMenuFiscalRelatorio, Shortcut.None)

                'Bloqueio de Tela 

                If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                    'Tela Mesa Normal
                    If Not Licenca_MesaBNF Then
                        BloqueiaMenu(PbMenuConfiguracaoBNF)
                    Else
                        DesbloqueiaMenu(PbMenuConfiguracaoBNF, Shortcut.None)
                    End If
                Else
                    'Cartao

                    If Not Licenca_CartaoBNF Then
                        BloqueiaMenu(PbMenuConfiguracaoBNF)
                    Else
                        DesbloqueiaMenu(PbMenuConfiguracaoBNF, Shortcut.None)
                    End If
                End If

                '' BLOQUEIA TEF CASO NAO TENHA LICENCA   
                If Licenca_TEF Then
                    DesbloqueiaMenu(PbMenuFiscalTEF, Shortcut.None)
                Else
                    BloqueiaMenu(PbMenuFiscalTEF)
                End If

                'TRATAMENTO PARA BLOQUEIO DE TELAS
                If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                    ' The licence that unlocks the program selector depends on both the printer
                    ' mode and the sale type: MesaNFD or CartaoNFD here, MesaECF or CartaoECF in
                    ' the non-fiscal branch.
                    If Licenca_MesaNFD Then
                        DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlN)
                    Else
                        BloqueiaMenu(PbMenuSelecionaPrograma)
                    End If
                Else
                    If Licenca_CartaoNFD Then
                        DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlN)
                    Else
                        BloqueiaMenu(PbMenuSelecionaPrograma)
                    End If
                End If

                PbMenuSelecionaPrograma.Text = "SelleRio PED"

                If UsarCLS.CDbl2(Licenca_TerminalServer) > 0 Then
                    ' Subtraction binds tighter than &, so the number is reduced before it is
                    ' joined to the title. For example, TerminalNumero "35" yields " - Terminal:
                    ' 4". The label is Terminal when Licenca_TerminalServer converts to a value
                    ' above zero, otherwise Cx.
                    Me.Text = "SelleRio.net ECF" & " - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
                Else
                    Me.Text = "SelleRio.net ECF" & " - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                End If

            Else

                ' In non-fiscal mode the note-number menu is open only when this is not a launch
                ' terminal.
                If Licenca_Terminal_Lancamento Then
                    BloqueiaMenu(PbMenuFiscalNumeroNota)
                Else
                    DesbloqueiaMenu(PbMenuFiscalNumeroNota, Shortcut.None)
                End If


                ' These fiscal menus are blocked without the printer no matter which licences are
                ' present.
                BloqueiaMenu(PbMenuFiscalLeituraX)
                BloqueiaMenu(PbMenuFiscalReducaoZ)
                BloqueiaMenu(PbMenuFiscalRelatorio)
                BloqueiaMenu(PbMenuConfiguracaoBNF)
                BloqueiaMenu(PbMenuFiscalTEF)

                'TRATAMENTO PARA BLOQUEIO DE TELAS
                If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                    If Licenca_MesaECF Then
                        DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlE)
                    Else
                        BloqueiaMenu(PbMenuSelecionaPrograma)
                    End If
                Else
                    If Licenca_CartaoECF Then
                        DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlE)
                    Else
                        BloqueiaMenu(PbMenuSelecionaPrograma)
                    End If
                End If

                PbMenuSelecionaPrograma.Text = "SelleRio ECF"

                If UsarCLS.CDbl2(Licenca_TerminalServer) > 0 Then

                    If Licenca_Terminal_Lancamento Then
                        Me.Text = "SelleRio.net Terminal de Lançamento" & " - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
                    Else
                        Me.Text = "SelleRio.net PED" & " - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
                    End If

                Else

                    If Licenca_Terminal_Lancamento Then
                        Me.Text = "SelleRio.net Terminal de Lançamento" & " - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                    Else
                        Me.Text = "SelleRio.net PED" & " - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                    End If

                End If

            End If

            ' The menu for the screen already shown is always blocked. The other sale type gets
            ' F10 unless FrmCaixaBloqueia returns True for it. Entrega (F11) and Balcão (F12) are
            ' checked on their own in both cases.
            If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                BloqueiaMenu(PbMenuTelaMesa)
                If FrmCaixaBloqueia("Cartão") Then BloqueiaMenu(PbMenuTelaCartao) Else DesbloqueiaMenu(PbMenuTelaCartao, Shortcut.F10)

            Else
                BloqueiaMenu(PbMenuTelaCartao)
                If FrmCaixaBloqueia("Mesa") Then BloqueiaMenu(PbMenuTelaMesa) Else DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F10)
            End If

            If FrmCaixaBloqueia("Entrega") Then BloqueiaMenu(PbMenuTelaEntrega) Else DesbloqueiaMenu(PbMenuTelaEntrega, Shortcut.F11)
            If FrmCaixaBloqueia("Balcão") Then BloqueiaMenu(PbMenuTelaBalcao) Else DesbloqueiaMenu(PbMenuTelaBalcao, Shortcut.F12)

            ' And does not short-circuit, so all three operands are evaluated. Unlike the UCase
            ' checks above, this compares with "Cartão" in exact case.
            If UsarCLS.Config_Controle_Fidelidade And UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Cadastro_Portaria Then
                DesbloqueiaMenu(PbMenuLiquidaPontoCliente, Shortcut.CtrlShiftL)
            Else
                BloqueiaMenu(Me.PbMenuLiquidaPontoCliente)
            End If

        Catch Ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the finished account and prepares the screen for the next one. arzMesa and Terminal
    ''' are used only to delete the status record. The UI totals are reset to FormataPreco(0) and
    ''' the item count to "0". Errors are shown in a message box.
    ''' </summary>
    Private Sub FrmErase(ByVal arzMesa As String, ByVal Terminal As String)
        Try
            limpaVendaConsumidor()

            InicioPedido = False
            ArmazenaDeleteProduto = False

            MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")

            ' Limpa Listview
            lstProduto.Items.Clear()
            ' Limpa Listview agrupamento
            ListaAgrupadas.Items.Clear()
            ' No Input
            txtInputDado.Text = Nullo
            ' No Exibição
            PBExibicao.Text = Nullo
            PBExibicao2.Text = Nullo
            ' No subtotal
            txtSubtotal.Text = FormataPreco(0)
            txtServico.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            txtDiferencaConsumo.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)
            ' No numero de itens
            txtNumeroItens.Text = "0"
            ' Uses the arzMesa argument rather than txtMesa, which CancelaStatus and FrmClear
            ' blank right after this call.
            UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, arzMesa, Terminal, UsarCLS.FrmVenda, False)
            'Cancela(Status Numero)
            CancelaStatus()
            'MAIS LIMPEZA DE VARIAVEIS
            FrmClear()
            'Foco
            txtInputDado.Focus()


            ''              LIMPA CONTROLE DE CLIENTE               ''
            'CLIENTE CONTA FECHADA
            UsarCLS.ClienteContaFechada = Nullo
            'MODULO CLIENTE
            ModuloClienteCodigo = Nullo
            ' Client module fields, the consumption complement and the global consumption total
            ' are zeroed so they do not carry over to the next account.
            ModuloClienteLoja = Nullo
            ''SU-311
            ValorComplementoConsumo = 0
            'VARIAVEIS GLOBAL CLASS
            UsarCLS.ValorConsumoTotal = 0
            UsarCLS.CleanAtualTxtBNF()

            ' The tower display is refreshed only when a display is configured (the setting is not
            ' empty).
            If UsarCLS.Config_Perifericos_Display_Torre <> "" Then
                PreparaDisplay2(IO1)
            End If

            'CARREGAR PROXIMO NUMERO LIVRE
            CarregaNumero()

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the header back in its no-number state, taking the image from pboxSemMesa in the same
    ''' way FiguraStatusNumero takes images from the other picture boxes. Errors are ignored.
    ''' </summary>
    Private Sub CancelaStatus()
        Try
            'SABENDO QUE O N ESTA MAIS NA MEMORIA
            txtMesa.Text = Nullo
            'FRM INICIO,
            txtStatusMesa.Text = "Status"
            pboxStatusMesa.Image = pboxSemMesa.Image
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets every per-account stored value: account, client, attendant and the product being
    ''' typed. ArmazenaNoTaxa10 is set to False and then forced to True when the service-charge
    ''' setting is off, so in that configuration each new account starts without the service fee.
    ''' </summary>
    Private Sub FrmClear()
        Try
            InicioPedido = False
            ArmazenaDeleteProduto = False
            txtMesa.Text = Nullo
            'REQUER NUMERO DE PESSOAS
            ArmazenaNPessoas = Nullo
            'NAO COBRAR A TAXA 10%
            ArmazenaNoTaxa10 = False
            'SE NAO EXISTIR CONFIGURACAO = COBRAR SERVICO = CLIENTE NAO TEM TAXA DE SERVICO
            If UsarCLS.Config_Vendas_Cobrar_Servico = False Then ArmazenaNoTaxa10 = True
            'Operador que foi definido para receber ao terminar a conta
            ArmazenaOperadorConta = Nullo
            '''''''''''''Cliente'''''''''''''''
            ArmazenaCodigoCliente = Nullo
            ArmazenaNomeCliente = Nullo
            ArmazenaLojaCliente = Nullo
            ArmazenaConsumacao = Nullo
            ArmazenaCartaoLiberado = False
            ArmazenaAtendente = Nullo
            ArmazenaNomeAtendente = Nullo
            ArmazenaTablita = Nullo
            'ARMAZENA OS A PEGAR VARIAVEIS DO MEIO
            ArmazenaCodigo = Nullo
            ArmazenaProduto = Nullo
            ArmazenaQuantidade = Nullo
            ArmazenaUmTerco = False
            ArmazenaObservacao = Nullo
            ArmazenaPromotor = Nullo
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = Nullo
            ArmazenaPrecoMaior = Nullo
            ArmazenaPreco = Nullo
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = Nullo
            ArmazenaEntregarNaMesa = Nullo
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = Nullo
            ' The closed-table flag is reset so the next number starts out treated as not closed.
            MesaFechada = False
            'SEQUENCIA DE ARMAZENAMENTO DE CLIENTE
            UsarCLS.OperadorDesconto = Nullo
            ' The discount authorisation values held on UsarCLS are cleared so that an approved
            ' discount cannot apply to the next account.
            UsarCLS.ExpliqueDesconto = Nullo
            UsarCLS.ClienteDesconto = Nullo
            UsarCLS.ValidadorDesconto = Nullo
            'EXIGIR UMA OBSERVACAO
            ArmazenaExigeObservacao = False
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the product being entered and its display lines. Account, client and attendant
    ''' fields stay intact, so the same account can go on after a product is cancelled.
    ''' </summary>
    Private Sub CancelaProduto()
        Try
            ArmazenaCodigo = Nullo
            ArmazenaProduto = Nullo
            ArmazenaQuantidade = Nullo
            ArmazenaPreco = Nullo
            ArmazenaPrecoMaior = Nullo
            ArmazenaUmTerco = False
            ArmazenaObservacao = Nullo
            ArmazenaPromotor = Nullo
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = Nullo
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = Nullo
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = Nullo
            ArmazenaExigeObservacao = False
            PBExibicao.Text = Nothing
            PBExibicao2.Text = Nothing
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the quantity and leaves the rest of the product data as it is.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = Nothing
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the grouping flow; its result and any exception are ignored here.
    ''' </summary>
    Private Sub PbMenuAgrupamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAgrupamento.Click
        Try
            CartaoAgrupaFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the grouping dialog and, if it succeeds, enters the chosen account. The menu is
    ''' blocked while this runs to prevent re-entry. Finally always refocuses the input and
    ''' re-enables the menu with CtrlG, even after an early exit. Exit Function leaves the default
    ''' result, False.
    ''' </summary>
    Private Function CartaoAgrupaFRM() As Boolean
        Try


            ' The three conditions use And, so TemBNF() is called even when the fiscal printer is
            ' not in use.
            If UsarCLS.UsandoECF And (ECF_OK = False) And TemBNF() = False Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            End If

            txtInputDado.Enabled = False

            BloqueiaMenu(PbMenuAgrupamento)

            'bug tabulação
            If txtInputDado.Text <> "" Then Return False

            'Se nao for Cartao n executar
            If PBOperacoes.Text <> "Cartão" And PBOperacoes.Text <> "Mesa" Then Return False

            ' After the dialog succeeds, the number it chose in RetornoMesaMapa becomes the input
            ' text. The happy-hour calls and EntraNaMesa then work from that text. If the dialog
            ' returns False, the function still returns True without entering.
            If TelaAgrupamento() = True Then
                txtInputDado.Text = RetornoMesaMapa
                Try
                    ' Lets the input box repaint with the new number before the longer calls run;
                    ' any exception from it is ignored.
                    Application.DoEvents()
                Catch
                End Try

                ' Happy-hour grouping must succeed before the discount is calculated. A failure in
                ' either step shows a message and exits with False, before EntraNaMesa is reached.
                If UsarCLS.Config_Cartao_Happy_Hour = True Then
                    'limpar o jogo
                    'configura o jogo, mesa, conta, para happy hour ativo

                    If UsarCLS.HappyGroupProduto(UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.ConfigLoja) = False Then
                        MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    'calcular o desconto, caso já esteja dentro do horario permitido
                    'Sendo aplicado no primeiro abrir mesa
                    If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.ConfigLoja) = False Then
                        MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                If EntraNaMesa(False, False) = False Then Return False


            End If

            Return True

        Catch Ex As Exception
            ' The error is shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally

            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuAgrupamento, Shortcut.CtrlG)
        End Try
    End Function

    Private Sub PbMapaMesaCartao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMapaMesaCartao.Click
        Try
            TelaMapaMesaCartao(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the map and places the chosen number in txtInputDado, but does not enter the account.
    ''' When Verificar is True, the Bloquear_Enter_Mapa setting can refuse the map. The table screen
    ''' opens the map directly. The card screen asks first unless configured not to; 7 is the
    ''' numeric value of MsgBoxResult.No.
    ''' </summary>
    Private Function TelaMapaMesaCartao(ByVal Verificar As Boolean) As Boolean
        Try

            txtInputDado.Enabled = False

            'bug tabulação
            If txtInputDado.Text <> "" Then Return False

            'Se nao for Cartao n executar'
            If PBOperacoes.Text <> "Cartão" And PBOperacoes.Text <> "Mesa" Then Return False

            If Verificar = True Then
                If UsarCLS.Config_Vendas_Bloquear_Enter_Mapa = True Then Return False
            End If

            If UsarCLS.FrmVenda = "Mesa" Then
                ' PageLoad is called before each ShowDialog, so the reused FRM2 instance is
                ' refreshed every time it opens.
                FRM2.PageLoad()
                FRM2.ShowDialog()
            Else
                If UsarCLS.Config_Cartao_Entrar_NoMapa_Sem_Perguntar = False Then
                    If CDbl(MontaMsgBox("Entrar no Mapa?", 5, UsarCLS.paf_nome)) = 7 Then Return False
                End If

                FRM2.PageLoad()
                FRM2.ShowDialog()
            End If

            'ESPERA RETORNO

            If RetornoMesaMapa = "" Then Return False

            ' An empty RetornoMesaMapa, meaning nothing was chosen, has already returned False.
            ' Otherwise the number is placed in the input and the function returns True.
            txtInputDado.Text = RetornoMesaMapa
            Application.DoEvents()

            Return True

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub PbMenuGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGaveta.Click
        Try
            ' Opens the cash drawer through IO1; exceptions are ignored.
            GavetaDinheito(IO1, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When Alerta is True, or when the fiscal printer is in use and failing, the typing check and
    ''' the Yes/No question are both skipped and the screen closes at once. Otherwise a failed
    ''' ValidaEmDigitacao or a No answer keeps the screen open.
    ''' </summary>
    Private Sub CloseFRM(ByVal Alerta As Boolean)
        Try

            If Alerta = False Then
                If Not (UsarCLS.UsandoECF And (ECF_OK = False)) Then
                    If ValidaEmDigitacao(False) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                End If
            End If

            ' AllowClose is set before Me.Close so the flag is already True when the close runs.
            ' FrmVenda is cleared and Timer1 is stopped in the same step.
            AllowClose = True
            'FRM MARCA QUE FOI SELECIONADO
            UsarCLS.FrmVenda = Nothing
            Timer1.Enabled = False

            Me.Close()

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the current input number in txtMesa, with the status text and icon. The card screen
    ''' uses masculine wording, while the table screen shows Status as it is. An unknown status
    ''' leaves the card text and both icons unchanged. On an exception a message is shown and False
    ''' is returned.
    ''' </summary>
    Private Function FiguraStatusNumero(ByVal Status As String) As Boolean
        Try

            'STATUS NUMERO
            txtMesa.Text = txtInputDado.Text

            If UsarCLS.FrmVenda = "Cartão" Then
                Select Case Status
                    Case "Aberta"
                        txtStatusMesa.Text = "Aberto"
                    Case "Fechada"
                        txtStatusMesa.Text = "Fechado"
                    Case "Agrupada"
                        txtStatusMesa.Text = "Agrupado"
                End Select
            Else
                txtStatusMesa.Text = Status
            End If

            Select Case Status
                Case "Aberta"
                    pboxStatusMesa.Image = pboxMesaAberta.Image
                Case "Fechada"
                    pboxStatusMesa.Image = pboxMesaFechada.Image
                Case "Agrupada"
                    pboxStatusMesa.Image = pboxMesaAgrupada.Image
            End Select

            Return True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

End Class

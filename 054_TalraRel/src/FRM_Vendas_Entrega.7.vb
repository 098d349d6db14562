' Handles the Enter key on the delivery sales form as a state machine keyed on the mode text shown
' in lblOperacoes. Each mode checks what was typed in txtInputDado, acts on it, and usually calls
' MudaStatusDigitacao to switch to the next mode. For example, Quantidade Produtos leads to
' Código, Código to Quantidade and back to Código, and Valor Repique to Atendente Repique and then
' Telefone. The product being sold is carried between Enter presses in the form's Armazena*
' fields. blnBloqueiaEnter serves as a re-entry guard, and the observation helper fills
' ArmazenaObservacao before a quantity is accepted.
Imports Util.Conversoes.Converters
Imports RenbeTia.Funcoes.Funcoes_Combos
Imports Util.Conversoes
Imports RenroNex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The first three checks run before the Try block and return without touching
    ''' blnBloqueiaEnter. ModoBackGround is only passed on to DeliveryExpede and FinalizaEntrega.
    ''' </summary>
    Public Sub AnalisaEnter(Optional ByVal ModoBackGround As Boolean = False)

        If Me.ProcessandoCupom Then
            Exit Sub
        End If

        If VendendoFracao Then
            Exit Sub
        End If

        ' blnBloqueiaEnter set to True means Enter is accepted. It is cleared here so that a
        ' second Enter arriving mid-run, for example during Application.DoEvents, returns at once.
        ' The Finally block sets it back to True on every path through the Try, including each
        ' Exit Sub.
        If blnBloqueiaEnter = False Then
            Exit Sub
        End If

        blnBloqueiaEnter = False

        Dim numPedido As String = txtPedido.Tag
        ' Falls back to "0" when the tag is empty or not numeric; a tag of "" gives "0". The value
        ' is used only by VerificarPedidoAberto in the Código mode.
        numPedido = IIf(Not IsNumeric(numPedido) Or numPedido = "", "0", numPedido)

        Try



            Dim Qtde As String
            Dim Produto As String
            Dim CapturaPeso As String
            Dim dblSoma As Double

            ' This check sits inside the Try block, so refusing here still re-enables Enter
            ' through Finally. It blocks every mode, not just item sales.
            If ComCLS.UsandoECF And ECF_OK = False And Not TemBNF() Then
                MsgBox("Operação não permitida, ECF com problema !", vbExclamation + vbOKOnly, "PrireRix.net")
                Exit Sub
            End If

            ' Each Case string must match, character for character, the text given to
            ' MudaStatusDigitacao. Any label text not listed here makes Enter do nothing.
            Select Case lblOperacoes.Text

                Case "Função"

                    ' Empty input opens the function chooser. If the user cancels, AnalisaEsc runs
                    ' and the function is not processed.
                    If txtInputDado.Text = "" Then
                        If TelaEscolheFuncao(ComCLS.FrmVenda, False, False) Then
                            txtInputDado.Text = nFuncaoSelecionada
                        Else
                            'apaga
                            AnalisaEsc()
                            Exit Sub
                        End If
                    Else
                        ' Typed input that converts to zero is rejected as a function number, and
                        ' the mode stays unchanged.
                        If C_dblCampo(txtInputDado.Text) = 0 Then
                            MontaMsgBox("Função inválida!", 2, Config.paf_nome)
                            Exit Sub
                        End If
                    End If

                    AnalisaFuncao()

                    LimpaeFoco(txtInputDado, True)

                Case "Troco Extra"

                    If C_dblCampo(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de troco válido !", vbExclamation + vbOKOnly, Config.paf_nome)
                        Exit Sub
                    End If

                    ' When the extra change is not recorded, the form stays in Troco Extra mode so
                    ' the value can be typed again.
                    If CaixaTrocoExtra(Config.ConexaoDadosLocal, txtInputDado.Text) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    ' On success the form returns to Telefone mode. DoEvents lets pending UI
                    ' updates run before the cash drawer is handled.
                    lblExibicao.Text = ""
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    Application.DoEvents()
                    GavetaDinheito(False)
                    ControleGaveta()

                Case "Atendente Repique"

                    ' The attendant is accepted only when lblExibicao already holds text.
                    ' Otherwise the warning is shown and the mode is left unchanged.
                    If lblExibicao.Text = "" Then

                        MsgBox("Digite um atendente válido !", vbExclamation + vbOKOnly, Config.paf_nome)


                    Else

                        If Not JogaRepique() Then
                            LimpaeFoco(txtInputDado, False)
                            Exit Sub
                        End If


                        ' The repique value stored in the Valor Repique step is printed as a cash
                        ' supply, through the ECF when it is in use and through the non-fiscal
                        ' print routine otherwise. A print failure leaves the mode as it is.
                        If ComCLS.UsandoECF = True Then

                            If UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, itemValorRepique, "DINHEIRO", Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado) = False Then
                                Exit Sub
                            End If

                        Else

                            If ComCLS.TrocoExtraImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\dravedex\dravedex.ini", Config.ConfigUsuarioNomeProvisorio, itemValorRepique) = False Then
                                MsgBox("Erro ao imprimir suprimento !", vbCritical + vbOKOnly, Config.paf_nome)
                                Exit Sub
                            End If

                        End If

                        lblExibicao.Text = ""
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                        Application.DoEvents()
                        GavetaDinheito(False)
                        ControleGaveta()

                    End If

                Case "Valor Repique"


                    ' A valid value is kept in itemValorRepique, and the mode switches to
                    ' Atendente Repique (arguments 4 and "*") for the next Enter.
                    If C_dblCampo(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de repique válido !", vbExclamation + vbOKOnly, Config.paf_nome)
                    Else
                        itemValorRepique = txtInputDado.Text
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Atendente Repique", 4, "*", False)
                    End If

                Case "Telefone"

                    ' If the user connection check fails, the whole form is closed instead of
                    ' handling the phone number.
                    If usuarioConectado(True, True) = False Then
                        CloseFRM(True)
                        Exit Sub
                    End If

                    ' Enter on an empty phone field opens the delivery map rather than looking up
                    ' a customer.
                    If txtInputDado.Text = "" Then
                        TelaMapaEntregas(True, 0)
                        Exit Sub
                    End If
                    If Not EnterTelefone("Telefone", txtInputDado.Text, 0, False, False) Then
                        Exit Sub
                    End If



                Case "Pedido"

                    If C_dblCampo(txtInputDado.Text) <> 0 Then

                        ' PedidoComecou is set only when the product list has more than one entry
                        ' after loading the order. That flag later allows an empty Enter to finish
                        ' the delivery.
                        EnterNoPedido(False, False)
                        If lstProduto.Items.Count > 1 Then
                            PedidoComecou = True
                        End If


                    Else
                        MsgBox("Pedido inválido !", vbExclamation + vbOKOnly, Config.paf_nome)
                    End If

                Case "Pedido Central"

                    If C_dblCampo(txtInputDado.Text) = 0 Then
                        MontaMsgBox("Pedido inválido !", 2, Config.paf_nome)
                    Else
                        ' Converts a central order number to the local delivery number through
                        ' Movimentação. For example, input "15" queries rows where the central
                        ' number equals 15. A result that is non-zero replaces the typed text, and
                        ' EnterNoPedido then loads that local order.
                        If Not ComCLS.ProcuraCampoBD1("Nº Cupom Entrega", Config.ConexaoDados, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega Central] = " & CLng(C_dblCampo(txtInputDado.Text)), False, True) Then
                            MontaMsgBox("Erro ao localizar o pedido !", 2, Config.paf_nome)
                        Else
                            If C_dblCampo(ComCLS.Retorno1) <> 0 Then
                                txtInputDado.Text = ComCLS.Retorno1
                                EnterNoPedido(False, False)
                            Else
                                MontaMsgBox("Pedido não encontrado !", 2, Config.paf_nome)
                                Exit Sub
                            End If
                        End If

                    End If

                    ''''''''''''''ENTREGADOR''''''''''''''''''''''''''

                Case "Entregador"

                    ' Dispatching to a delivery person is handled entirely by DeliveryExpede with
                    ' the current sale GUID. A failure just returns.
                    If Not DeliveryExpede(ModoBackGround, GuidVendaGravar.ToString) Then
                        Exit Sub
                    End If

                Case "Quantidade Produtos"

                    ' The quantity is typed before the code here. Once it is stored in
                    ' ArmazenaQuantidade, the Código step can skip asking for it later.
                    If Not ChecaTxtNumerico2(txtInputDado.Text, 6, False) Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    ArmazenaQuantidade = txtInputDado.Text

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

                Case "Código"

                    ' When scheduled delivery is both enabled and licensed, objEP is reset and
                    ' reloaded for the current order on every Enter in this mode.
                    If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                        objEP.clearMe()
                        objEP.ArmazenaPedido = txtPedido.Tag

                        objEP.BuscaEntregaProgramada()

                    End If


                    VerificarPedidoAberto(numPedido)

                    '####ENCERRAR ENTREGA###########################################################################################################
                    If txtInputDado.Text = "" And PedidoComecou Then

                        ' An empty Enter after the order has started finishes the delivery instead
                        ' of selling an item. The loyalty exchange check runs only when the list
                        ' has more than one entry, and a failing check stops the finish.
                        If Me.lstProduto.Items.Count > 1 Then
                            If Not FidelidadeWeb.ValidarTrocaFidelidade(Me.GuidVendaGravar) Then
                                Exit Sub
                            End If
                        End If

                        If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente And Config.Config_Fidelidade_FidelidadeWeb And Not String.IsNullOrEmpty(txtCPF.Text) Then
                            TrataItensFidelidadeWeb(False)
                        End If
                        FinalizaEntrega(False, False, False, ModoBackGround, GuidVendaGravar.ToString, False, True)
                        Exit Sub

                    End If

                    ' In a central-delivery setup, only the central terminal may type product
                    ' codes.
                    If Config.Config_Entrega_Central_de_Entrega_Habilitado And Not Config.Config_Entrega_Central_de_Entrega_Central Then
                        MsgBox("Digitação não permitida, apenas a central tem acesso a essa função !", vbExclamation + vbOKOnly, "PrireRix.net")
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If


                    ' Accepts numeric input of up to 14 characters; anything else is cleared and
                    ' the mode stays on Código.
                    If Not ChecaTxtNumerico2(txtInputDado.Text, 14, False) Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If


                    ' A 13-character code with no product shown yet goes to Verifica_Produto
                    ' first. On success it jumps straight to ProdutoEscolhido, skipping the normal
                    ' lookup and the quantity prompt.
                    If txtInputDado.Text.Length = 13 And lblExibicao.Text = "" Then

                        If Verifica_Produto() Then
                            GoTo ProdutoEscolhido
                        End If

                    End If


                    'Seleciona produto a partir do digitado, caso o retorno seja vazio, significa que não foi encontrado nenhum produto
                    If lblExibicao.Text = "" And txtInputDado.Text <> "" Then
                        ' After SelecionaProdutoDigitado, a still-empty lblExibicao means the
                        ' lookup found nothing, and the sale stops.
                        SelecionaProdutoDigitado()
                        If lblExibicao.Text = "" Then
                            MsgBox("Produto não cadastrado !", vbExclamation + vbOKOnly, "PrireRix.net")
                            Exit Sub
                        End If
                    End If

                    '###COMECA VENDA DE ITEM#############################
                    ArmazenaCodigo = txtInputDado.Text
                    ArmazenaProduto = lblExibicao.Text
                    ' For a weighable product, a non-empty scale reading becomes the quantity and
                    ' the sale goes ahead at once. An empty reading falls through to the rules
                    ' below.
                    If ArmazenaPesavel = True Then
                        CapturaPeso = GalreVia.Balanca.LeituraBalanca()
                        If CapturaPeso <> "" Then
                            ArmazenaQuantidade = CapturaPeso
                            GoTo ProdutoEscolhido
                        End If
                    End If
                    ' In barcode mode the item is always sold straight away, with quantity "1"
                    ' when none was entered beforehand.
                    If Config.Config_Vendas_Codigo_Barras Then
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                            GoTo ProdutoEscolhido
                        Else
                            GoTo ProdutoEscolhido
                        End If
                    Else
                        ' Without barcode mode, a pre-entered quantity is used only when the
                        ' shortcut setting allows it. Otherwise the form switches to Quantidade
                        ' with "1" filled in, and the next Enter arrives in the Quantidade case.
                        If (Config.Config_Vendas_Atalho_Sem_Quantidade) And Not ArmazenaQuantidade = "" Then
                            GoTo ProdutoEscolhido
                        Else
                            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                            txtInputDado.Text = "1"
                            LimpaeFoco(txtInputDado, False)
                            Exit Sub
                        End If

                    End If

                Case "Quantidade"

                    'SE A QUANTIDADE LANÇADA FOR ZERO
                    '================================
                    If CDbl(FormataDecimal3((txtInputDado.Text))) = 0 Then
                        MontaMsgBox("Quantidade não permitida !", 2, Config.paf_nome)
                        Exit Sub
                    End If

                    'ESTA ROTINA SERVE PARA VERIFICAR SE É OBRIGATÓRIO A DIGITAÇÃO DA OBSERVAÇÃO
                    'OPERACAO BEM SIMPLES PARA VERIFICAR SE O ITEM ENQUADRA OU NÃO
                    'PARA ESTA ROTINA SER VERDADEIRA, DEVE TER A QUANTIDADE DIGITADA
                    '===================================================================

                    If ArmazenaExigeObservacao Then
                        ' When the product requires an observation, a False result from the
                        ' observation screen stops the sale before the quantity is stored.
                        If Not ObservaçõesTelaExpliquePadrao() Then
                            Exit Sub
                        End If
                    End If


                    ArmazenaQuantidade = txtInputDado.Text

' Reached by GoTo from Código with ArmazenaQuantidade already set, or by falling through from
' Quantidade.
ProdutoEscolhido:

                    ' Covers a GoTo arrival without a stored quantity, for example after
                    ' Verifica_Produto, by taking whatever is in the input box.
                    If ArmazenaQuantidade = "" Then
                        ArmazenaQuantidade = txtInputDado.Text
                    End If

                    Produto = ""
                    Qtde = ""
                    dblSoma = 0


                    ' A maximum of zero or less, or an empty one, means the product has no limit.
                    If CDbl2(ArmazenaQtdeMaxima) > 0 Then

                        'Pesquisando o total digitado nessa mesa para ver se não ultrapassou a quantidade máxima

                        Produto = "SELECT "
                        Produto += "	SUM([Quantidade]) AS soma "
                        Produto += "FROM "
                        Produto += "	[Movimentação] "
                        Produto += "WHERE "
                        ' Rows for this terminal's open sale are stored with Mesa equal to the
                        ' negated terminal number; terminal 3, for instance, queries Mesa = -3.
                        Produto += "	[Mesa] = " & 0 - C_dblCampo(Config.TerminalNumero) & " AND [Código Produto] = " & C_numCampo(ArmazenaCodigo, False)

                        ' If the query itself fails, the limit check is skipped and the item is
                        ' sold anyway.
                        If ComCLS.ProcuraCampos1("soma", Config.ConexaoDados, Produto, False) Then
                            If IsNumeric(ComCLS.Retorno1) Then

                                dblSoma = ComCLS.Retorno1

                            Else
                                dblSoma = 0
                            End If

                            ' The stored quantity string is converted implicitly to Double. For
                            ' example, a maximum of 5, 4 already sold and 2 new gives 6, which is
                            ' over 5 and triggers the warning.
                            dblSoma = dblSoma + ArmazenaQuantidade

                            If dblSoma > CDbl(ArmazenaQtdeMaxima) Then

                                Qtde = " AVISO " & vbNewLine & vbNewLine

                                Qtde += " Quantidade lançada supera a quantidade máxima permitida." & vbNewLine & vbNewLine

                                Qtde += " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & vbNewLine
                                Qtde += " Qtde Lançada : " & ArmazenaQuantidade & vbNewLine
                                Qtde += " Qtde Máxima  : " & ArmazenaQtdeMaxima

                                MsgBox(Qtde, vbExclamation + vbOKOnly, Config.paf_nome)

                                ' After the warning, the form goes back to Quantidade mode with
                                ' the quantity cleared, so the user can enter a smaller amount.
                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                                FrmClearQTDE()
                                Exit Sub

                            End If
                        End If

                    End If

                    ' A failed sale keeps the current mode and only puts focus back on the input
                    ' box.
                    If Not VendeItemProduto(True, False, True, False, 0, 0D, "", Nothing) Then
                        Me.txtInputDado.Focus()
                        Exit Sub
                    End If

                    ' Returning to Código readies the next item, and setting PedidoComecou lets an
                    ' empty Enter finish the delivery later.
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

                    PedidoComecou = True

                Case "Sangria"

                    If C_dblCampo(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de sangria válido !", vbExclamation + vbOKOnly, Config.paf_nome)
                    Else
                        ' A zero value never reaches the cash-out routine. A failed cash-out keeps
                        ' the Sangria mode, while success returns to Telefone mode.
                        If CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, txtInputDado.Text, ComCLS.FrmVenda, True, "DINHEIRO", False, "") = False Then
                            LimpaeFoco(txtInputDado, False)
                            Exit Sub
                        End If
                        lblExibicao.Text = ""
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    End If

                Case "Operador"

                    If txtInputDado.Text = "" Then
                        MsgBox("Código do Operador em branco !", vbExclamation + vbOKOnly, Config.paf_nome)

                    Else
                        ' The operator is accepted only when lblExibicao already shows a name. The
                        ' code and name are then stored, and item entry resumes in Código mode.
                        If lblExibicao.Text = "" Then
                            MontaMsgBox("Codigo do operador invalido (ou não está cadastrado, ou está inativo ou não tem permissão à Vendas) !", vbExclamation + vbOKOnly, Config.paf_nome)
                            Exit Sub
                        Else
                            ArmazenaCodigoOperador = txtInputDado.Text
                            ArmazenaOperador = lblExibicao.Text
                            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                        End If
                    End If


                ' Enter does nothing in Suprimento mode, although Finally still re-enables Enter.
                Case "Suprimento"
                    Exit Sub

            End Select

        Catch ex As Exception

            ' Any exception is both shown to the user and recorded through MontaInsertErro.
            ' Control then passes to Finally.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally


            ' Runs on every exit from the Try block, so Enter can never stay blocked after an
            ' error or an early return inside it.
            blnBloqueiaEnter = True

        End Try

    End Sub

    ''' <summary>
    ''' Returns what the observation screen returns, and copies arzExpliquePadrao into
    ''' ArmazenaObservacao even when that result is False. An exception shows and logs the error and
    ''' returns False.
    ''' </summary>
    Private Function ObservaçõesTelaExpliquePadrao() As Boolean
        Dim blnExplique As Boolean = False
        Try

            blnExplique = TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
            ArmazenaObservacao = arzExpliquePadrao
        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

        Return blnExplique

    End Function


End Class

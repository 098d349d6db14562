' Handles the Enter key on the card or table sales screen as a state machine driven by the caption
' in lblOperacoes. Each state checks the typed value in txtInputDado, often together with the name
' already looked up into lblExibicao. It then keeps the value in an Armazena* field and moves to
' the next caption through MudaStatusDigitacao, so a sale takes several Enter presses: card or
' table, attendant, password, tablita, product code, promoter, quantity, and finally the sold
' item. GoTo labels let one state jump into another state's steps, so they share the closing,
' quantity and item-recording paths. Cash operations, transfers and closing the bill run through
' the same dispatcher.
Imports Stimulsoft.Controls.StiFocusSetter
Imports ClassesMisterChefNet
Imports Util.Conversoes
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data
Imports Stimulsoft.Controls
Imports RalreTix.Models

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns False by default. The item-transfer state is the only place that returns True, and
    ''' only when the reloaded product list does not hold exactly one entry. ModoBackGround has one
    ''' effect: when it is True, the order-closing path skips FinalizaImprimePedido but still erases
    ''' the form.
    ''' </summary>
    Public Function AnalisaEnter(Optional ByVal ModoBackGround As Boolean = False) As Boolean


        '--- ANÁLISA ENTER CARTAO

        'verifica se o sistema está conectado ao ECF
        'evitando que o usuário realize vendas sem passar por ele (isso para os PDVs) 
        AnalisaEnter = False

        ' Any exception raised in any state is caught at the end, where the keyboard is unblocked
        ' and the error is logged; the function then returns False.
        Try

            'SE ESTIVER UTILIZANDO A IMPRESSORA FISCAL

            If ComCLS.UsandoECF And ECF_OK = False And Not (TemBNF()) Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            End If

            ' Each Case compares the exact caption text, so the captions passed to
            ' MudaStatusDigitacao elsewhere must match these literals character for character. A
            ' caption that matches no Case does nothing and returns False.
            Select Case lblOperacoes.Text

                Case "Função"

                    ' With empty input, the function picker opens and the chosen number is copied
                    ' into the input. If the picker is cancelled, the state is abandoned through
                    ' AnalisaEsc.
                    If txtInputDado.Text = "" Then

                        If TelaEscolheFuncao(ComCLS.FrmVenda) = True Then

                            txtInputDado.Text = nFuncaoSelecionada

                        Else

                            AnalisaEsc()

                            Exit Function

                        End If

                    Else

                        ' A number typed directly is accepted unless CDbl2 converts it to 0.
                        If CDbl2(txtInputDado.Text) = 0 Then

                            MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)

                            Exit Function

                        End If

                    End If

                    'CARREGA UMA FUNÇÃO

                    AnalisaFuncao()

                    LimpaeFoco(txtInputDado)

                    Exit Function

                ' Extra change must be nonzero and accepted by CaixaTrocoExtra before the screen
                ' resets. Passing ComCLS.FrmVenda as the new caption returns the screen to the
                ' starting state of this sale type, for example "Cartão" or "Mesa".
                Case "Troco Extra"

                    If CDbl2(txtInputDado.Text) = 0 Then

                        MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    If CaixaTrocoExtra(Config.ConexaoDadosLocal, txtInputDado.Text) = False Then

                        LimpaeFoco(txtInputDado, False)

                        Exit Function

                    End If

                    lblExibicao.Text = VazioTxt
                    lblExibicao2.Text = VazioTxt

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda)

                    ' Lets the form repaint the cleared labels before the cash drawer routines
                    ' run.
                    Application.DoEvents()
                    GavetaDinheito()
                    ControleGaveta()

                    Exit Function

                ' Same flow as extra change. CaixaRealizaSangria gets both the local and the main
                ' data connections. No drawer routine runs after it.
                Case "Sangria"

                    If CDbl2(txtInputDado.Text) = 0 Then

                        MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    If CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, txtInputDado.Text, ComCLS.FrmVenda, True) = False Then

                        LimpaeFoco(txtInputDado, False)

                        Exit Function

                    End If

                    lblExibicao.Text = VazioTxt
                    lblExibicao2.Text = VazioTxt

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda)

                    Exit Function

                Case "Atendente Repique"

                    ' Repique is refused in emergency mode in two ways: when the modoEmergencial
                    ' flag is set, or when ValidaLigadoECF reports the fiscal printer is off and
                    ' the configured system mode is Emergencial.
                    If modoEmergencial = True Then
                        MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    Else
                        If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF) = False Then
                            If Config.MODO_SISTEMA = ModoSistema.Emergencial Then
                                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End If

                    ' lblExibicao holds the attendant name found for the typed code; empty text
                    ' means no valid attendant was found.
                    If lblExibicao.Text = "" Then

                        MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    If JogaRepique() = False Then

                        LimpaeFoco(txtInputDado, False)

                        Exit Function

                    End If

                    ' When the fiscal printer is in use and reports do not go to the cashier
                    ' printer, the repique amount stored in the Valor Repique step is printed on
                    ' the ECF as a supply in "DINHEIRO". Otherwise it is printed through
                    ' TrocoExtraImprime together with the attendant name. A failure on the ECF
                    ' path exits without a message of its own.
                    If (ComCLS.UsandoECF And ComCLS.ImprimirRelatoriosNaImpressoraCaixa() = False) Then

                        If UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, ArmazenaValorRepique, "DINHEIRO", _
                            Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, _
                            Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, _
                            Config.ConfigEstado) = False Then
                            Exit Function
                        End If

                    Else

                        If ComCLS.TrocoExtraImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", lblExibicao.Text, ArmazenaValorRepique) = False Then

                            MsgBox("Erro ao imprimir suprimento !", MsgBoxStyle.Critical, Config.paf_nome)

                            Exit Function

                        End If

                    End If

                    ' Only the first display label is cleared here, then the screen returns to the
                    ' sale's starting state and the drawer routines run.
                    lblExibicao.Text = VazioTxt

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda)

                    Application.DoEvents()
                    '---CONTROLE GAVETA
                    GavetaDinheito()
                    ControleGaveta()
                    '---CONTROLE GAVETA
                    Exit Function

                ' First half of the two-step repique: the amount is validated and kept as text,
                ' then the caption switches to "Atendente Repique", where the amount is printed.
                Case "Valor Repique"

                    If CDbl2(txtInputDado.Text) = 0 Then

                        MsgBox("Digite um valor de repique válido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    ArmazenaValorRepique = txtInputDado.Text

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Atendente Repique", 4, "*")

                    Exit Function

                Case "Cartão"

                    ' Card sales require a connected user; when there is none the form is closed.
                    If Not usuarioConectado() Then
                        CloseFRM()
                        Exit Function
                    End If

                    'PROCURA CARTAO

                    If txtInputDado.Text = "" Then

                        ' An empty Enter opens either the card grouping screen or the table/card
                        ' map, depending on configuration. A typed number is handed to
                        ' EntraNaMesa, and both of its outcomes end here.
                        If Config.Config_Cartao_Enter_Para_Agrupamento Then

                            CartaoAgrupaFRM()

                            Exit Function

                        Else

                            TelaMapaMesaCartao()

                            Exit Function

                        End If

                    Else

                        If EntraNaMesa() = True Then

                            Exit Function

                        End If

                        Exit Function

                    End If

                ' Tables behave like cards, except that an empty Enter always opens the map.
                Case "Mesa"

                    usuarioConectado()

                    'PROCURA MESAS

                    If txtInputDado.Text = "" Then

                        TelaMapaMesaCartao()

                        Exit Function

                    ElseIf EntraNaMesa() = True Then

                        Exit Function

                    End If

                    Exit Function

                Case "Atendente"

                    ' An empty code and a code that resolved to no name get separate messages.
                    ' Both are checked before the code and name are stored.
                    If txtInputDado.Text = "" Then

                        MontaMsgBox("Codigo do atendente em branco !", 2, Config.paf_nome)

                        Exit Function

                    End If

                    If lblExibicao.Text = "" Then

                        MontaMsgBox("Codigo do atendente invalido (ou não está cadastrado, ou está inativo ou não tem permissão à Vendas) !", 2, Config.paf_nome)

                        Exit Function

                    End If

                    ArmazenaAtendente = txtInputDado.Text
                    ArmazenaNomeAtendente = lblExibicao.Text

                    ' When a password is required, the Senha state runs next and comes back to
                    ' SEGUE after a successful check. Otherwise the code falls straight through to
                    ' SEGUE.
                    If Config.Config_Vendas_Pede_Senha_Atendente = True Then

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Senha", 8, "*")

                        Exit Function

                    End If

' Shared continuation after the attendant is accepted, reached by falling through from Atendente
' or by jumping from Senha.
SEGUE:

                    ' Without tablita control, the next step is product entry. With it,
                    ' ProcuraTablitaAtendente must find a tablita for this table and attendant, or
                    ' the whole form is erased.
                    If Config.Config_Vendas_Habilitar_Controle_Tablita = False Then

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código")

                    Else

                        'VERIFICA SE ESTA LIBERADA A TABLITA PARA ESTA MESA E ATENDENTE
                        If ComCLS.ProcuraTablitaAtendente(Config.ConexaoDados, txtMesa.Text, ArmazenaAtendente, ConfigLoja) = False Then

                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                        'PROCUTA TABLITA

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Tablita", 8)

                        ' ProcuraTablitaAtendente leaves the tablita in ComCLS.Retorno1. It is
                        ' shown prefilled and kept in ArmazenaTablita for the comparison in the
                        ' Tablita state.
                        txtInputDado.Text = ComCLS.Retorno1

                        ArmazenaTablita = ComCLS.Retorno1

                    End If

                    Exit Function

                ' The typed tablita is compared numerically through CDbl2, so "007" matches "7".
                ' On a mismatch the expected value is put back into the input.
                Case "Tablita"

                    If txtInputDado.Text = "" Then

                        MontaMsgBox("Codigo da tablita em branco !", 2, Config.paf_nome)

                        Exit Function

                    ElseIf CDbl2(txtInputDado.Text) <> CDbl2(ArmazenaTablita) Then

                        MontaMsgBox("Tablita incorreta !", 2, Config.paf_nome)

                        txtInputDado.Text = ArmazenaTablita

                        Exit Function


                    End If

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código")

                    Exit Function

                Case "Quantidade Produtos"

                    ' The quantity is checked with length 6 and kept for the next product. Later,
                    ' in the Código state, a non-empty ArmazenaQuantidade lets barcode and
                    ' shortcut modes skip the quantity prompt.
                    If ChecaTxtNumerico2(txtInputDado.Text, 6) = False Then

                        LimpaeFoco(txtInputDado)

                        Exit Function

                    End If

                    ArmazenaQuantidade = txtInputDado.Text

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código")

                    Exit Function

                Case "Código"

                    ' InicioPedido becomes True once an item has been recorded, at the end of the
                    ' item flow. From then on, an empty Enter closes the order instead of
                    ' selecting a product.
                    If InicioPedido = True Then

                        'FECHAMENTO COMANDA

                        If txtInputDado.Text = "" Then

                            ' On card sales with delivery enabled, a delivery table is asked for
                            ' first. That state saves the table and then jumps back to
                            ' ExecutaEntregarNaMesa.
                            If (Config.Config_Cartao_Entregar_NaMesa And ComCLS.FrmVenda = "Cartão") Then

                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Entregar na Mesa", 8)

                                Exit Function

                            End If

' Entry point shared by a direct close and by the return from the Entregar na Mesa state.
ExecutaEntregarNaMesa:

                            If ModoBackGround = False Then

                                ' Finishes and prints the order. ArmazenaEntregarNaMesa and
                                ' SetorSelecionado are passed in, so the delivery table and sector
                                ' reach the output. On failure the function returns False without
                                ' erasing the form.
                                If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, _
                                                            ComCLS.FrmVenda, ComCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, Config.ConfigUsuarioNome, _
                                                            ConfigLoja, False, _
                                                            ComCLS.ComPrint, 0, ArmazenaEntregarNaMesa, 0, "", "", _
                                                            SetorSelecionado, True, "") = False Then

                                    AnalisaEnter = False

                                    Exit Function

                                End If

                            End If

                            ' Text left in ComCLS.TextoCaixaECF by the finishing step goes to the
                            ' fiscal printer. Otherwise the menu may open, except when the caption
                            ' is still "Entregar na Mesa" because the code arrived here by the
                            ' jump from that state.
                            If ComCLS.TextoCaixaECF <> "" Then

                                Ticket1a1NoECF()

                            Else

                                If UCase(lblOperacoes.Text) <> "ENTREGAR NA MESA" Then
                                    If Config.Config_Vendas_Enter_Para_Cardapio Then
                                        If txtInputDado.Text = "" Then
                                            AbreCardapio()
                                        End If
                                    End If
                                End If

                            End If


                            ' The order is closed, so the form is reset for the next card or
                            ' table.
                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                    ElseIf Config.Config_Vendas_Enter_Para_Cardapio Then
                        If txtInputDado.Text = "" Then
                            AbreCardapio()
                        End If

                    End If

                    ' The code is checked with length 14. A 13-character code with no name shown
                    ' yet, for which Verifica_Produto returns True, jumps straight to
                    ' SEGUE_COMANDA, skipping the promoter, scale and quantity prompts.
                    If ChecaTxtNumerico2(txtInputDado.Text, 14) = False Then

                        LimpaeFoco(txtInputDado)

                        Exit Function

                    ElseIf ((txtInputDado.Text.Length = 13) And (lblExibicao.Text = "")) AndAlso Verifica_Produto() Then
                        GoTo SEGUE_COMANDA

                    ElseIf ((lblExibicao.Text = "") And (txtInputDado.Text <> "")) Then
                        'tem que procurar o código digitado
                        SelecionaProdutoDigitado()

                        If lblExibicao.Text = "" Then

                            MontaMsgBox("Produto não cadastrado !", 2, "Mister Chet.net")

                            Exit Function


                        End If

                    End If

                    ' These values feed the maximum-quantity check and its warning message further
                    ' down.
                    ArmazenaCodigo = txtInputDado.Text
                    ArmazenaProduto = lblExibicao.Text

                    'se está solicitando o código do promotor

                    If CDbl2(ArmazenaPromotor) > 0 Then

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Promotor", 4, "*")

                        ' For card sales the promoter is prefilled from the card number in
                        ' txtMesa, and its name is looked up at once, so Enter can confirm it.
                        If ComCLS.FrmVenda = "Cartão" Or ComCLS.FrmVenda = "Cartão Touch" Then
                            txtInputDado.Text = SelecionaPromotorCartao(txtMesa.Text)
                            SelecionaAtendenteDigitado()
                        End If

                        Exit Function

                    End If

                    'verifica se o código é pesavel

SEGUE_QTDE:
                    ' Re-entered from the Promotor state. For a weighable product, a non-empty
                    ' scale reading becomes the quantity and skips the prompt; an empty reading
                    ' falls through to the normal quantity rules.
                    If ArmazenaPesavel Then

                        'READ DATA ...
                        Dim ConteudoRead As String

                        ConteudoRead = GalreVia.Balanca.LeituraBalanca

                        If ConteudoRead <> "" Then

                            ArmazenaQuantidade = ConteudoRead

                            GoTo SEGUE_COMANDA

                        End If

                    End If

                    ' In barcode mode, a quantity already stored goes through SEGUE_COMANDA with
                    ' the maximum check. With none stored, the quantity becomes 1 and jumps to
                    ' MARCA_CODIGO, which comes after that check.
                    If Config.Config_Vendas_Codigo_Barras = True Then

                        If ArmazenaQuantidade <> "" Then GoTo SEGUE_COMANDA

                        ArmazenaQuantidade = "1"

                        GoTo MARCA_CODIGO


                    ElseIf Config.Config_Vendas_Atalho_Sem_Quantidade = True And ArmazenaQuantidade <> "" Then

                        GoTo SEGUE_COMANDA

                    Else

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)

                        txtInputDado.Text = "1"

                        LimpaeFoco(txtInputDado, False)

                        Exit Function

                    End If

                Case "Entregar na Mesa"

                    ' The delivery table is required. Once EntregarMesa records it for this card,
                    ' control jumps back into the Código state's closing path.
                    If txtInputDado.Text <> "" Then

                        ArmazenaEntregarNaMesa = txtInputDado.Text

                    Else

                        MsgBox("Mesa inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    If ClassesMisterChefNet.Pdv.Pdv.EntregarMesa(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero, ArmazenaEntregarNaMesa) Then

                        GoTo ExecutaEntregarNaMesa

                    End If

                    MsgBox("Erro ao gravar mesa para entrega !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Exit Function

                Case "Promotor"

                    ' The promoter code is checked with length 4 and must have resolved to a name
                    ' in lblExibicao.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4, False) = False Then

                        LimpaeFoco(txtInputDado, True)

                        Exit Function

                    End If

                    If lblExibicao.Text = "" Then

                        MontaMsgBox("Código do Promoter inválido !", 2, Config.paf_nome)

                        Exit Function

                    End If

                    ArmazenaPromotor = txtInputDado.Text

                    ' On card sales lblExibicao showed the promoter name, so the product name is
                    ' restored before the item flow continues.
                    If ComCLS.FrmVenda = "Cartão" Or ComCLS.FrmVenda = "Cartão Touch" Then

                        lblExibicao.Text = ArmazenaProduto

                        lblExibicao.Refresh()

                    End If

                    GoTo SEGUE_QTDE

                Case "Quantidade"

                    ' An empty quantity is ignored. Products that require a note open the note
                    ' screen first, and cancelling it stops here.
                    If txtInputDado.Text = "" Then Exit Function

                    If ArmazenaExigeObservacao Then

                        If ObservaçõesTelaExpliquePadrao() = False Then Exit Function

                    End If

                    ' The quantity is normalised by FormataDecimal3 before conversion. Any value
                    ' that becomes 0 is refused.
                    If CDbl(Converters.FormataDecimal3(txtInputDado.Text)) = 0 Then

                        MontaMsgBox("Quantidade não permitida !", 2, Config.paf_nome)

                        Exit Function

                    End If

                    ArmazenaQuantidade = txtInputDado.Text

' Common landing point for the barcode, scale, shortcut and typed-quantity paths. When nothing
' stored a quantity, the current input is used.
SEGUE_COMANDA:

                    If ArmazenaQuantidade = "" Then

                        ArmazenaQuantidade = txtInputDado.Text

                    End If

                    '-------------------------------------------------------
                    'VERIFICAÇÃO QUANTIDADE
                    Dim SQL As String = ""
                    Dim mensexp As String = ""
                    Dim Retornando As Boolean

                    Dim soma As Double = 0

                    'CONSISTECIA QUANTIDADE PENDENTE POR MESA
                    If ArmazenaQtdeMaxima > 0 Then

                        SQL = "SELECT "
                        SQL = SQL & vbTab & "SUM([Quantidade]) AS soma "
                        SQL = SQL & "FROM "
                        SQL = SQL & vbTab & "[Movimentação] "
                        SQL = SQL & "WHERE "
                        SQL = SQL & vbTab & "[Mesa] = " & C_numCampo(txtMesa.Text) & " AND [Código Produto] = " & C_numCampo(ArmazenaCodigo)

                        Retornando = ComCLS.ProcuraCampos1("soma", Config.ConexaoDados, SQL, False)

                        If Retornando = True Then

                            ' SUM yields NULL when the table has no rows for the product, and that
                            ' non-numeric result is treated as 0.
                            If IsNumeric(ComCLS.Retorno1) Then

                                soma = CDbl(ComCLS.Retorno1)

                            Else

                                soma = 0

                            End If

                            soma = soma + CDbl2(ArmazenaQuantidade)

                            ' The table total including the quantity being entered is what gets
                            ' compared. For example, with a maximum of 5 and 3 already on the
                            ' table, entering 3 is refused and entering 2 is accepted.
                            If soma > CDbl2(ArmazenaQtdeMaxima) Then

                                mensexp = " AVISO " & vbCrLf & vbCrLf

                                mensexp = mensexp & " Quantidade lançada supera a quantidade máxima permitida." & vbCrLf & vbCrLf

                                mensexp = mensexp & " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & vbCrLf

                                mensexp = mensexp & " Qtde Lançada : " & ArmazenaQuantidade & vbCrLf

                                mensexp = mensexp & " Qtde Máxima  : " & ArmazenaQtdeMaxima

                                MsgBox(mensexp, MsgBoxStyle.Exclamation, Config.paf_nome)

                                ' After the warning the operator is sent back to the Quantidade
                                ' state to enter a smaller amount.
                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)

                                FrmClearQTDE()

                                Exit Function

                            End If

                        End If

                    End If
                    'VERIFICAÇÃO QUANTIDADE
                    '-------------------------------------------------------

MARCA_CODIGO:


                    Dim Tent As Boolean

                    ' VendeItemProduto records the item from the stored code, product and
                    ' quantity. When it fails, focus stays on the input so the operator can retry
                    ' in the same state.
                    Tent = VendeItemProduto()


                    If Tent = False Then

                        txtInputDado.Focus()

                        Exit Function

                    End If

                    ' After a recorded item the screen waits for the next code. Setting
                    ' InicioPedido makes the next empty Enter close the order.
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código")

                    InicioPedido = True

                    Exit Function

                Case "Fechar p/ Operador"

                    ' The operator code is checked with length 4 and must have resolved to a name
                    ' before it is stored.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4) = False Then

                        Exit Function

                    End If

                    If lblExibicao.Text <> "" Then

                        ArmazenaOperadorConta = txtInputDado.Text

                    Else

                        MsgBox("Código do Operador inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    End If

                    ' Table sales ask for the number of people, prefilled with the configured
                    ' default, and the comparison ignores case. Other sale types either ask for a
                    ' delivery table or use the grouped list count as the number of people and
                    ' close the bill at once.
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then

                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Nº Pessoas", 4)

                        txtInputDado.Text = Config.Config_Conta_Numero_Pessoas_Padrao

                    Else

                        If Config.Config_Cartao_Entregar_NaMesa Then

                            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Entregar conta na Mesa", 8)

                        Else

                            ArmazenaNPessoas = ListaAgrupadas.Items.Count

                            fechaConta()

                        End If


                    End If

                    Exit Function

                Case "Entregar conta na Mesa"

                    ' The count of entries in ListaAgrupadas becomes the number of people. The
                    ' typed table is stored for delivery before fechaConta runs.
                    If txtInputDado.Text = "" Then

                        MsgBox("Mesa inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function

                    Else

                        ArmazenaNPessoas = ListaAgrupadas.Items.Count

                        ArmazenaEntregarNaMesa = txtInputDado.Text

                        fechaConta()

                        Exit Function

                    End If

                Case "Nº Pessoas"

                    ' A people count that fails the numeric check leaves the state unchanged; a
                    ' valid one is stored and the bill is closed.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4) = False Then

                        Exit Function

                    End If

                    ArmazenaNPessoas = txtInputDado.Text

                    fechaConta()

                    Exit Function
                ' Enter has no effect in this state.
                Case "Suprimento"
                    Exit Function
                Case "Transferir para"

                    ' TransfereNumeroNovo moves the current card or table to the typed number
                    ' under this sale's GUID. The product list, combo discounts and screen totals
                    ' are then rebuilt for txtMesa.
                    If TransfereNumeroNovo(txtMesa.Text, txtInputDado.Text, GuidVendaGravar.ToString) = False Then

                        LimpaeFoco(txtInputDado, False)

                        Exit Function

                    Else


                        'RECARREGA A LISTA DE PRODUTOS ...

                        If ProdutoCarregaNumero(lstProduto, txtMesa.Text) = False Then

                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                        CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, _
                                                lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                        'ATUALIZA OS VALORES NA TELA

                        If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, _
                            txtTotal, txtNumeroItens, ComCLS.FrmVenda, _
                            txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, _
                            False, ComCLS.DescontoTrocaFidelidade) = False Then

                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                        ' When the reloaded list holds exactly one entry, the transfer ends and
                        ' the form is reset without asking to continue.
                        If CDbl2(lstProduto.Items.Count) = 1 Then

                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                        ' Answering Yes keeps the transfer caption so another number can be
                        ' entered; No resets the form.
                        If MsgBox("Continuar transferindo ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                            LimpaeFoco(txtInputDado)

                            Exit Function

                        Else

                            FrmErase(txtMesa.Text, Config.TerminalNumero)

                            Exit Function

                        End If

                    End If

                ' The caption is built at run time from the sale type. For example, with FrmVenda
                ' "Mesa" the Case matches "Transferir item para Mesa...".
                Case "Transferir item para " & ComCLS.FrmVenda & "..."

                    ' TransfereProdutoB moves the selected item, arzNumeroInteiroTransfere, to the
                    ' typed number. When printing is configured, the transfer slip is printed with
                    ' the next item number, ComCLS.NumeroInteiro + 1. Any text left for the fiscal
                    ' printer is printed as an "Informativos" management report.
                    If TransfereProdutoB(txtMesa.Text, txtInputDado.Text, arzNumeroInteiroTransfere, Config.ConexaoDados, True, Config.ConfigPeriodo, arzOperadorTransfere, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, Now, False, Config.ConfigEstado, ComCLS.FrmVenda, Config.ConexaoDadosLocal, True, GuidVendaGravar.ToString) Then

                        ' IMPRIME A TRANSFERÊNCIA
                        If Config.Config_Vendas_Imprimir_Transferencia_Item Then

                            If ComCLS.ImprimeTransfereProduto(Config.ConexaoDadosLocal, txtMesa.Text, ComCLS.FrmVenda, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", arzOperadorTransfere, Config.TerminalNumero, False, _
                                                      txtInputDado.Text, CDbl2(ComCLS.NumeroInteiro) + 1, ECF_OK) Then

                                FrmEvento()

                            Else

                                MsgBox("Erro ao gerar impresso de transferência de item !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            End If

                            If Trim(ComCLS.TextoCaixaECF) <> "" Then

                                If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, _
                                                                        Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                                    MsgBox("Erro ao gerar impresso de transferência !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                End If


                            End If

                        End If

                    End If

                    ' INFORMA O ID
                    If ComCLS.ItemUpdateImpressoTransferido(Config.ConexaoDadosLocal, txtMesa.Text, txtInputDado.Text) = False Then

                        Return False

                    End If

                    'HAPPY HOUR ABATIMENTO ITEM NA MESA (Retirar)
                    If Config.Config_Cartao_Happy_Hour Then

                        'Carrega o abatimento, caso haja

                        If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, txtMesa.Text, ConfigLoja) = False Then

                            MsgBox("Erro ao calcular o abatimento happy hour !", MsgBoxStyle.Critical, Config.paf_nome)

                            Exit Function

                        End If

                        If ComCLS.HappyGroupProduto(Config.ConexaoDados, txtInputDado.Text, ConfigLoja) = False Then

                            MsgBox("Erro ao calcular o abatimento happy hour !", MsgBoxStyle.Critical, Config.paf_nome)

                            Exit Function

                        End If

                        If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, txtInputDado.Text, ConfigLoja) = False Then

                            MsgBox("Erro ao calcular o abatimento happy hour !", MsgBoxStyle.Critical, Config.paf_nome)

                            Exit Function

                        End If

                    End If

                    ' ECF_RESTAURANTE

                    If ComCLS.UsandoECF Then

                        ' In restaurant ECF mode outside the special regime, when
                        ' VerificaConsumoEncerrado leaves a Retorno1 that converts to 0 for the
                        ' source table, that table's restaurant coupon is cancelled. A failure in
                        ' either call returns False.
                        If Config.Config_Perifericos_ECF_Restaurante = True And Config.Config_Vendas_Regime_Especial = False Then

                            If ComCLS.VerificaConsumoEncerrado(Config.ConexaoDados, txtMesa.Text.Trim, False) = False Then Return False

                            If CDbl2(ComCLS.Retorno1) = 0 Then

                                If UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) = False Then

                                    Return False

                                End If

                            End If

                        End If

                    End If

                    'VOLTA PARA A LISTA DE PRODUTOS....

                    If CarregaCompleto(False) = False Then

                        FrmErase(txtMesa.Text, Config.TerminalNumero)

                        Exit Function

                    End If

                    ' A list count other than 1 returns True. With exactly one entry the grouped
                    ' list is rebuilt before returning.
                    If CDbl2(CStr(lstProduto.Items.Count)) <> 1 Then Return True

                    If PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, GroupSimple) = False Then

                        FrmErase(txtMesa.Text, Config.TerminalNumero)

                        Exit Function

                    End If

                    Exit Function

                Case "Senha"

                    If txtInputDado.Text = "" Then

                        MontaMsgBox("Senha em branco !", 2, Config.paf_nome)

                        Exit Function

                    End If

                    ' For attendant code 9999, when IdentificaPelaDigital is 0, only
                    ' RetornaMasterPassword is checked, and on success the sector checks are
                    ' skipped.
                    If ArmazenaAtendente = "9999" And IdentificaPelaDigital = 0 Then

                        If ComCLS.RetornaMasterPassword(txtInputDado.Text) = True Then

                            GoTo SEGUE

                        Else

                            MontaMsgBox("Senha inválida !", 2, Config.paf_nome)

                            Exit Function

                        End If

                    End If

                    Dim Permissao As String

                    ' The permission name is "VENDAS " followed by the sale type in upper case,
                    ' with "CARTÃO" made plural. For example, "Cartão" gives "VENDAS CARTÕES" and
                    ' "Mesa" gives "VENDAS MESA".
                    Permissao = ComCLS.FrmVenda.ToUpper

                    If Permissao = "CARTÃO" Then Permissao = "CARTÕES"

                    '---SEGURANÇA DE ACESSO
                    If sistemaAbertura("VENDAS " & Permissao, ArmazenaAtendente, txtInputDado.Text) = False Then Exit Function
                    '---SEGURANÇA DE ACESSO

                    Dim ListaSetorTOusuario As New List(Of SetorTO)
                    Dim setoresusuario As New List(Of SetorTO)
                    Dim permissaousuarioSetor As String
                    ' The sector key is the sale type's first word. A single word is upper-cased,
                    ' for example "Mesa" gives "MESA". A multi-word type keeps its case, for
                    ' example "Cartão Touch" gives "Cartão".
                    If ComCLS.FrmVenda.IndexOf(" ") < 0 Then
                        permissaousuarioSetor = ComCLS.FrmVenda.ToUpper
                    Else
                        permissaousuarioSetor = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" "))
                    End If
                    ListaSetorTOusuario = claSetores.DalSetores.ListarSetores(permissaousuarioSetor, Config.ConfigUsuarioCodigoProvisorio)
                    ' When a sector is already selected, the operator's sectors must include one
                    ' with the same name. If not, the operator may choose another sector, but only
                    ' if they have any. With no sector selected, the chooser opens when sectors
                    ' exist; otherwise the user is substituted directly.
                    If SetorSelecionado IsNot Nothing Then
                        setoresusuario = ListaSetorTOusuario.Where(Function(s) s.Nome.Equals(SetorSelecionado.Nome)).ToList()
                        If setoresusuario.Count > 0 Then
                            SubstituirUsuario()
                            GoTo SEGUE
                        Else
                            If ListaSetorTOusuario.Count > 0 Then
                                If MsgBox("Operador não possui este setor em seu perfil de acesso !" & vbCrLf & "  Deseja selecionar outro setor ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                                    If TelaSeletorVenda(True, Me, True, ListaSetorTOusuario) = True Then
                                        SubstituirUsuario()
                                        GoTo SEGUE
                                    End If
                                End If
                            Else
                                MsgBox("Operador não possui este setor em seu perfil de acesso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            End If
                            Exit Function
                        End If
                    Else
                        If ListaSetorTOusuario.Count > 0 Then
                            If TelaSeletorVenda(True, Me, True, ListaSetorTOusuario) = False Then
                                Exit Function
                            Else
                                SubstituirUsuario()
                                GoTo SEGUE
                            End If
                        Else
                            SubstituirUsuario()
                            GoTo SEGUE
                        End If
                    End If
                Case "Liberar Cartão Catraca"
                    ' The typed card number is written to the turnstile integration XML. A
                    ' confirmation is shown and the form is reset.
                    ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(txtInputDado.Text)
                    MessageBox.Show(Me, "Cartão Liberado na catraca.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                    Exit Function
            End Select

        Catch ex As Exception

            ' The keyboard is unblocked before logging, so a failure in any state does not leave
            ' input locked.
            KeyBloqueado(False)

            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function




End Class

' Keyboard-driven counter-sales entry: the caption of lblOperacoes acts as a mode, and the Enter,
' asterisk, Esc and AnalisaBarra handlers each branch on it to decide what the text in
' txtInputDado means. An item usually passes through Código, then optionally Promotor and
' Quantidade, and ends at the ExecutaInsert label. That label checks the quantity, enforces a
' per-table maximum and calls VendeItemProduto. Values gathered along the way are kept in the
' form's Armazena fields, so they persist between key presses until a handler clears them or the
' item is sold. Each handler shows exceptions with MontaMsgErro and logs them through
' MontaInsertErro.
Imports System.Windows.Forms
Imports GalreVia
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports Util.Conversoes

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Dim Quantidade                      As String


    '
    ' verifica se vai uma quantidade ja inserida ou so o codigo produto
    '
    Dim analisandoEnter As Boolean
    ''' <summary>
    ''' Processes Enter according to the current mode caption. analisandoEnter blocks a second
    ''' entry, for example when DoEvents lets another Enter arrive while an item is being written.
    ''' Every early Exit Sub sits inside the Try, so the Finally always clears the flag again.
    ''' ModoBackGround is only passed on to ContaRecebimento when Enter is pressed with no code
    ''' typed.
    ''' </summary>
    Public Sub AnalisaEnter(Optional ByVal ModoBackGround As Boolean = False)
        If analisandoEnter Then Exit Sub
        Try
            analisandoEnter = True
            If processandoCancalemto Then Exit Sub
            If Not ModoContingencia Then
                ' The ECF test applies only outside contingency mode. And evaluates all three
                ' operands, so TemBNF is called even when no ECF is in use or ECF_OK is true.
                If ComCLS.UsandoECF = True And ECF_OK = False And TemBNF()=False Then
                    MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                    Exit Sub
                End If
            End If
            ' Each Case string must match exactly the caption set by MudaStatusDigitacao; an
            ' unmatched caption, or Suprimento, does nothing.
            Select Case lblOperacoes.Text
                Case "Função"
                    ' An empty input opens the function chooser and writes its choice into the
                    ' box, so AnalisaFuncao reads it the same way as a typed number; cancelling
                    ' the chooser acts like Esc and returns to Código.
                    If txtInputDado.Text = "" Then

                        If TelaEscolheFuncao(ComCLS.FrmVenda) Then
                            txtInputDado.Text = nFuncaoSelecionada
                        Else
                            AnalisaEsc()
                            Exit Sub
                        End If

                    Else
                        ' A typed value that CDbl2 turns into zero is rejected before
                        ' AnalisaFuncao runs.
                        If CDbl2(txtInputDado.Text) = 0 Then
                            MontaMsgBox("Função inválida!", 2, Config.paf_nome)
                            Exit Sub
                        End If
                    End If

                    AnalisaFuncao()

                    LimpaeFoco(txtInputDado, True)

                Case "Nº Cupom Pendente"
                    ' Pending-receipt lookup is refused while the terminal is off-line.
                    If ComCLS.TerminalOffLine Then
                        MsgBox("Função não disponível em modo off-line!", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If

                    CupomPendente(False)

                Case "Troco Extra"

                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        txtInputDado.Text = FuncoesDados.VazioTxt
                        Exit Sub
                    End If

                    ' Extra change is recorded on the local connection only; on failure the mode
                    ' stays Troco Extra.
                    If Not CaixaTrocoExtra(Config.ConexaoDadosLocal, txtInputDado.Text) Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    lblExibicao.Text = FuncoesDados.VazioTxt
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
                    ' DoEvents lets the form repaint the reset display before GavetaDinheito and
                    ' ControleGaveta run.
                    Application.DoEvents()
                    GavetaDinheito()
                    ControleGaveta()

                Case "Quantidade Produtos"
                    ' This mode is reached with the asterisk key from Código. The quantity, up to
                    ' 6 digits, is kept in ArmazenaQuantidade, and the next code entered uses it
                    ' instead of asking for one.
                    If Not ChecaTxtNumerico2(txtInputDado.Text, 6) Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    ArmazenaQuantidade = txtInputDado.Text
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

                Case "Código"
                    ' Enter with no code goes to AbreCardapio when that option is set, otherwise
                    ' to ContaRecebimento.
                    If txtInputDado.Text = "" Then

                        If Config.Config_Vendas_Enter_Para_Cardapio Then
                            AbreCardapio()
                        Else
                            ContaRecebimento(ModoBackGround)
                        End If

                        Exit Sub
                    End If

                    '' verifica se a qtde de digitos é numer
                    If Not ChecaTxtNumerico2(txtInputDado.Text, 14) Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    ' monta codigo de produtor
                    If txtInputDado.Text.Length = 13 And lblExibicao.Text = "" Then

                        If Verifica_Produto() Then
                            GoTo ExecutaInsert
                        End If
                    End If

                    'pega as informacao na base cfe foi encontrado
                    If lblExibicao.Text = "" Then
                        MontaMsgBox("Produto não cadastrado!", 2, Config.paf_nome)
                        Exit Sub
                    End If

                    ' Verifica se Preço de Venda do Produtos 
                    If CDbl2(ArmazenaPreco) <= 0 Then

                        MsgBox("Produto sem preço de venda.", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Sub
                    End If

                    'obsevação neste momento
                    ArmazenaCodigo = txtInputDado.Text
                    ArmazenaProduto = lblExibicao.Text

                    ' A product whose promoter value is above zero first asks for a 4-digit
                    ' promoter code; the Promotor case later resumes at PulaPromotor.
                    If CDbl2(ArmazenaPromotor) > 0 Then
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Promotor", 4, "*")
                        Exit Sub
                    End If

PulaPromotor:

                    'faz a analise do que vai sair no grid
                    If ArmazenaPesavel Then
                        Dim PesoBalança As String
                        PesoBalança = GalreVia.Balanca.LeituraBalanca
                        If PesoBalança <> "" Then
                            ArmazenaQuantidade = PesoBalança
                            GoTo ExecutaInsert
                        End If
                    End If

                    ' In barcode mode, a quantity preset with "*" and the default quantity of 1
                    ' both go through the negative and maximum checks.
                    If Config.Config_Vendas_Codigo_Barras Then

                        If ArmazenaQuantidade <> "" Then
                            GoTo ExecutaInsert
                        Else
                            ArmazenaQuantidade = "1"
                            GoTo ExecutaInsert
                        End If

                    Else

                        ' Outside barcode mode, the shortcut option asks for a quantity only when
                        ' none was preset with the asterisk key. Without that option, the user is
                        ' sent to Quantidade with 1 prefilled every time.
                        If Config.Config_Vendas_Atalho_Sem_Quantidade Then

                            If ArmazenaQuantidade = "" Then
                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)
                                txtInputDado.Text = "1"
                                LimpaeFoco(txtInputDado, False)
                            Else
                                GoTo ExecutaInsert
                            End If

                        Else

                            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)
                            txtInputDado.Text = "1"
                            LimpaeFoco(txtInputDado, False)
                            Exit Sub

                        End If

                    End If

                Case "Promotor"

                    ' verifica se a qtde de digitos é numer
                    If Not ChecaTxtNumerico2(txtInputDado.Text, 4) Then
                        ' Non-numeric or over-long promoter codes are cleared and the mode stays
                        ' Promotor; the digit limits 14, 6 and 4 used in this Select match those
                        ' given to MudaStatusDigitacao for each mode.
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    ' ve se existe o promotor
                    If lblExibicao.Text = "" Then
                        MontaMsgBox("Código do Promotor inválido !", 2, Config.paf_nome)
                        Exit Sub
                    Else
                        ' The promoter is stored only when lblExibicao shows a name for it.
                        ' Jumping to PulaPromotor lands after the promoter test, so it is not
                        ' asked again.
                        ArmazenaPromotor = txtInputDado.Text
                    End If

                    'devido a analise ja ter sido feita anteriomente apenas salta para a parte de cima
                    GoTo PulaPromotor

                Case "Quantidade"
                    If txtInputDado.Text = "" Then
                        MontaMsgBox("Quantidade em branco!", 2, Config.paf_nome)
                        Exit Sub
                    End If

                    ' Products that require an observation open the observations dialog before the
                    ' quantity is accepted; cancelling it leaves the mode unchanged.
                    If ArmazenaExigeObservacao Then
                        If Not ObservaçõesTelaExpliquePadrao() Then
                            Exit Sub
                        End If
                    End If

                    ' testa se é zero
                    If Converters.FormataDecimal3(txtInputDado.Text) = 0 Then
                        ' A quantity that FormataDecimal3 turns into zero is refused.
                        MontaMsgBox("Quantidade não permitida !", 2, Config.paf_nome)
                        Exit Sub
                    End If

                    'converte e seta valores
                    ArmazenaQuantidade = txtInputDado.Text

' Shared insert point, reached from Quantidade, barcode mode, the 13-digit lookup, the scale
' reading and the shortcut path. If no quantity was stored, the current input text is used. CDbl
' throws on non-numeric text, and that ends in the Catch message.
ExecutaInsert:
                    If ArmazenaQuantidade = "" Then
                        ArmazenaQuantidade = txtInputDado.Text
                    End If

                    If CDbl(ArmazenaQuantidade) < 0 Then
                        MsgBox("Qtde negativa não é permitida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)
                        Exit Sub
                    End If

                    ' The quantity is kept as text with three decimals for the insert and for the
                    ' maximum-quantity warning.
                    ArmazenaQuantidade = ComCLS.FormataCasasDecimais(ArmazenaQuantidade, 3)

                    'analise de estoque
                    Dim sql As String = ""
                    Dim strConexao As String
                    Dim msg As String = ""
                    Dim soma As Double = 0
                    ' Off-line terminals read the local database instead of the main one.
                    If ComCLS.TerminalOffLine Then ' modo off-line
                        strConexao = Config.ConexaoDadosLocal
                    Else
                        strConexao = Config.ConexaoDados
                    End If

                    ' A maximum of zero or less, or an empty one, disables the maximum-quantity check.
                    If CDbl2(ArmazenaQtdeMaxima) > 0 Then

                        ' Sums what is already launched for this product on the current arzMesa,
                        ' so the limit covers the whole table and not just this entry.
                        sql = "SELECT "
                        sql &= vbTab & "SUM([Quantidade]) AS soma "
                        sql &= "FROM "
                        sql &= vbTab & "[Movimentação] "
                        sql &= "WHERE "
                        sql &= vbTab & "[Mesa] = " & C_numCampo(arzMesa) & " AND [Código Produto] = " & C_numCampo(ArmazenaCodigo)

                        ' If the query itself fails, the limit is not applied and the sale
                        ' continues.
                        If ComCLS.ProcuraCampos1("soma", strConexao, sql) Then

                            ' SUM over no matching rows gives NULL, which IsNumeric rejects, so a
                            ' product not yet on the table starts from 0.
                            If IsNumeric(ComCLS.Retorno1) Then
                                soma = CDbl(ComCLS.Retorno1)
                            Else
                                soma = 0
                            End If

                            soma += CDbl(ArmazenaQuantidade)

                            ' Example: with maximum 5 and 3 already on the table, a new 2.5 gives
                            ' 5.5 and is refused. A new 2 gives exactly 5 and is allowed, since
                            ' only a total above the maximum fails.
                            If soma > CDbl(ArmazenaQtdeMaxima) Then
                                msg = " AVISO " & vbCrLf & vbCrLf
                                msg &= " Quantidade lançada supera a quantidade máxima permitida." & vbCrLf & vbCrLf

                                msg &= " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & vbCrLf
                                msg &= " Qtde Lançada : " & ArmazenaQuantidade & vbCrLf
                                msg &= " Qtde Máxima  : " & ArmazenaQtdeMaxima

                                MsgBox(msg, MsgBoxStyle.Exclamation, Config.paf_nome)

                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)

                                ' After the warning, the mode returns to Quantidade and
                                ' FrmClearQTDE runs before leaving, so the item is not inserted.
                                FrmClearQTDE()

                                Exit Sub
                            End If
                        End If
                    End If

                    'insere o item na mesa
                    If Not VendeItemProduto(True, True) Then
                        ' When VendeItemProduto refuses the item, the mode and stored values are
                        ' kept and focus returns to the input.
                        txtInputDado.Focus()
                        Exit Sub
                    End If

                    ' verifiva se no PAF esta habilitado produto possui fração de quantidade
                    If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True And ComCLS.FrmVenda = "Balcão" Then
                        ' Only the Balcão form, with the option to charge fractions at the higher
                        ' price, calls TemProduto after each insert.
                        TemProduto()
                    End If

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

                    ' ComecoPedido is set after every successful insert.
                    ComecoPedido = True

                Case "Nº Pessoas" ' quantidade de pessoas na mesa
                    ' A count that CDbl2 reads as zero is refused; otherwise the count is stored
                    ' and the mode is not changed here.
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Número de pessoas inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    Else
                        ArmazenaNPessoas = txtInputDado.Text
                    End If

                Case "Sangria"
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de sangria valido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    ' The withdrawal receives both the local and the main connection and is always
                    ' booked as DINHEIRO; on failure the mode stays Sangria.
                    If Not FuncoesDados.CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, txtInputDado.Text, ComCLS.FrmVenda, True, "DINHEIRO") Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    lblExibicao.Text = FuncoesDados.VazioTxt
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)


                Case "Suprimento"

                Case "Transferir para Mesa..."
                    ' True sends the counter sale to a table; False sends it to a card.
                    TransfereBalcao(True)


                Case "Transferir para Cartão..."
                    TransfereBalcao(False)

                Case "Atendente / Agente"
                    ' Only a validated agent returns the mode to Código; otherwise the mode stays
                    ' Atendente / Agente.
                    If FuncoesDados.ValidarAgente(txtInputDado.Text, lblExibicao.Text) Then
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
                    End If


            End Select

        Catch ex As Exception
            ' Any error in the flow is shown and logged, and the Finally still clears
            ' analisandoEnter.
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            Application.DoEvents()
            analisandoEnter = False
        End Try
    End Sub


    '
    ' analisa a tecla asterisco 
    '
    Private Sub AnalisaAsterisco()
        ' The asterisk key either presets a quantity before the code, when barcode or shortcut
        ' entry is enabled, or opens observations while a quantity is being typed; in any other
        ' mode it does nothing.
        Try

            If processandoCancalemto Then Exit Sub

            Select Case lblOperacoes.Text
                Case "Código"
                    If (Config.Config_Vendas_Codigo_Barras Or Config.Config_Vendas_Atalho_Sem_Quantidade) Then
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade Produtos", 6)
                        Exit Sub
                    End If

                Case "Quantidade"
                    ' The observation text is copied from arzExpliquePadrao whatever the dialog
                    ' returns.
                    TelaExpliquePadrao("Observações", ArmazenaSubgrupo)
                    ArmazenaObservacao = arzExpliquePadrao

                    Exit Sub


            End Select

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    'observaçoes desde produtos corank até produtos padrão
    Private Function ObservaçõesTelaExpliquePadrao() As Boolean
        ' Starts as False, so an exception inside the dialog makes the caller treat the
        ' observation as cancelled; otherwise it returns the dialog's own result.
        ObservaçõesTelaExpliquePadrao = False
        Try
            ObservaçõesTelaExpliquePadrao = TelaExpliquePadrao("Observações", ArmazenaSubgrupo)
            ArmazenaObservacao = arzExpliquePadrao

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ' verifica se é preciso "ativar" o insert ou é auto
    Private Function AnalisaInsert() As Boolean
        Try
            ' Returns False only in Quantidade mode, after telling the user to type the product
            ' first. If an exception is caught, the function reaches its end without Return and
            ' yields the Boolean default False.
            Select Case lblOperacoes.Text
                Case "Quantidade"
                    If lblOperacoes.Text = "Quantidade" Then
                        MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return False
                    End If
            End Select
            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ' analisa a tecla cancela item 
    Private Sub AnalisaEsc()
        Try

            ' Esc is ignored during a cancellation. Otherwise every listed mode returns to Código,
            ' except Código itself, which only clears the input.
            If processandoCancalemto Then Exit Sub

            ' se for quantidade apenas sai
            Select Case lblOperacoes.Text

                Case "Função"
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

                Case "Código"
                    LimpaeFoco(txtInputDado, True)

                Case "Transferir para Mesa...", "Transferir para Cartão...", "Nº Pessoas", "Troco Extra", "Nº Cupom Pendente", "Sangria", "Quantidade Produtos"
                    ' In offline mode, Esc reports that the function is unavailable and returns to "Código".
                    If ComCLS.TerminalOffLine Then
                        MsgBox("Função não disponível em modo off-line!", MsgBoxStyle.Information, Config.paf_nome)
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
                        Exit Sub
                    End If

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

                Case "Quantidade", "Promotor"
                    ' Quantidade and Promotor still hold a looked-up product, so ZeraCampoProduto
                    ' clears it before going back to Código.
                    ZeraCampoProduto()
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

            End Select

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "ANALISA BOTÃO F8"

    Private Sub btnMenuCancela_Operacao_F8_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuCancela_Operacao_F8.ItemClick
        Try
            ' F8 runs PropertyF8, and any exception from it is discarded without a message.
            PropertyF8()
        Catch ex As Exception
        End Try
    End Sub


#End Region

    '
    ' trata a tecla bara
    '
    Private Sub AnalisaBarra()
        Try

            ' processandoFracionado is raised before the cancellation test, and the Finally lowers
            ' it on every exit, so it is true only while this call runs.
            processandoFracionado = True
            If processandoCancalemto Then Exit Sub

            Select Case lblOperacoes.Text
                Case "Código"
                    ' Only Código mode records a fractional item; other modes ignore the key.
                    GravaItem_Fracionado()
            End Select

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            processandoFracionado = False
        End Try
    End Sub

End Class

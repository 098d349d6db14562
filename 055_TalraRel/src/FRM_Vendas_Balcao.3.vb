' Runs the keyboard-driven entry of a counter sale on this form. The current prompt caption in
' PBOperacoes works as a state: each handler picks its action from that caption, validates
' txtInputDado, and either performs the operation or moves to another prompt through
' MudaStatusDigitacao. Values entered along the way (quantity, code, description, promoter,
' observation) are kept in the Armazena* fields until VendeItemProduto sells the item. The F8
' routine cancels the whole sale, and AnalisaMenos cancels a single item. Both depend on
' ComecoPedido, which a successful sale sets, and on arzBalcaoPendente to choose how the screen is
' reset.
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlClient.SqlCommand
Imports System.Data.SqlClient.SqlCommandBuilder
Imports System.Data.SqlClient.SqlDataAdapter
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient

Imports System.Net.Mail

Imports System.Drawing.Printing

Imports FuncoesDados.ConectaUconta
Imports FuncoesDados.UsarCLS
Imports MisterNetECF.UsarECF
Imports UsuarioDescontoDll


Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dispatches the Enter action on the caption in PBOperacoes. Several cases share code through
    ''' the labels Pula_Promotor, Pula_Venda_Item_Balcao and Pula_Enter_Quantidade. This lets the
    ''' product-code, scale, barcode and promoter paths all reach the same quantity checks and sale
    ''' call.
    ''' </summary>
    Private Sub AnalisaEnter()

        UsarCLS.RotinaErro = "AnalisaEnter"

        Try


            ' VB's And does not short-circuit, so TemBNF() is evaluated even when UsandoECF is
            ' False. The block applies only when all three conditions hold.
            If UsandoECF = True And ECF_OK = False And TemBNF() = False Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Mister Chet.net")
                Exit Sub
            End If

            Select Case Me.PBOperacoes.Text

                Case "Função"
                    If Me.txtInputDado.Text = "" Then
                        ' This is a single-line If. When the function picker is confirmed, its
                        ' choice becomes the input. When it is cancelled, only the Else part runs:
                        ' AnalisaEsc puts the prompt back to "Código", then the sub exits.
                        If TelaEscolheFuncao(UsarCLS.FrmVenda, False) = True Then Me.txtInputDado.Text = nFuncaoSelecionada Else AnalisaEsc() : Exit Sub

                    ElseIf CDbl2(Me.txtInputDado.Text) = 0 Then
                        ' Non-empty input that CDbl2 converts to 0 is refused before AnalisaFuncao
                        ' is called.
                        MontaMsgBox("Função inválida!", 2, UsarCLS.paf_nome)
                        Exit Sub

                    End If

                    AnalisaFuncao()

                    LimpaeFoco(txtInputDado, True)


                Case "Nº Cupom Pendente"

                    CupomPendente()

                Case "Troco Extra"

                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de troco válido !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        txtInputDado.Text = VazioTxt
                        Exit Sub
                    End If

                    ' If the extra-change operation fails, the input is cleared but the prompt
                    ' stays on "Troco Extra" so the operator can retry.
                    If CaixaTrocoExtra(ConexaoDadosLocal, txtInputDado.Text) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    PBExibicao.Text = VazioTxt
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    ' Lets the form repaint the reset prompt before the drawer is opened through
                    ' IO1 and checked by ControleGaveta.
                    System.Windows.Forms.Application.DoEvents()
                    GavetaDinheito(IO1, False)
                    ControleGaveta()

                Case "Quantidade Produtos"

                    ' A quantity of up to 6 characters is stored ahead of the product code. The
                    ' next code entered uses it through the barcode and shortcut branches below.
                    If ChecaTxtNumerico2(txtInputDado.Text, 6, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub

                    Else
                        ArmazenaQuantidade = txtInputDado.Text
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        Exit Sub

                    End If

                Case "Código"
                    ' An Enter with no code opens either the menu screen or the payment routine,
                    ' depending on configuration.
                    If Me.txtInputDado.Text = "" Then
                        If UsarCLS.Config_Vendas_Enter_Para_Cardapio = True Then
                            AbreCardapio()
                            Exit Sub
                        Else
                            ContaRecebimento()
                            Exit Sub
                        End If
                    End If

                    If ChecaTxtNumerico2(txtInputDado.Text, 13, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    ' A full 13-character code with no product shown in PBExibicao is checked by
                    ' Verifica_Produto. When it returns True, the item goes straight to the sale
                    ' with whatever quantity is already stored.
                    If txtInputDado.Text.Length = 13 And PBExibicao.Text = "" Then
                        If Verifica_Produto() = True Then
                            GoTo Pula_Venda_Item_Balcao
                        End If
                    End If

                    ' An empty PBExibicao at this point means no product matched the typed code.
                    If PBExibicao.Text = "" Then
                        MontaMsgBox("Produto não cadastrado!", 2, "Mister Chet.net")
                        Exit Sub
                    End If

                    ' Code and description are kept because the input box is reused for the
                    ' promoter and quantity prompts that follow.
                    ArmazenaCodigo = txtInputDado.Text
                    ArmazenaProduto = PBExibicao.Text

                    ' A positive ArmazenaPromotor makes the promoter code a required step. The
                    ' "Promotor" case then jumps back to Pula_Promotor, so this check is not
                    ' repeated.
                    If CDbl2(ArmazenaPromotor) > 0 Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Promotor", 4, "*")
                        Exit Sub
                    End If

Pula_Promotor:
                    ' For a weighable product, a non-empty scale reading supplies the quantity
                    ' from ArmazenaQuantidadeLocal and skips the quantity prompt. An empty reading
                    ' falls through to the normal flow.
                    If ArmazenaPesavel = True Then


                        If LeituraBalanca(Me.IO1) <> "" Then
                            ArmazenaQuantidade = ArmazenaQuantidadeLocal
                            GoTo Pula_Venda_Item_Balcao
                        End If
                    End If

                    ' In barcode mode with no quantity entered beforehand, "1" is used and the
                    ' jump goes past the negative and maximum checks. A pre-entered quantity is
                    ' still checked. For example, "3" typed at "Quantidade Produtos" and then a
                    ' scan leads to Pula_Venda_Item_Balcao, where 3 is compared with
                    ' ArmazenaQtdeMaxima.
                    If UsarCLS.Config_Vendas_Codigo_Barras = True Then
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                            GoTo Pula_Enter_Quantidade
                        Else
                            GoTo Pula_Venda_Item_Balcao
                        End If
                    ElseIf UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = True Then
                        ' In shortcut mode the sale is immediate only if a quantity was entered
                        ' before the code. Otherwise the quantity prompt below is shown.
                        If ArmazenaQuantidade <> "" Then GoTo Pula_Venda_Item_Balcao
                    End If

                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                    txtInputDado.Text = "1"


                    ' The caption is already "Quantidade" here, so AnalisaAsterisco opens the
                    ' observation screen for the product's subgroup before the quantity is
                    ' confirmed.
                    If ArmazenaExigeObservacao = True _
                    Then
                        AnalisaAsterisco()
                    End If
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub

                Case "Promotor"
                    ' The promoter code is limited to 4 numeric characters and must display a name
                    ' in PBExibicao before it is accepted.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If

                    If PBExibicao.Text = "" Then
                        MontaMsgBox("Código do Promotor inválido !", 2, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ArmazenaPromotor = txtInputDado.Text
                    GoTo Pula_Promotor

                Case "Quantidade"

                    ' Blank or zero quantities keep the "Quantidade" prompt active for another
                    ' try.
                    If txtInputDado.Text = "" Then
                        MontaMsgBox("Quantidade em branco!", 2, UsarCLS.paf_nome)
                        Exit Sub

                    ElseIf CDbl2(txtInputDado.Text) = 0 Then
                        MontaMsgBox("Quantidade zero não é permitida!", 2, UsarCLS.paf_nome)
                        Exit Sub

                    End If

' A quantity stored earlier takes priority. Otherwise the text typed at the "Quantidade" prompt
' becomes the quantity.
Pula_Venda_Item_Balcao:
                    If ArmazenaQuantidade = "" Then ArmazenaQuantidade = Me.txtInputDado.Text

                    ' A negative quantity returns to the quantity prompt.
                    If CDbl(ArmazenaQuantidade) < 0 Then
                        MsgBox("Qtde negativa não é permitida!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                        Exit Sub
                    End If

                    ' A maximum of 0 means no limit. With a maximum of "10" and a quantity of
                    ' "12", the message is shown and the stored quantity is cleared by
                    ' FrmClearQTDE, so the next value is read from the input box.
                    If CDbl(ArmazenaQtdeMaxima) > 0 Then
                        If CDbl(ArmazenaQuantidade) > CDbl(ArmazenaQtdeMaxima) Then
                            MsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                            FrmClearQTDE()
                            Exit Sub
                        End If

                    End If

Pula_Enter_Quantidade:


                    ' On failure the prompt is kept so the entry can be corrected. On success
                    ' ComecoPedido becomes True, which PropertyF8 and AnalisaMenos use to treat
                    ' the sale as started.
                    If VendeItemProduto(True) = False Then
                        txtInputDado.Focus()
                        Exit Sub
                    Else
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        ComecoPedido = True
                    End If

                Case "Nº Pessoas"
                    ' A valid number of people is only stored here, and the prompt is not changed.
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Número de pessoas inválido !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    Else
                        ArmazenaNPessoas = txtInputDado.Text
                    End If

                Case "Sangria"

                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de sangria valido !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' The cash withdrawal is recorded as "DINHEIRO" through both the local
                    ' connection and ConexaoDados. On failure the prompt stays on "Sangria".
                    If CaixaRealizaSangria(ConexaoDadosLocal, ConexaoDados, txtInputDado.Text, FrmVenda, True, "DINHEIRO", False) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    PBExibicao.Text = VazioTxt
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")

                Case "Suprimento"

                Case "Transferir para Mesa..."

                    ' The same routine moves the counter sale to a table when given True and to a
                    ' card when given False.
                    TransfereBalcao(True)

                Case "Transferir para Cartão..."

                    TransfereBalcao(False)

            End Select


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the asterisk action. At "Código", in barcode or shortcut mode, it opens the
    ''' "Quantidade Produtos" prompt so a quantity can be typed before the code; in the other modes
    ''' it does nothing. At "Quantidade", it stores the observation chosen on the standard-text
    ''' screen for the current subgroup.
    ''' </summary>
    Private Sub AnalisaAsterisco()

        UsarCLS.RotinaErro = "AnalisaAsterisco"

        Try
            Select Case Me.PBOperacoes.Text

                Case "Código"
                    If UsarCLS.Config_Vendas_Codigo_Barras = True Or UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = True Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade Produtos", 6, "")
                    Else
                        Exit Sub
                    End If

                Case "Quantidade"

                    TelaExpliquePadrao("Observações", Me.ArmazenaSubgrupo, "")
                    ArmazenaObservacao = UsarCLS.arzExpliquePadrao

            End Select

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Backs out of the current prompt. Most prompts simply return to "Código". "Quantidade" and
    ''' "Promotor" also call ZeraCampoProduto to discard the product that was waiting to be sold. At
    ''' "Código" only the input is cleared.
    ''' </summary>
    Private Sub AnalisaEsc()
        UsarCLS.RotinaErro = "AnalisaEsc"

        Try
            Select Case Me.PBOperacoes.Text

                Case "Função"
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    Exit Sub


                Case "Código"
                    LimpaeFoco(txtInputDado, True)

                Case "Transferir para Mesa...", "Transferir para Cartão...", "Nº Pessoas", "Troco Extra", "Nº Cupom Pendente", "Sangria", "Quantidade Produtos"

                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    Exit Sub

                Case "Quantidade", "Promotor"
                    ZeraCampoProduto()
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")

            End Select


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sells a fractional item through GravaItem_Fracionado, and only while the "Código" prompt is
    ''' active.
    ''' </summary>
    Private Sub AnalisaBarra()
        UsarCLS.RotinaErro = "AnalisaBarra"

        Try
            Select Case Me.PBOperacoes.Text
                Case "Código"
                    GravaItem_Fracionado()
                    Exit Sub
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PropertyF8 already reports its own errors and restores the screen in its Finally block, so
    ''' anything reaching this handler is ignored.
    ''' </summary>
    Private Sub PbMenuCancela_Operacao_F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Operacao_F8.Click

        Try
            PropertyF8()
        Catch Err As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cancels the current counter sale and returns True only when the screen has been reset. The
    ''' menu item is locked first, and the Finally block always restores the cursor, focus and F8
    ''' shortcut, including after early exits.
    ''' </summary>
    Private Function PropertyF8() As Boolean
        Dim PedirSenha As Boolean

        PropertyF8 = False

        Try
            FuncoesDados.BloqueiaMenu(Me.PbMenuCancela_Operacao_F8)

            Me.txtInputDado.Enabled = False

            ' If the sale has started but TemProduto finds no product, execution leaves this block
            ' and takes the shorter path at the fiscal-coupon cancellation below.
            If ComecoPedido = True Then
                If MsgBox("Cancelar operação atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    PropertyF8 = False
                    Exit Function

                End If


                ' Verifica se tem produto.
                If TemProduto() = True Then
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    System.Windows.Forms.Application.DoEvents()

                    ' When required, a password and then a reason are asked for. PedirSenha and
                    ' the reason left in arzExpliquePadrao are passed to VendaExcluiProduto and
                    ' BalcaoPendenteF8.
                    If UsarCLS.Config_Balcao_Pedir_Senha_Cancelamento_F8 = True Then
                        PedirSenha = True

                        If TelaPassword(False, "CANCELAMENTO F8 BALCAO", "Visualizar", True) = True Then
                            FrmEvento()
                        Else
                            PropertyF8 = False
                            Exit Function
                        End If

                        If TelaExpliquePadrao("Cancelamentos", "", "") = True Then
                            FrmEvento()
                        Else
                            PropertyF8 = False
                            Exit Function
                        End If

                    End If

                    ' The fiscal coupon is cancelled before the products are removed. A failure at
                    ' any step stops the routine and leaves the sale on screen.
                    If CancelaCupomFiscal(False) = False Then
                        PropertyF8 = False
                        Exit Function
                    End If

                    If UsarCLS.VendaExcluiProduto(ConexaoDadosLocal, ConexaoDados, _
                                                  arzMesa, Nullo, UsarCLS.arzExpliquePadrao, _
                                                  PedirSenha, ConfigUsuarioNomeProvisorio, _
                                                  ConfigLoja, Now, _
                                                  ConfigDataCaixa, 0, ConfigEstado, _
                                                  FrmVenda, False, False, True, False) = False Then
                        PropertyF8 = False
                        Exit Function

                    End If

                    If UsarCLS.CancelaProdutoCanceladoECF(arzMesa, ConexaoDados, False) = False Then
                        PropertyF8 = False
                        Exit Function
                    End If


                    ' A non-pending sale is reset at once. A pending one must first be recorded by
                    ' BalcaoPendenteF8 for coupon CupomTelaBalcao.
                    If arzBalcaoPendente = False Then
                        ZeraTela(arzBalcaoPendente)
                        PropertyF8 = True
                        Exit Function

                    Else
                        If BalcaoPendenteF8(ConexaoDados, CupomTelaBalcao, arzMesa, -9999, ConfigUsuarioNomeProvisorio, UsarCLS.arzExpliquePadrao, CaixaNumero) = False Then
                            PropertyF8 = False
                            Exit Function

                        End If

                    End If

                    ZeraTela(arzBalcaoPendente)
                    PropertyF8 = True
                    Exit Function
                End If
            End If


            ' This path is reached when no sale has started or no product is listed. It asks for
            ' no confirmation or password and removes no products.
            If CancelaCupomFiscal(False) = False Then
                PropertyF8 = False
                Exit Function
            End If


            If UsarCLS.CancelaProdutoCanceladoECF(arzMesa, ConexaoDados, False) = False Then
                PropertyF8 = False
                Exit Function
            End If

            If arzBalcaoPendente = False Then
                ZeraTela(arzBalcaoPendente)
                PropertyF8 = True
                Exit Function
            Else
                ' Here the permanent user name and a fixed reason text are used instead of the
                ' provisional user and the typed reason.
                If BalcaoPendenteF8(ConexaoDados, CupomTelaBalcao, arzMesa, -9999, ConfigUsuarioNome, "F8 - BALCAO PENDENTE", CaixaNumero) = False Then
                    PropertyF8 = False
                    Exit Function
                End If

            End If

            ZeraTela(arzBalcaoPendente)
            PropertyF8 = True
            Exit Function

        Catch Err As Exception
            MsgBox(Err.Message)

        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            LimpaeFoco(txtInputDado, False)
            FuncoesDados.DesbloqueiaMenu(Me.PbMenuCancela_Operacao_F8, Shortcut.F8)

        End Try

    End Function

    ' Verifica se existe produto gravado em mesa. Retorna verdadeiro caso
    ' exista algum produto lancado, ou falso caso nao exista produto.
    Private Function TemProduto() As Boolean
        ' Scans every row of lstProduto and stops at the first one with ImageIndex 2 or lower
        ' whose column 6 is numeric. A row with ImageIndex 3 is ignored even if column 6 holds a
        ' number.
        TemProduto = False
        Try
            For nItem As Integer = 0 To lstProduto.Items.Count - 1
                If lstProduto.Items.Item(nItem).ImageIndex <= 2 _
                And IsNumeric(lstProduto.Items.Item(nItem).SubItems(6).Text.ToString()) Then
                    TemProduto = True
                    Exit Function
                End If
            Next
        Catch Err As Exception
            MsgBox(Err.Message)
        End Try
    End Function


    ''' <summary>
    ''' Handles the minus action. For a started sale it cancels an item through ProdutoCancelaVenda
    ''' and recalculates the totals. If it has not started, a pending sale refuses the operation,
    ''' and otherwise the "Código" prompt changes to a 3-character "Função" prompt.
    ''' </summary>
    Private Function AnalisaMenos() As Boolean

        AnalisaMenos = False

        Try
            If ComecoPedido = True Then

                If ProdutoCancelaVenda(Me.lstProduto, arzMesa, True, Config_Balcao_Pedir_Senha_Cancelamento_F9, False, False, False, ConfigEstado, FrmVenda, False, False, Config_Cartao_Happy_Hour, Config_Balcao_Gravar_Historico_F9) = True Then
                    ' The item counter is decremented from its text, so "5" becomes 4 and is
                    ' written back.
                    Me.txtNumeroItens.Text = FuncoesDados.CDbl2(Me.txtNumeroItens.Text) - 1
                Else
                    AnalisaMenos = False
                    Exit Function
                End If
                ' If the totals cannot be recalculated after the item is removed, the whole screen
                ' is reset through ZeraTela.
                If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, Me.txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                    ZeraTela(arzBalcaoPendente)
                    Exit Function
                End If

            Else

                If arzBalcaoPendente = True Then
                    MsgBox("Não é possível cancelar último item !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                    Exit Function

                Else
                    If Me.PBOperacoes.Text = "Código" Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Função", 3, "")
                        Exit Function
                    End If

                End If

            End If

        Catch Err As Exception
            MsgBox(Err.Message)

        End Try

    End Function

    ''' <summary>
    ''' In VB a Nothing string compares equal to "", so after this the check before
    ''' Pula_Venda_Item_Balcao refills the quantity from the input box.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = Nothing
        Catch Err As Exception

        End Try
    End Sub

End Class

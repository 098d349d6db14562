' Manages the counter (Balcão) sales screen: it moves a pending counter order onto an empty table
' or card, keeps the selected product row and the order totals current, runs the numeric function
' codes typed into txtInputDado, and switches to other sales screens by closing this form. The
' shared string UsarCLS.FrmVenda acts as the current sales mode. Several calls take it as an
' argument, so TransfereBalcao changes it to "Mesa" or "Cartão" only around the calls that need
' it, and its Finally block puts it back to "Balcão". The screen-switch routines leave the chosen
' mode and the touch flag in UsarCLS before closing the form.
Imports TalraRel.FuncoesDados

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function TransfereBalcao(ByVal goTable As Boolean) As Boolean
        Dim Msg As String

        ' The result stays False on every early exit and on an exception. It only becomes True
        ' after the order has been transferred, printed and the screen cleared.
        TransfereBalcao = False

        Try

            ' Blank input leaves without any message, but the Finally block still runs, so the
            ' mode is reset and the input box is cleared and focused.
            If Trim(txtInputDado.Text) = "" Then Exit Function


            'VERIFICA SE O NÚMERO APARENTE ESTÁ AGRUPADO
            If goTable Then
                ' The mode is set before validating because ValidaNumeroMC receives it, and the
                ' messages below show it in lower case, e.g. "mesa 12".
                UsarCLS.FrmVenda = "Mesa"
            Else
                UsarCLS.FrmVenda = "Cartão"
            End If

            ' The second argument True is passed unchanged to ValidaNumeroMC, and a False result
            ' ends the transfer with no message from this method.
            If UsarCLS.ValidaNumeroMC(txtInputDado.Text, True, UsarCLS.FrmVenda) = False Then
                Exit Function
            End If

            ' The target must be free: a nonzero value from either the counter check or the
            ' grouping check rejects it. Or does not short-circuit, so both database checks always
            ' run. For example, target 12 in table mode with a nonzero counter shows "A
            ' transferência é inválida, mesa 12 está ocupada !".
            If (CDbl2(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, txtInputDado.Text)) <> 0) Or CDbl2(UsarCLS.ValidaNumeroAgrupada(UsarCLS.ConexaoDados, txtInputDado.Text)) <> 0 Then
                If goTable Then
                    MsgBox("A transferência é inválida, " & LCase(UsarCLS.FrmVenda) & Space(1) & txtInputDado.Text & " está ocupada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Else
                    MsgBox("A transferência é inválida, " & LCase(UsarCLS.FrmVenda) & Space(1) & txtInputDado.Text & " está ocupado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
                Exit Function
            End If


            'Confirma
            If MsgBox("Trasnferir para " & LCase(UsarCLS.FrmVenda) & Space(1) & txtInputDado.Text & " ?", vbYesNo Or vbQuestion, UsarCLS.paf_nome) = vbYes Then
                ' Once the user confirms, the mode goes back to "Balcão", so the fiscal-coupon
                ' cancel and the account release below run in counter mode.
                UsarCLS.FrmVenda = "Balcão"
            Else
                Exit Function
            End If


            ' Msg is the description passed to NumeroCancelaConta when the pending counter account
            ' is released, with one text for tables and one for cards.
            If goTable Then
                Msg = "TRANSFERENCIA DE BALCAO PENDENTE PARA MESA VAZIA"
                'O objetivo da função cancela conta é apenas liberar a mesma
            Else
                Msg = "TRANSFERENCIA DE BALCAO PENDENTE PARA CARTAO VAZIO"
                'O objetivo da função cancela conta é apenas liberar o cartão
            End If
            'Se estiver com o cupom fiscal aberto é necessario cancelar
            If CancelaCupomFiscal(False) = False Then
                ' Any open fiscal coupon must be cancelled before data moves; if that fails, the
                ' transfer stops before anything is registered or transferred.
                MsgBox("Erro ao cancelar o cupom fiscal aberto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            'Registra
            If arzBalcaoPendente Then
                ' The source account arzMesa is only released when the counter order is pending. A
                ' failed release stops before the database transfer.
                If UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, arzMesa, Msg, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, False, UsarCLS.CaixaNumero, "Balcao", True) = False Then
                    Exit Function
                End If
            End If

            'TRANSFERE PARA A MESA ESCOLHIDA
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute " & "Transfere_Balcao_Para_Mesa " & crtNumero(arzMesa) & "," & crtNumero(txtInputDado.Text), False) = False Then
                Exit Function
            End If

            ' The order is printed under the target's mode and number, so the mode is switched to
            ' the target type only for this call and restored right after it.
            If goTable Then UsarCLS.FrmVenda = "Mesa" Else UsarCLS.FrmVenda = "Cartão"
            If UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, txtInputDado.Text, True, 4, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, UsarCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, "", "", "", "", "", "", False, False, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, 0, 0, 0, "") = False Then
                Exit Function
            End If
            UsarCLS.FrmVenda = "Balcão"

            'Limpa os dados
            ZeraTela(arzBalcaoPendente)
            MsgBox("Transferência efetuada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            TransfereBalcao = True
        Catch ex As Exception
            ' An unexpected error only shows its message and the result stays False; the Finally
            ' block below still runs.
            MsgBox(ex.Message)
        Finally
            ' Runs on every path, including the blank-input exit, so the form always returns to
            ' counter mode with the input cleared and focused.
            UsarCLS.FrmVenda = "Balcão"
            LimpaeFoco(txtInputDado, True)
        End Try
    End Function


    ''' <summary>
    ''' Resets the three row fields to empty strings, while Image_Index keeps its last value. Any
    ''' exception is ignored.
    ''' </summary>
    Private Sub Limpa_Linha()
        Try
            Me.Codigo = ""
            Me.Quantidade = ""
            Me.Contador = ""
        Catch exc As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected row of lstProduto into the form fields Codigo, Quantidade, Contador and
    ''' Image_Index. It returns False when the list is empty, leaving the fields just cleared.
    ''' </summary>
    Private Function Armazena_Linha() As Boolean
        Armazena_Linha = False

        ' Names this routine in UsarCLS.RotinaErro before the error helpers in the Catch block are
        ' called.
        UsarCLS.RotinaErro = "Armazena_Linha"

        Try

            'Executar limpeza parcial de linha - sem destruição das variáveis
            Limpa_Linha()

            If lstProduto.Items.Count = 0 Then Exit Function

            Dim arzLinha As Integer = GetLstIndex(lstProduto)
            ' Column -1 gives the code, column 2 the quantity and column 6 the counter of the row
            ' at the index GetLstIndex returns.
            Codigo = GetLstTexto(lstProduto, arzLinha, -1)
            Quantidade = GetLstTexto(lstProduto, arzLinha, 2)
            Contador = GetLstTexto(lstProduto, arzLinha, 6)
            Image_Index = GetLstImage(lstProduto, arzLinha)

            Armazena_Linha = True
        Catch exc As Exception
            ' Errors are shown and also written through MontaInsertErro, and the result stays
            ' False.
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies a product change to the order arzMesa, then recomputes subtotal, service, discount,
    ''' total, item count and delivery fee into their text boxes. The recalculation is skipped if
    ''' the change fails, and any exception returns False without a message.
    ''' </summary>
    Private Function ProdutoMudaFRM() As Boolean
        ProdutoMudaFRM = False

        Try
            'Calcula o valor do número do cartão
            If FuncaoMudaProduto(lstProduto, arzMesa) = False Then Exit Function
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then Exit Function

            ProdutoMudaFRM = True
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Works like ProdutoMudaFRM for a quantity change, and also passes the happy-hour setting to
    ''' FuncaoMudaQuantidade before the totals are recomputed.
    ''' </summary>
    Private Function QuantidadeMudaFRM() As Boolean
        QuantidadeMudaFRM = False

        Try
            'Calcula o valor do número do cartão
            If FuncaoMudaQuantidade(lstProduto, arzMesa, UsarCLS.Config_Cartao_Happy_Hour) = False Then Exit Function
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then Exit Function

            QuantidadeMudaFRM = True
        Catch
        End Try
    End Function


    ''' <summary>
    ''' Click wrapper; any exception from the screen switch is ignored.
    ''' </summary>
    Private Sub PbMenuTelaMesa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaMesa.Click
        Try
            ClickTelaMesa()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Switches to the table screen. If ValidaEmDigitacao(False) fails, the form stays open and the
    ''' input is cleared. Otherwise Timer1 is stopped before the form closes, leaving mode "Mesa"
    ''' with touch off.
    ''' </summary>
    Private Sub ClickTelaMesa()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub PbMenuTelaCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaCartao.Click
        Try
            ClickTelaCartao()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as ClickTelaMesa, leaving mode "Cartão" with touch off.
    ''' </summary>
    Private Sub ClickTelaCartao()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub PbMenuTelaEntrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaEntrega.Click
        Try
            ClickTelaEntrega()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, leaving mode "Entrega" with touch off.
    ''' </summary>
    Private Sub ClickTelaEntrega()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Entrega"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Touch variant: it leaves mode "Mesa" with UsandoTouch True. The form is already hidden
    ''' before the mode is set.
    ''' </summary>
    Private Sub ClickTelaMesaTouch()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            Me.Hide()

            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Touch variant leaving mode "Cartão" with UsandoTouch True.
    ''' </summary>
    Private Sub ClickTelaCartaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the distinct mode "Balcão Touch" with UsandoTouch True.
    ''' </summary>
    Private Sub ClickTelaBalcaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Balcão Touch"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastro_Desconto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Desconto.Click
        Try
            ' Unlike the other handlers, a failed input check only returns focus and keeps the
            ' typed text.
            If ValidaEmDigitacao(False) = False Then txtInputDado.Focus() : Exit Sub
            TelaCadastroDesconto(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A cash withdrawal needs both a passing input check and the "SANGRIA" password screen;
    ''' failing either clears the input and stops.
    ''' </summary>
    Private Sub PbMenuSangria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSangria.Click
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub

            If TelaPassword(False, "SANGRIA", "Visualizar", True) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub

            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Sangria", 8, "")
            LimpaeFoco(txtInputDado, False)

            ' Lets the form repaint the "Sangria" status before the drawer is opened and
            ' ControleGaveta runs.
            System.Windows.Forms.Application.DoEvents()

            GavetaDinheito(IO1, False)
            ControleGaveta()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the function whose number was typed into txtInputDado. Numbers with no case, such as
    ''' 13, 16 to 21 or 47 to 50, fall to Case Else and show "Função inválida !".
    ''' </summary>
    Private Sub AnalisaFuncao()
        'ANALISA O PREFIXO INTRODUZIDO DO BALCÃO

        Dim Prefixo As String
        Try

            ' The typed text is saved before the status line is reset to "Código", and the numeric
            ' value of this saved copy picks the case.
            Prefixo = txtInputDado.Text
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")

            Select Case UsarCLS.CDbl2(Prefixo)
                Case 0 'ABRE GAVETA
                    ' Code 0 opens the drawer with True, while the withdrawal handler opens it
                    ' with False.
                    GavetaDinheito(IO1, True)
                Case 1 'MENU CONTROL A
                    CtrlAMenu() : Exit Sub
                Case 2 'MENU ALTERNATIVO 2
                    TelaPAFECF() : Exit Sub
                Case 3 'MENU ALTERNATIVO 3
                    MsgBox("Função não existente nessa configuração!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 4 'FECHA CAIXA
                    CaixaFechaCtrlF()
                Case 5 'CARDAPIO
                    AbreCardapio() : Exit Sub
                Case 6 'FRENTE DE CAIXA
                    MsgBox("Função ainda não disponivel!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 7 'RELATORIO FRENTE DE CAIXA  
                    MsgBox("Função ainda não disponivel!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 8 'Tipo de FRENTE 
                    MsgBox("Função não existente nessa configuração!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 9
                    TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case 10
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 11
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 12
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 14
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 15
                    ContaAssinadaMenu() : Exit Sub
                Case 22 'REMOVER ENTRADA DE CAIXA
                    CaixaRemove()
                Case 23 'LOG DE PRODUTOS
                    TelaVisualizaProdutoHora(True)
                Case 29 'OPERACAO TEF GLOBAL PAYMENT DISCADO
                    If Licenca_TEF = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        ' Code 29 only needs the TEF licence, unlike codes 30 and 34.
                        LimpaeFoco(txtInputDado, True)
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        MenuTEFADM("GPDiscado")
                    End If
                Case 30 'CANCELAMENTO DE TEF GLOBAL PAYMENT
                    ' Codes 30 and 34 require a TEF licence and a non-dedicated TEF; code 35 below
                    ' requires a dedicated one.
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        LimpaeFoco(txtInputDado, True)
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        MenuTEFCancelamento("GPDiscado")
                    End If
                Case 31 'ULTIMO FECHAMENTO DE CAIXA LOCAL
                    TelaVisualizaCupons("CUPONS LOCAL", False)
                Case 33 'ULTIMO CUPOM
                    TelaVisualizaCupons("ULTIMO CUPOM", False)
                Case 34 'OPERACAO TEF HIPERCARD DISCADO
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        LimpaeFoco(txtInputDado, True)
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        MenuTEFADM("Hipercard")
                    End If
                Case 35
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        LimpaeFoco(txtInputDado, True)
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        MenuTEFCancelamento("Hipercard")
                    End If
                Case 36
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 37 'MENU MAIS FUNCOES
                    AnalisaMais()
                Case 38
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 39
                    RelatorioLeituraX(txtInputDado)
                Case 40
                    ReducaoZ()
                Case 41
                    EscolhePrograma()
                Case 42
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 43
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 44 'MENU TECLAS FISCAIS
                    TelaVisualizaResumo(True)
                Case 45 'LEITURA DA MEMÓRIA FISCAL POR DATA
                    RelatorioFiscalData(txtInputDado, False)
                Case 46 'LEITURA DA MEMÓRIA FISCAL POR REDUÇÃO
                    RelatorioFiscalReducao(txtInputDado, False)
                Case 51
                    ' Codes 51 to 53 reuse the same screen switches as the menu buttons, including
                    ' their input check.
                    ClickTelaMesa()
                Case 52
                    ClickTelaCartao()
                Case 53
                    ClickTelaEntrega()
                Case 60 'INFORMACAO VERSAO TEF
                    ValidaExecutavelTEF()
                Case 61 'PING LOCAL
                    ValidaPingIP("", False)
                Case 62 'PING INTERNET
                    ValidaPingIP("www.servidor-suporte.example", False)
                Case 63 'PING INTERNET GOOGLE
                    ValidaPingIP("www.google.com.br", False)
                Case 96 'OPERACAO DE SUPORTE REMOTO
                    CallAplicativoRemoto()
                Case 97 'MENU LICENCA
                    TelaLicenca()
                Case 98 'REIMPRESSAO DE CAIXAS 
                    ReimpressaoCaixasAntigos()
                Case 99 : TelaRelatoriosDescritivos(True, False)
                Case 100 'INFORMACAO SOBRE O PROGRAMA
                    TelaSobre()
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub


#Region " LOAD FRM "

    ''' <summary>
    ''' Runs on every activation. FrmEvento is only called when the window had to be restored to
    ''' maximized, and the alert image is then refreshed.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Focus()

        'Repõe na tela atual
        If Me.WindowState <> FormWindowState.Maximized Then Me.WindowState = FormWindowState.Maximized : FrmEvento()

        'Repõe na tela atual
        Me.WindowState = FormWindowState.Maximized

        frmAlerta()
    End Sub

    ''' <summary>
    ''' Without ECF, the alert is shown when TemBNF() returns True. With ECF in use, it is shown
    ''' whenever ECF_OK is False.
    ''' </summary>
    Private Sub frmAlerta()
        If UsarCLS.UsandoECF = False Then
            If TemBNF() = True Then
                PwbAlerta.Visible = True
            Else
                PwbAlerta.Visible = False
            End If
        Else
            If ECF_OK Then
                PwbAlerta.Visible = False
            Else
                PwbAlerta.Visible = True
            End If
        End If
    End Sub

#End Region

End Class

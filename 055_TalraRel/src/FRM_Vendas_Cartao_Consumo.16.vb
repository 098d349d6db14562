' Code-driven screen for card-based consumption sales, reacting to menu clicks, shortcuts and
' numeric function codes typed into txtInputDado. Most actions follow one pattern:
' ValidaEmDigitacao(False) must pass first, then the action runs, then LimpaeFoco hands focus back
' to txtInputDado. AnalisaFuncao is the hub that maps a typed number to the same routines the menu
' items call, such as CtrlAMenu, AbreCardapio and the ClickTela* screen switches. Each screen
' switch writes the target screen into UsarCLS.FrmVenda and UsarCLS.UsandoTouch, stops Timer1, and
' then hides and closes this form. The Closing handler vetoes every close unless AllowClose is
' True.
Imports TorneVan
Imports System.Drawing.Printing
Imports Fidelidade
Imports AxIOLib
Imports MisterNetECF.NetECF

Partial Public Class FRM_Vendas_Cartao_Consumo

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when CupomDeleteUltimo succeeds. The menu item is blocked for the whole
    ''' call, and any early exit or exception leaves the VB default of False.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        Try
            BloqueiaMenu(PbMenuCancela_Ultimo_Cupom)
            txtInputDado.Enabled = False

            ' Refuses to run while anything is typed in the input box, so the delete can only
            ' start from an empty input.
            If txtInputDado.Text <> "" Then
                CtrlAMenu = False
                Exit Function
            End If
            If ValidaEmDigitacao(False) = False Then
                CtrlAMenu = False
                Exit Function
            End If


            If CupomDeleteUltimo() = True Then
                CtrlAMenu = True
                Exit Function
            End If

            CtrlAMenu = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every path, including each Exit Function, so the Ctrl+A shortcut is always
            ' restored and focus always goes back to the input box, even after an error.
            DesbloqueiaMenu(PbMenuCancela_Ultimo_Cupom, System.Windows.Forms.Shortcut.CtrlA)
            LimpaeFoco(txtInputDado, False)
        End Try

    End Function

    Private Sub PbMenuCardapio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCardapio.Click
        Try

            AbreCardapio()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the menu window, and if a code came back while the input is in "Código" mode, feeds
    ''' that code through the normal typed-product path.
    ''' </summary>
    Private Sub AbreCardapio()

        Try

            ' The shortcut is cleared while the menu window is open so Ctrl+C cannot open it a
            ' second time. The Finally block puts it back.
            PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.None
            txtInputDado.Enabled = False

            TelaCardapio(0, "Cardápio", False, False, "")

            ' Both conditions must hold: a non-empty stored code and the "Código" input mode.
            ' Otherwise the window simply closes and nothing is entered.
            If ArmazenaCodigoCardapio <> "" And PBOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                ' Loads the code into the input box and then runs SelectProduct followed by the
                ' Enter handler, so the result matches typing the code and pressing Enter.
                SelecionaProdutoDigitado()
                AnalisaEnter()
            End If

        Catch ex As Exception
        Finally
            PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.CtrlC
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub FRM_Vendas_Cartao_Consumo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            ' Any close request, including the ones from the ClickTela* routines, is cancelled
            ' unless AllowClose is True at that moment.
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
            ' Any resize, minimizing included, snaps the window back to maximized, so the form
            ' cannot be restored or minimized.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two steps that must run in order: first the quantity change on the list, then the totals are
    ''' recalculated from the table in txtMesa. If either step returns False, the function stops
    ''' there and returns False. An exception shows a message and also returns False by default.
    ''' </summary>
    Private Function QuantidadeMudaFRM() As Boolean

        Try

            If FuncaoMudaQuantidade(lstProduto, txtMesa.Text, UsarCLS.Config_Cartao_Happy_Hour) = False Then
                QuantidadeMudaFRM = False : Exit Function
            End If

            If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, "0") = False Then
                QuantidadeMudaFRM = False : Exit Function
            End If

            QuantidadeMudaFRM = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PbMenuTransferencia_Atendimento_Atendente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTransferencia_Atendimento_Atendente.Click
        Try

            ' A failed validation leaves the input's text as it is and only restores focus.
            If ValidaEmDigitacao(False) = False Then txtInputDado.Focus() : Exit Sub
            Transferir_Atendimento()

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Records a repique as a commission row and a cash payment. It returns True only when both
    ''' inserts succeed. Every early exit returns the default False.
    ''' </summary>
    Private Function JogaRepique() As Boolean
        UsarCLS.RotinaErro = "JogaRepique"
        Try

            ' PBExibicao must hold an attendant before anything is written. An empty value stops
            ' here with a warning.
            If PBExibicao.Text = "" Then
                MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            'Gera proximo cupom
            If UsarCLS.ProcuraCampos1("Nº Cupom Atual", UsarCLS.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) = False Then JogaRepique = False : Exit Function
            Dim DataInclusao As String
            Dim NumeroCupom As String

            ' The same timestamp and coupon number are passed to both inserts below, which ties
            ' the commission row to its cash payment.
            DataInclusao = Now
            ' UsarCLS.Retorno1 holds the value that the ProcuraCampos1 call above read. It must be
            ' read right after that call.
            NumeroCupom = UsarCLS.Retorno1

            If UsarCLS.ComissaoPagamentoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.FrmVenda, CType(txtInputDado, System.Windows.Forms.TextBox).Text, DataInclusao, NumeroCupom, ArmazenaValorRepique, UsarCLS.ConfigUsuarioNome, True, "", False) = False Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            ' ArmazenaValorRepique is passed both as the payment value and as the received value,
            ' and the payment type is fixed to "DINHEIRO".
            If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, DataInclusao, ArmazenaValorRepique, "DINHEIRO", NumeroCupom, Now, True, ArmazenaValorRepique, "0", "", "", "", "", "", False, False, "", "", "", "", False, "", "", False, "", 0, True, False, "", "", "", "", "", False, False, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) = False Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            JogaRepique = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' One-shot driver that types into the input box and fires the Enter handler as if a user were
    ''' typing. It turns itself off first, so each enable produces exactly one run.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Try

            Timer2.Enabled = False
            ' Contador_Testes grows by one per tick. With a counter of 7, this run types 7 and the
            ' next run types 8.
            txtInputDado.Text = Contador_Testes
            Contador_Testes = Contador_Testes + 1
            txtInputDado.Focus()

            If Lancar_Produtos = True Then

                AnalisaEnter()
                ' When the setup asks for an attendant, attendant 1 is entered before any
                ' products.
                If UsarCLS.Config_Vendas_Pedir_Atendente = True Then
                    txtInputDado.Text = 1
                    AnalisaEnter()
                    FrmEvento()
                    FrmEvento()
                End If
                ' Enters five products. For each i from 1 to 5, it types i and presses Enter, then
                ' types "1" and presses Enter, with FrmEvento calls in between.
                For i As Integer = 1 To 5
                    txtInputDado.Text = i
                    AnalisaEnter()
                    FrmEvento()
                    FrmEvento()
                    txtInputDado.Text = "1"
                    FrmEvento()
                    FrmEvento()
                    AnalisaEnter()
                    FrmEvento()
                    FrmEvento()
                Next
            End If

            FrmEvento()
            FrmEvento()

            ContaRecebimento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the first row whenever the product list gets focus, so keyboard navigation starts
    ''' at the top. An empty list is left as it is.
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

    Private Sub PbMenuTelaMesa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaMesa.Click
        Try

            ClickTelaMesa()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the keyboard table screen. The actual close still depends on AllowClose in the
    ''' Closing handler.
    ''' </summary>
    Private Sub ClickTelaMesa()

        Try

            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub


            Me.Hide()
            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = False
            ' Timer1 is stopped before closing so it cannot tick against a hidden form.
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()


        Catch ex As Exception
        End Try

    End Sub
    Private Sub PbMenuTelaCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaCartao.Click

        Try

            ClickTelaCartao()

        Catch ex As Exception
        End Try


    End Sub
    Private Sub ClickTelaCartao()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuTelaEntrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaEntrega.Click

        Try

            ClickTelaEntrega()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickTelaEntrega()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Entrega"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuTelaBalcao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTelaBalcao.Click
        Try
            ClickTelaBalcao()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickTelaBalcao()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Balcão"
            UsarCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as ClickTelaMesa except that UsandoTouch is set to True, which selects the touch
    ''' variant of the table screen.
    ''' </summary>
    Private Sub ClickTelaMesaTouch()

        Try

            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub

            Me.Hide()
            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub ClickTelaCartaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' This touch variant writes "Balcão Touch" into FrmVenda, while the other touch variants keep
    ''' the plain screen name and rely on UsandoTouch alone.
    ''' </summary>
    Private Sub ClickTelaBalcaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            UsarCLS.FrmVenda = "Balcão Touch"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastro_Descontos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Descontos.Click
        Try
            If ValidaEmDigitacao(False) = False Then txtInputDado.Focus() : Exit Sub


            TelaCadastroDesconto(True, False)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns the number typed in the input box into an action. Codes with no Case, for example 13,
    ''' 16 to 21 or 24 to 28, fall through to the "Função inválida" message.
    ''' </summary>
    Private Sub AnalisaFuncao()

        Try
            Dim varFuncao As String
            ' The text is read before MudaStatusDigitacao runs, because that call is given the
            ' same input box.
            varFuncao = txtInputDado.Text
            MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")

            Select Case UsarCLS.CDbl2(varFuncao)
                Case 0
                    ' Code 0 opens the cash drawer through IO1.
                    GavetaDinheito(IO1, True)
                    'Abre Gaveta

                Case 1
                    'Cancela Ultimo Cupom
                    CtrlAMenu()
                Case 2
                    TelaPAFECF()
                Case 3
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 4
                    CaixaFechaCtrlF()
                Case 5
                    'Cardapio
                    AbreCardapio()
                Case 6
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 7
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 8
                    ' This check is case-insensitive ("mesa" or "MESA" both block), while code 51
                    ' compares with "Mesa" exactly.
                    If UCase(UsarCLS.FrmVenda) = "MESA" Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Else
                        IniciaTestePerformance()
                    End If
                Case 9
                    'Ver Comandas
                    TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)

                Case 10
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 11
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 12
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 14
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 15
                    ContaAssinadaMenu()
                Case 22
                    CaixaRemove()
                Case 23
                    TelaVisualizaProdutoHora(True)
                Case 29
                    ' Code 29 needs only the TEF licence. Codes 30, 34 and 35 are also refused
                    ' when UsarCLS.Config_Perifericos_TEF_Dedicado is True.
                    If Licenca_TEF = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome) : Exit Sub
                    End If
                    ' Input is cleared and the typing status reset before the TEF menu opens, so
                    ' the typed function code is not left behind for the next entry.
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    MenuTEFADM("GPDiscado")
                Case 30
                    ' Plain Or evaluates both sides. The block triggers when either there is no
                    ' licence or the dedicated TEF setting is on.
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome) : Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    MenuTefCancelamento("GPDiscado")

                Case 31

                    TelaVisualizaCupons("CUPONS LOCAL", False)

                Case 33
                    'Ultimo Cupom
                    TelaVisualizaCupons("ULTIMO CUPOM", False)

                Case 34
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome) : Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    MenuTEFADM("Hipercard")
                Case 35
                    If Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome) : Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    MenuTefCancelamento("Hipercard")

                Case 36
                    TelaMapaMesaCartao(False)
                Case 37
                    AnalisaMais()
                Case 38
                    TelaValetesEstacionamento(True)
                Case 39
                    RelatorioLeituraX(txtInputDado)
                Case 40

                    ReducaoZ()
                Case 41
                    EscolhePrograma()
                Case 42
                    LiberaNumeroTravado()
                Case 43
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Case 44
                    TelaVisualizaResumo(True)
                Case 45
                    RelatorioFiscalData(txtInputDado, False)
                Case 46
                    RelatorioFiscalReducao(txtInputDado, False)
                Case 51
                    ' Codes 51 and 52 refuse to switch to the screen already in use. Codes 53 and
                    ' 54 have no such check and always go through the switch routine.
                    If UsarCLS.FrmVenda = "Mesa" Then
                        MsgBox("Função inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    ClickTelaMesa()
                Case 52
                    If UsarCLS.FrmVenda = "Cartão" Then
                        MsgBox("Função inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    ClickTelaCartao()
                Case 53
                    ClickTelaEntrega()
                Case 54
                    ClickTelaBalcao()

                Case 60
                    ValidaExecutavelTEF()

                Case 61
                    ValidaPingIP("", False)
                Case 62
                    ' Codes 61 to 63 each call ValidaPingIP with a different host argument. Code
                    ' 61 passes an empty string.
                    ValidaPingIP("www.fornecedor.example", False)
                Case 63
                    ValidaPingIP("www.google.com.br", False)
                Case 96
                    CallAplicativoRemoto()
                Case 97
                    TelaLicenca()
                Case 98
                    ReimpressaoCaixasAntigos()
                Case 99
                    TelaRelatoriosDescritivos(True, False)

                Case 100
                    TelaSobre()

                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)


            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the promoter view only after input validation. Both the refusal path and the normal
    ''' path end with focus back on the input box.
    ''' </summary>
    Private Sub PbMenuControle_Promoters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuControle_Promoters.Click
        Try

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaVisualizaPromoters(True)

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuLiberarMesaCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLiberarMesaCartao.Click
        Try
            LiberaNumero()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the menu item and function code 42's path. It validates the input first and then
    ''' calls LiberaNumeroTravado, the same routine code 42 calls directly.
    ''' </summary>
    Private Sub LiberaNumero()
        Try

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            LiberaNumeroTravado()

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuTroco_Extra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTroco_Extra.Click
        Try

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' A password check titled "TROCO EXTRA" gates the mode switch. A refused or cancelled
            ' password leaves the current mode unchanged.
            If TelaPassword(False, "TROCO EXTRA", "Visualizar", True) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Switches the input box into "Troco Extra" mode with 8 as the status argument. The
            ' follow-up FrmEvento call then runs with that mode active.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Troco Extra", 8, "")
            LimpaeFoco(txtInputDado, False)
            FrmEvento()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

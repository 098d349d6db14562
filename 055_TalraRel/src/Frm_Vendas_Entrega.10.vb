' Handles typed input and menu actions on a delivery sales screen. Product and attendant codes are
' looked up through stored procedures, and the returned fields are cached in the form-level
' Armazena* variables and the PBExibicao label. Later steps such as VendeItemProduto read that
' cache. Scale-label barcodes are cut into a code and a quantity, split products are sold part by
' part, and list items are cancelled under the central-delivery rules. Card-terminal (TEF) actions
' are bracketed by Bloqueia/Desbloqueia, and modal windows by StopBinaDelivery/StartBinaDelivery.
' Error routines set UsarCLS.RotinaErro first, so MontaMsgErro and MontaInsertErro report which
' routine failed.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports Fidelidade.FORM_FIDELIDADE
Imports CalendarioSelleRioNet.Calendario

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the lookup yields a non-empty product name. Retorno1 to Retorno8 come
    ''' back in the same order as the eight requested column names. A query exception or an empty
    ''' name clears ArmazenaProduto and the label. Empty input returns False and leaves the label
    ''' untouched.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean
        SelecionaProdutoDigitado = False
        ' Set before any work so that an exception caught below is logged under this routine's
        ' name.
        UsarCLS.RotinaErro = "SelecionaProdutoDigitado"
        Try
            If txtInputDado.Text = "" Then
                SelecionaProdutoDigitado = False
                Exit Function
            End If
            Try
                UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda",
                                      "Créditos", "Preço Venda", "Permitir Venda Fracionada",
                                      "Subgrupo", "Exige Observação", "", "",
                                      ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " &
                                      crtTexto(txtInputDado.Text) & "," & crtNumero(UsarCLS.ConfigLoja), False)
            Catch ex As Exception
                ArmazenaProduto = Nothing
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End Try
            ' An empty first return means the procedure found no product for this code in the
            ' configured store.
            If UsarCLS.Retorno1 = "" Then
                ArmazenaProduto = Nothing
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End If
            ArmazenaProduto = UsarCLS.Retorno1
            PBExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = UsarCLS.Retorno2
            ArmazenaQtdeMaxima = UsarCLS.Retorno3
            ' Credits pass through C_dblCampo for numeric conversion. The other returns are
            ' assigned as they come back.
            ArmazenaPromotor = C_dblCampo(UsarCLS.Retorno4)
            ArmazenaPreco = UsarCLS.Retorno5
            ArmazenaVendaFracionada = UsarCLS.Retorno6
            ArmazenaSubgrupo = UsarCLS.Retorno7
            ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno8)
            SelecionaProdutoDigitado = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the employee name for a numeric code in the configured store. Returns True only
    ''' when a name is found. The label shows the name, or is blanked when the lookup throws.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado() As Boolean
        SelecionaAtendenteDigitado = False
        UsarCLS.RotinaErro = "SelecionaAtendenteDigitado"
        Try
            If txtInputDado.Text = "" Then
                SelecionaAtendenteDigitado = False
                Exit Function
            End If
            Dim strNome As String
            Try
                ' Uses UsarCLS.ConexaoDados rather than the product lookup's ConexaoFuncoesDados,
                ' and formats the code with crtNumero instead of crtTexto.
                UsarCLS.ProcuraCampos1("Nome Funcionário", UsarCLS.ConexaoDados,
                                       "Execute Funcionario_Seleciona_Nome " & crtNumero(txtInputDado.Text) & "," &
                                       crtNumero(UsarCLS.ConfigLoja), False)
            Catch ex As Exception
                PBExibicao.Text = ""
                Exit Function
            End Try
            strNome = UsarCLS.Retorno1
            PBExibicao.Text = strNome
            If strNome = "" Then
                Exit Function
            End If
            SelecionaAtendenteDigitado = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PbMenuImprimir.Click
        Try
            ' Acts only when the operation mode label reads "Código". In every other mode the
            ' click does nothing.
            If PBOperacoes.Text = "Código" Then
                FinalizaEntrega(False, False, False)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each branch sets e.Handled to False, so the list still applies its default key handling. It
    ''' then runs its action and returns focus to the input box through LimpaeFoco.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles lstProduto.KeyDown
        If e.KeyCode = Keys.Delete Then
            e.Handled = False
            FrmDelete()
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If
        If e.KeyCode = Keys.Divide Then
            e.Handled = False
            AnalisaBarraGrade()
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If


        If e.KeyCode = Keys.Subtract Then
            'se a quantidade do produto permanecer a mesma conferir a descrição pois pode ser alterado
            txtInputDado.Enabled = False
            e.Handled = False
            QuantidadeMudaFRM()
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Multiply Then
            txtInputDado.Enabled = False
            e.Handled = False
            AlteraObsProduto()
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If
        ' Right arrow only moves focus back to the input box. Quantities are edited there, not in
        ' the list.
        If e.KeyCode = Keys.Right Then
            Try
                'quantidade pode ser alterada SOMENTE no valor de input
                txtInputDado.Focus()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Cancels the selected list item. The checks run in a fixed order: telephone mode leaves at
    ''' once, then the central-delivery rules apply, then the driver-departed check, then
    ''' ProdutoCancelaVenda, and finally the totals are recalculated.
    ''' </summary>
    Private Function FrmDelete() As Boolean
        FrmDelete = False
        Dim strCodigos As String
        Dim strlojas As String

        Try
            Select Case PBOperacoes.Text
                Case "Telefone"
                    Exit Function
            End Select

            ' With central delivery enabled, only the central terminal may cancel. For an item
            ' already saved (not new, list image other than 2, numeric column 6), cancelling is
            ' refused once the order has started, and ValidaCentral(3) must also pass. The order
            ' tag and central store are then captured for the status update in Finally.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True Then

                If UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                    MsgBox("Cancelamento não permitido, apenas a central tem acesso a essa função !",
                           MsgBoxStyle.Exclamation, "PrireRix.net")
                    Exit Function
                End If

                'verificar se o item esta OK para proceder a central
                If itemNovo = False Then
                    If GetLstImage(lstProduto, GetLstIndex(lstProduto)) <> 2 And IsNumeric(GetLstTexto(lstProduto, GetLstIndex(lstProduto), 6)) Then

                        If PedidoComecou = True Then
                            MsgBox("O pedido foi iniciado, não é possível cancelar itens finalizados !",
                                   MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                        'validar se pode cancelar o pedido
                        If ValidaCentral(3) = False Then
                            FrmDelete = False
                            Exit Function
                        End If
                        strCodigos = txtPedido.Tag
                        strlojas = EntregaCentralLoja
                        UsarCLS.CupomEntrega = txtPedido.Tag
                    End If
                End If
            End If
            ' This check applies to every item, whether or not central delivery is enabled.
            If itemEntregadorSaiu = True Then
                MsgBox("Operação não permitido, entregador já saiu !", MsgBoxStyle.Exclamation, "PrireRix.net")
                Exit Function
            End If

            ' If the cancellation is refused or aborted, FrmEvento runs and the routine leaves
            ' before any totals are recalculated.
            If ProdutoCancelaVenda(lstProduto, itemNumero, False, UsarCLS.Config_Vendas_Pedir_Senha_Cancelamento, True, False, False, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado, UsarCLS.Config_Entrega_Central_de_Entrega_Central, UsarCLS.Config_Cartao_Happy_Hour, False) = False Then
                FrmEvento()
                Exit Function
            End If
            ' Recomputes subtotal, service, discount, total and the whole-item counter for the
            ' item number, including the delivery fee. FrmErase runs if this fails.
            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto,
                            txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) Then
                FrmErase()
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally also runs after each Exit Function above. Once codes were captured,
            ' StatusCentral is therefore called whether the cancel succeeded, was refused or
            ' threw. On other paths strCodigos is unassigned, Trim yields "", and the call is
            ' skipped.
            If Trim(strCodigos) <> "" Then
                StatusCentral(strCodigos, strlojas)
            End If
        End Try
    End Function

    Private Sub AnalisaBarraGrade()
        Try
            Select Case PBOperacoes.Text
                Case "Telefone"
                    Exit Sub
            End Select
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuFechamento_Caixa_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PbMenuFechamento_Caixa.Click
        Try
            Call CaixaFechaCtrlF()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The form may only close while ValidaEmDigitacao reports no sale in progress. Otherwise focus
    ''' returns to the input box. Caller ID is stopped and the form hidden before the closing screen
    ''' opens.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            'VERIFICA SE É PERMITIDO FECHAR A TELA, POIS DEVE TER UMA VENDA ZERADA PARA A CRIACAO DESSE PARAMETRO
            If ValidaEmDigitacao(False) = True Then
                Call StopBinaDelivery()
                Me.Hide()
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' If the closing screen reports it did not close, the form comes back and caller ID
            ' restarts. If it did close, CloseFRM(True) ends the form.
            If TelaCaixaFechamento(IO1) = False Then
                Me.Show()
                Call StartBinaDelivery()
            Else
                Call CloseFRM(True)
                Exit Sub
            End If

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs frmConfig on every repaint, so the alert and the column width follow resizes.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) _
        Handles MyBase.Paint
        Try
            Call frmConfig()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmConfig()
        Call frmAlerta()
        ' Gives the product column whatever width the form has beyond 1030. For example, a form
        ' 1100 wide yields 140 + 70 = 210.
        ColunaProduto.Width = 140 + (Width - 1030)

    End Sub

    ''' <summary>
    ''' The fractions dialog fills ProdutoFracionado starting at index 1. An empty first code means
    ''' nothing was split and the result is False. Each part is loaded into the Armazena* cache with
    ''' the split flags set and sold through VendeItemProduto. A failure on any part returns False
    ''' and leaves the parts already sold in place.
    ''' </summary>
    Private Function VendeProdutoFracionado() As Boolean
        VendeProdutoFracionado = False
        UsarCLS.RotinaErro = "VendeProdutoFracionado"
        Try
            Dim FRM As New FRM_Vendas_Fracoes
            FRM.ShowDialog()
            'RECEBE ARRAY COM AS INFORMACOES DOS PRODUTOS DIVIDIDOS
            If ProdutoFracionado(1).Codigo <> "" Then
                'NECESSÁRIO PARA CONFERENCIA DE PARAMETROS NA FUNCAO DE VENDEITEM
                VariavelInputPadrao = "1"
            Else
                'VENDEU PRODUTO FRACIONADO DE FORMA ERRADA (NAO DEVE ACONTECER JAMAIS)
                VendeProdutoFracionado = False
                Exit Function
            End If
            For ii As Integer = 1 To CInt(UsarCLS.C_dblCampo(VariavelInputPadrao))
                For J As Integer = 1 To 4
                    ArmazenaCodigo = ProdutoFracionado(J).Codigo
                    ArmazenaProduto = ProdutoFracionado(J).Nome
                    ArmazenaQuantidade = ProdutoFracionado(J).Qtde
                    ArmazenaPreco = ProdutoFracionado(J).Preco
                    ArmazenaObservacao = ProdutoFracionado(J).Observacao
                    ArmazenaVendaFracionada = True
                    ArmazenaUmTerco = True
                    ' PedidoComecou set here is the flag FrmDelete checks before refusing to
                    ' cancel saved central items.
                    If VendeItemProduto(False, False) Then
                        PedidoComecou = True
                    Else
                        'SE ENTROU POR AQUI ACONTECEU ALGUM ERRO EM VENDER O ITEM
                        VendeProdutoFracionado = False
                        Exit Function

                    End If
                    ' Reads entry J + 1, so when J = 4 entry 5 is read. While further parts
                    ' follow, the whole-item counter drops by one per part. For example, three
                    ' parts decrement it twice before entry 4 is found empty.
                    If ProdutoFracionado(J + 1).Codigo <> "" Then
                        'VAI VENDER PRODUTO NO LOOP FOR DE I COM J DESCONTANDO 1 DO N. DE ITENS QUE IRA OCUPAR
                        txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) - 1
                    Else
                        'QUANDO ATINGIR PREENCHIMENTO DE QUANTIDADES DE ARRAY = "" (NADA) QUER DIZER QUE NAO EXISTEM MAIS PRODUTOS PARA SEREM PROCESSADOS
                        If ii >= UsarCLS.C_dblCampo(VariavelInputPadrao) Then
                            LimpaArmazenaProdutos()
                            VendeProdutoFracionado = True
                            Exit Function
                        Else
                            Exit For
                        End If
                    End If
                Next 'J. PRODUTO PARCIAL DA INTEIROS DE UM PRODUTO INTEIRO
            Next 'I. VENDA DE ACORDO COM A DESCRICAO FRACIONADO/JOGOS
            ' Reached only when all four parts were sold and entry 5 is not empty. This path
            ' returns True without clearing the cache.
            VendeProdutoFracionado = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Parses a scale-label barcode typed into the input box. The product code and quantity are cut
    ''' at fixed positions, then looked up with the same procedure as SelecionaProdutoDigitado but
    ''' with six fields.
    ''' </summary>
    Private Function Verifica_Produto() As Boolean
        Verifica_Produto = False
        UsarCLS.RotinaErro = "Verifica_Produto"
        Try
            Dim TmpCodigo As String
            Dim TmpQuantidade As String

            ' The default layout takes characters 3 to 7 as the code and 8 to 12 as the quantity.
            ' For input "2012345006789" that gives code "12345" and quantity "00678". One
            ' configured layout instead takes a 4-character code from position 3 and a 6-character
            ' quantity from position 7.
            Select Case UsarCLS.Config_Perifericos_Etiqueta_Balanca
                Case "FILIZOLA"
                    TmpCodigo = Mid(txtInputDado.Text, 3, 5)
                    TmpQuantidade = Mid(txtInputDado.Text, 8, 5)
                Case "TOLEDO"
                    TmpCodigo = Mid(txtInputDado.Text, 3, 5)
                    TmpQuantidade = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    TmpCodigo = Mid(txtInputDado.Text, 3, 4)
                    TmpQuantidade = Mid(txtInputDado.Text, 7, 6)
                Case Else
                    TmpCodigo = Mid(txtInputDado.Text, 3, 5)
                    TmpQuantidade = Mid(txtInputDado.Text, 8, 5)
            End Select

            Try
                UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(TmpCodigo) & "," & crtNumero(UsarCLS.ConfigLoja), False)
            Catch ex As Exception
                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End Try
            If UsarCLS.Retorno1 = "" Then
                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End If
            ' Val drops leading zeros, so code "01234" is cached as 1234. The lookup above used
            ' the untrimmed text.
            ArmazenaCodigo = Val(TmpCodigo)
            ArmazenaProduto = UsarCLS.Retorno1
            PBExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = UsarCLS.Retorno2
            ArmazenaQtdeMaxima = UsarCLS.Retorno3
            ArmazenaPromotor = UsarCLS.Retorno4
            ArmazenaPreco = UsarCLS.Retorno5
            ArmazenaVendaFracionada = UsarCLS.Retorno6
            'quando produto for pesavel tratar de forma diferente
            If ArmazenaPesavel = True Then
                'quantidade com virgula, tomar cuidado nao tentar transformar em praca zero
                Select Case Len(TmpQuantidade)
                    Case 4
                        ArmazenaQuantidade = Mid(TmpQuantidade, 1, 1) & "," & Mid(TmpQuantidade, 2, 3)
                    Case 5
                        ArmazenaQuantidade = Mid(TmpQuantidade, 1, 2) & "," & Mid(TmpQuantidade, 3, 3)
                    Case 6
                        ArmazenaQuantidade = Mid(TmpQuantidade, 1, 3) & "," & Mid(TmpQuantidade, 4, 3)
                End Select
            Else
                'caso nao seja aceito pesavel leitura normal
                ArmazenaQuantidade = TmpQuantidade
            End If

            ArmazenaQuantidade = UsarCLS.FormataQTDE(ArmazenaQuantidade)
            Verifica_Produto = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuResumo_Movimento_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PbMenuResumo_Movimento.Click
        Try
            'Adicionado config do form de venda atual
            UsarCLS.EmiteMovimentoAbertoMC(UsarCLS.ConexaoDados,
                                           "CAIXA", UsarCLS.arqConfig, UsarCLS.FrmVenda)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the waiting panel, then hides and disables all seven menus and the input box while a
    ''' card-terminal call is pending. DoEvents lets the panel paint before the blocking call
    ''' starts.
    ''' </summary>
    Private Sub Bloqueia()
        Try
            PwRespostaTEF.Text = "Aguardando resposta..."
            PwRespostaTEF.Visible = True
            PbMenuOperacoes.Visible = False
            PbMenuFiscal.Visible = False
            PbMenuCaixa.Visible = False
            PbMenuAssinadas.Visible = False
            PbMenuCadastros.Visible = False
            PbMenuConfiguracoes.Visible = False
            PbMenuFim.Visible = False
            PbMenuOperacoes.Enabled = False
            PbMenuFiscal.Enabled = False
            PbMenuCaixa.Enabled = False
            PbMenuAssinadas.Enabled = False
            PbMenuCadastros.Enabled = False
            PbMenuConfiguracoes.Enabled = False
            PbMenuFim.Enabled = False

            txtInputDado.Enabled = False
            TEFAtivado = True
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the menus and the input box but leaves PwRespostaTEF visible and TEFAtivado
    ''' unchanged. The callers reset those two themselves.
    ''' </summary>
    Private Sub Desbloqueia()
        Try
            PbMenuOperacoes.Visible = True
            PbMenuFiscal.Visible = True
            PbMenuCaixa.Visible = True
            PbMenuAssinadas.Visible = True
            PbMenuCadastros.Visible = True
            PbMenuConfiguracoes.Visible = True
            PbMenuFim.Visible = True
            PbMenuOperacoes.Enabled = True
            PbMenuFiscal.Enabled = True
            PbMenuCaixa.Enabled = True
            PbMenuAssinadas.Enabled = True
            PbMenuCadastros.Enabled = True
            PbMenuConfiguracoes.Enabled = True
            txtInputDado.Enabled = True
            PbMenuFim.Enabled = True
            Me.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a card-terminal administrative transaction with the screen blocked. On failure the
    ''' terminal's negative response text is shown, if there is one, and the screen is unblocked. On
    ''' success only the panel and TEFAtivado are reset here.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoTef As Object)
        Try
            TEFAtivado = True
            Call Bloqueia()
            If VerificaTEFADM(TipoTef) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information,
                           "TEF")
                End If
                Call Desbloqueia()
                PwRespostaTEF.Visible = False
                TEFAtivado = False
                txtInputDado.Focus()
                Exit Sub
            Else
                txtInputDado.Focus()
            End If
            TEFAtivado = False
            PwRespostaTEF.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuTEFADMGP_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PbMenuTEFADMGP.Click
        Try
            ' "GPDiscado" is passed through unchanged as the terminal type for VerificaTEFADM.
            Call MenuTEFADM("GPDiscado")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuTEFCancelamento(ByVal TipoTef As String)
        Try
            ' Caller ID is paused while the modal dialogs and terminal call run. Every exit that
            ' does not throw restarts it.
            Call StopBinaDelivery()

            Dim frm As FRM_TEF_Cancelamento = New FRM_TEF_Cancelamento
            frm.ShowDialog()
            frm.Dispose()
            ' An empty Cancela_Cupom_COO after the dialog means no receipt was chosen, so nothing
            ' is sent to the terminal.
            If Cancela_Cupom_COO = "" Then
                txtInputDado.Focus()
                Call StartBinaDelivery()
                Exit Sub
            End If

            TEFAtivado = True
            Call Bloqueia()
            ' As in MenuTEFADM, Desbloqueia runs only on the failure path. The success path hides
            ' the panel and clears TEFAtivado.
            If VerificaTEFCancelamento(TipoTef) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information,
                           "TEF")
                End If
                Call Desbloqueia()
                PwRespostaTEF.Visible = False
                TEFAtivado = False
                txtInputDado.Focus()
                Call StartBinaDelivery()
                Exit Sub
            Else
                PwRespostaTEF.Visible = False
                txtInputDado.Focus()
            End If
            TEFAtivado = False
            Call StartBinaDelivery()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuTEFCancelamentoGP_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PbMenuTEFCancelamentoGP.Click
        Try
            ' Uses the same "GPDiscado" terminal type as the administrative menu.
            Call MenuTEFCancelamento("GPDiscado")
        Catch ex As Exception
        End Try
    End Sub

End Class

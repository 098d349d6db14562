' Runs the counter-sales form's product-list shortcuts, item removal, cash closing, column sizing
' on repaint, recording of fractioned items, parsing of scale-label barcodes, and the
' card-terminal (TEF) administrative and cancellation flows. Data moves through shared fields
' rather than parameters. The Armazena* fields carry one product from the barcode parse or the
' fractions dialog into VendeItemProduto, ComecoPedido marks that an order has begun, and
' TefAtivado marks a TEF operation in progress. TEF work follows a fixed order: Bloqueia locks the
' menus, the operation runs, then Desbloqueia, hiding PwRespostaTEF and clearing TefAtivado
' restore the screen. Every method except frmConfig wraps its work in a catch-all handler that
' either stays silent or reports through UsarCLS.
Imports System.IO
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração de variáveis"

#End Region

    ''' <summary>
    ''' Each handled key runs one routine and then exits, so only one action happens per key press.
    ''' Any exception is swallowed, so a failure here gives no message.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduto.KeyDown
        'Rotina para pressionar as teclas "del", "/", "enter" e "-"
        Try
            If e.KeyCode = Keys.Delete Then
                e.Handled = False
                AnalisaDeleteGrade()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The divide key is deliberately given no action here; it only leaves the key
            ' unhandled and skips the other branches.
            If e.KeyCode = Keys.Divide Then
                e.Handled = False
                Exit Sub
            End If

            ' The input box is disabled before ProdutoMudaFRM runs so nothing can be typed while
            ' it works. LimpaeFoco is then called on the same box once the routine returns.
            If e.KeyCode = Keys.Enter Then
                txtInputDado.Enabled = False
                e.Handled = False
                ProdutoMudaFRM()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If e.KeyCode = Keys.Subtract Then    '109 (menos)
                txtInputDado.Enabled = False
                e.Handled = False
                QuantidadeMudaFRM()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

        Catch ex As Exception ' catches all exceptions
        End Try

    End Sub
    ''' <summary>
    ''' Removes the selected line from the current sale and recalculates the totals. The Delete key
    ''' in ListaProdutos_KeyDown ignores the result, and Retorno is never set to True, so a
    ''' successful removal also returns False.
    ''' </summary>
    Private Function AnalisaDeleteGrade() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "AnalisaDeleteGrade"
        Try
            ' Deletion only proceeds while an order is open, either because an item has been sold
            ' (ComecoPedido, set by GravaItem_Fracionado) or because a pending counter order is
            ' loaded.
            If ComecoPedido Or arzBalcaoPendente = True Then
                If ProdutoCancelaVenda(lstProduto, arzMesa, False, UsarCLS.Config_Vendas_Pedir_Senha_Cancelamento, True, False, False, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Balcao_Gravar_Historico_F9) Then
                    ' The item counter only drops when the cancellation succeeds; for example, "3"
                    ' becomes 2. A refused cancellation leaves both the counter and the totals
                    ' unchanged.
                    txtNumeroItens.Text = CDbl2(txtNumeroItens.Text) - 1
                Else
                    Return False
                End If
                ' When the recalculation reports False, the whole screen is reset through
                ' ZeraTela.
                If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                    ZeraTela(arzBalcaoPendente)
                End If
            End If

        Catch ex As Exception ' catches all exceptions
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function
    Private Sub PbMenuFechamento_Caixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFechamento_Caixa.Click
        Try
            CaixaFechaCtrlF()
        Catch ex As Exception ' catches all exceptions
        End Try

    End Sub
    ''' <summary>
    ''' Hides the sales form while the cash-closing screen is open. If the closing is abandoned, the
    ''' form is shown again. If it completes, the form is closed.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            ' When ValidaEmDigitacao refuses, the form stays visible and nothing else runs.
            If ValidaEmDigitacao(False) = True Then
                Me.Hide()
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If TelaCaixaFechamento(IO1) = False Then
                Me.Show()
            Else
                FrmClose(True)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception ' catches all exceptions
            ' Showing the form again here keeps an exception from leaving the sales screen hidden.
            ' The error is then both displayed and recorded.
            Me.Show()
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The column width is recalculated on every repaint so that it follows any resize of the form.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            frmConfig()
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    Private Sub frmConfig()
        frmAlerta()
        ' The product column takes up whatever width the form has beyond 1030. A 1200-wide form
        ' gives 192 + 170 = 362, and a 900-wide form gives 192 - 130 = 62.
        ColunaProduto.Width = 192 + (Me.Width - 1030)
    End Sub
    ''' <summary>
    ''' Sells up to four fraction lines chosen in FRM_Vendas_Fracoes, repeating the set as many
    ''' times as VariavelInputPadrao holds after the dialog closes. Each fraction becomes a separate
    ''' call to VendeItemProduto.
    ''' </summary>
    Private Function GravaItem_Fracionado() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "GravaItem_Fracionado"
        Try
            ' The repeat count defaults to 1 before the dialog opens, so the set is sold once
            ' unless the value is changed.
            VariavelInputPadrao = "1"
            Dim frm As New FRM_Vendas_Fracoes
            frm.ShowDialog()
            ' An empty code in the first slot means no fraction was chosen, so nothing is sold and
            ' the method returns False.
            If ProdutoFracionado(1).Codigo = "" Then
                Return False
            End If
            ' A count of 0 skips both loops and returns True without selling anything.
            For Nro_Fracoes As Integer = 1 To UsarCLS.CDbl2(VariavelInputPadrao)
                For Fracao As Integer = 1 To 4
                    ArmazenaCodigo = ProdutoFracionado(Fracao).Codigo
                    ArmazenaProduto = ProdutoFracionado(Fracao).Nome
                    ArmazenaQuantidade = ProdutoFracionado(Fracao).Qtde
                    ArmazenaPreco = ProdutoFracionado(Fracao).Preco
                    ArmazenaObservacao = ProdutoFracionado(Fracao).Observacao
                    ArmazenaPermitirVendaFracionada = True
                    ArmazenaUmTerco = True
                    ' The Armazena* fields are filled first because VendeItemProduto reads the
                    ' item from them. The first failed sale stops the whole operation with False,
                    ' and any lines already sold stay in the sale.
                    If VendeItemProduto(False) = False Then
                        Return False
                    End If
                    ComecoPedido = True
                    ' An empty next slot ends the current set. On the last repetition the product
                    ' fields are cleared and the method returns True; otherwise the next
                    ' repetition starts.
                    If ProdutoFracionado(Fracao + 1).Codigo = "" Then
                        If Nro_Fracoes >= UsarCLS.CDbl2(VariavelInputPadrao) Then
                            ZeraCampoProduto()
                            Return True
                        End If
                        Exit For
                    End If
                    ' The whole-item counter drops by one for each fraction that has a following
                    ' fraction. With two fractions and a count of 1, it falls by 1 in total.
                    txtContadorInteiros.Text = CDbl2(txtContadorInteiros.Text) - 1
                Next
            Next
            Return True
        Catch ex As Exception ' catches all exceptions
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function
    ''' <summary>
    ''' Reads a scale-label barcode from txtInputDado, looks the product up and fills the Armazena*
    ''' fields. It returns True only when the product is found and the quantity is formatted.
    ''' </summary>
    Private Function Verifica_Produto() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "Verifica_Produto"
        Try
            Dim ProdutoCodigo As String, ProdutoQuantidade As String
            ' Mid positions are 1-based and refer to the typed text. For FILIZOLA, TOLEDO and any
            ' other setting, characters 3-7 are the code and 8-12 the quantity. For URANO,
            ' characters 3-6 are the code and 7-12 the quantity.
            Select Case UsarCLS.Config_Perifericos_Etiqueta_Balanca
                Case "FILIZOLA", "TOLEDO"
                    ProdutoCodigo = Mid(txtInputDado.Text, 3, 5)
                    ProdutoQuantidade = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    ProdutoCodigo = Mid(txtInputDado.Text, 3, 4)
                    ProdutoQuantidade = Mid(txtInputDado.Text, 7, 6)
                Case Else
                    ProdutoCodigo = Mid(txtInputDado.Text, 3, 5)
                    ProdutoQuantidade = Mid(txtInputDado.Text, 8, 5)
            End Select
            ' Errors raised by the lookup are swallowed here with no message. The product display
            ' is cleared and the method returns False, just as when no product is found.
            Try 'Inclui Permitir Venda Fracionada
                UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(ProdutoCodigo) & "," & crtNumero(UsarCLS.ConfigLoja), False)
            Catch ex As Exception ' catches all exceptions
                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End Try
            If UsarCLS.Retorno1 = "" Then
                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto
                Exit Function
            End If
            ' Val drops leading zeros, so a code of "00123" is stored as 123.
            ArmazenaCodigo = Val(ProdutoCodigo)
            ArmazenaProduto = UsarCLS.Retorno1
            PBExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = UsarCLS.Retorno2
            ArmazenaQtdeMaxima = UsarCLS.Retorno3
            ' The fourth lookup column, "Créditos", is stored in ArmazenaPromotor.
            ArmazenaPromotor = UsarCLS.Retorno4
            ArmazenaPreco = UsarCLS.Retorno5
            ArmazenaPermitirVendaFracionada = UsarCLS.Retorno6
            ' For weighable items, a comma goes before the last three digits, so "01250" becomes
            ' "01,250". A quantity that is not 4-6 characters long keeps its previous
            ' ArmazenaQuantidade value before FormataQTDE runs.
            If ArmazenaPesavel = True Then
                Select Case Len(ProdutoQuantidade)
                    Case 4
                        ArmazenaQuantidade = Mid(ProdutoQuantidade, 1, 1) & "," & Mid(ProdutoQuantidade, 2, 3)
                    Case 5
                        ArmazenaQuantidade = Mid(ProdutoQuantidade, 1, 2) & "," & Mid(ProdutoQuantidade, 3, 3)
                    Case 6
                        ArmazenaQuantidade = Mid(ProdutoQuantidade, 1, 3) & "," & Mid(ProdutoQuantidade, 4, 3)
                End Select
            Else
                ArmazenaQuantidade = ProdutoQuantidade
            End If
            ArmazenaQuantidade = UsarCLS.FormataQTDE(ArmazenaQuantidade)
            Retorno = True
        Catch ex As Exception ' catches all exceptions
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

#Region "TEF"
    ''' <summary>
    ''' Locks the form for a TEF operation: it shows the waiting panel, hides and disables all seven
    ''' menu buttons and the input box, and sets TefAtivado.
    ''' </summary>
    Private Sub Bloqueia()
        Try
            Me.PwRespostaTEF.Text = "Aguardando resposta..."
            Me.PwRespostaTEF.Visible = True

            Me.PbMenuOperacoes.Visible = False
            Me.PbMenuFiscal.Visible = False
            Me.PbMenuCaixa.Visible = False
            Me.PbMenuAssinadas.Visible = False
            Me.PbMenuCadastros.Visible = False
            Me.PbMenuConfiguracoes.Visible = False
            Me.PbMenuFim.Visible = False

            Me.PbMenuOperacoes.Enabled = False
            Me.PbMenuFiscal.Enabled = False
            Me.PbMenuCaixa.Enabled = False
            Me.PbMenuAssinadas.Enabled = False
            Me.PbMenuCadastros.Enabled = False
            Me.PbMenuConfiguracoes.Enabled = False
            Me.PbMenuFim.Enabled = False

            txtInputDado.Enabled = False

            TefAtivado = True
            FrmEvento()
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    ''' <summary>
    ''' Undoes Bloqueia for the menus and the input box only. PwRespostaTEF and TefAtivado are left
    ''' as they are, so each caller hides the panel and clears the flag itself.
    ''' </summary>
    Private Sub Desbloqueia()
        Try
            Me.PbMenuOperacoes.Visible = True
            Me.PbMenuFiscal.Visible = True
            Me.PbMenuCaixa.Visible = True
            Me.PbMenuAssinadas.Visible = True
            Me.PbMenuCadastros.Visible = True
            Me.PbMenuConfiguracoes.Visible = True
            Me.PbMenuFim.Visible = True

            Me.PbMenuOperacoes.Enabled = True
            Me.PbMenuFiscal.Enabled = True
            Me.PbMenuCaixa.Enabled = True
            Me.PbMenuAssinadas.Enabled = True
            Me.PbMenuCadastros.Enabled = True
            Me.PbMenuConfiguracoes.Enabled = True
            Me.PbMenuFim.Enabled = True
            txtInputDado.Enabled = True
            Me.Focus()
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub

    Private Sub PbMenuTEFADMGP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTEFADMGP.Click
        Try
            MenuTEFADM("GPDiscado")
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    ''' <summary>
    ''' With a dedicated TEF terminal configured, TelaTEFADM takes over and the local locking flow
    ''' is skipped.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoOperadora As String)
        Try
            If UsarCLS.Config_Perifericos_TEF_Dedicado = True Then
                TelaTEFADM(True)
                Exit Sub
            End If

            TefAtivado = True
            Bloqueia()
            ' On failure, the operator first sees the TEF client's negative reply, if there is
            ' one. The form is then refocused, unlocked and the panel hidden. The success path
            ' does not call Desbloqueia here.
            If VerificaTEFADM(TipoOperadora) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                End If
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
                Desbloqueia()
                Me.PwRespostaTEF.Visible = False
                TefAtivado = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            FrmEvento()
            Me.Focus()
            focoAplicativo("MisterChefNet")
            LimpaeFoco(txtInputDado, False)
            TefAtivado = False
            Me.PwRespostaTEF.Visible = False

        Catch ex As Exception ' catches all exceptions
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Collects the receipt data to cancel through FRM_TEF_Cancelamento, then runs the cancellation
    ''' with the screen locked. An empty Cancela_Cupom_COO after the dialog means the operator gave
    ''' up, so nothing is sent.
    ''' </summary>
    Public Sub MenuTEFCancelamento(ByVal TipoOperadora As String)
        Try
            Dim frm As New FRM_TEF_Cancelamento
            frm.ShowDialog()
            frm.Dispose()
            If Cancela_Cupom_COO = "" Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TefAtivado = True
            Bloqueia()
            ' The failure path matches MenuTEFADM: show any negative reply, unlock, hide the panel
            ' and clear TefAtivado.
            If VerificaTEFCancelamento(TipoOperadora) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                End If
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
                Desbloqueia()
                Me.PwRespostaTEF.Visible = False
                TefAtivado = False
                txtInputDado.Focus()
                Exit Sub
            End If
            Me.PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            TefAtivado = False
        Catch ex As Exception ' catches all exceptions
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub PbMenuTEFCancelamentoGP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTEFCancelamentoGP.Click
        Try
            MenuTEFCancelamento("GPDiscado")
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    Private Sub PbMenuTEFADMHipercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTEFADMHipercard.Click
        Try
            MenuTEFADM("Hipercard")
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    Private Sub PbMenuTEFCancelamentoHipercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTEFCancelamentoHipercard.Click
        Try
            MenuTEFCancelamento("Hipercard")
        Catch ex As Exception ' catches all exceptions
        End Try
    End Sub
    ''' <summary>
    ''' Runs a TEF cancellation as a chain of steps, each gating the next: clear the exchange files,
    ''' wait for the client, send the request, check and record the reply, print the receipt, then
    ''' confirm. Each failure unlocks the form and returns False.
    ''' </summary>
    Function VerificaTEFCancelamento(ByVal TipoTef As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            FrmEvento()
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            ' This loop has no pause. It keeps polling until the client reports itself active, or
            ' exits at once when the TEF application name contains "SITEF" in any letter case.
            Do
            Loop Until UsarTEF.Verifica_GP_Ativo(TipoTef) = True OrElse InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") > 0
            ' CDbl converts the stored receipt value using the current culture's number format
            ' before it is sent.
            If UsarTEF.Funcao_Cancela_TEF(CDbl(Cancela_Cupom_Valor), Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTef) = False Then
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Once the reply is recorded, focus is brought back to this form.
            If UsarTEF.Grava_Tef(TipoTef) = True Then
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
            Else
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Only a positive administrative reply leads to printing and confirmation. Any other
            ' reply clears the exchange files and returns False without confirming.
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                Me.PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                ' DoEvents lets the panel repaint with the customer message before the blocking
                ' print call starts.
                System.Windows.Forms.Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)
                'Imprime o TEFADMECF
                If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) = False Then
                    ' If printing fails, the response file is deleted and the transaction is
                    ' explicitly not confirmed. The exchange files are then cleared, so a
                    ' cancellation is only confirmed after its receipt has printed.
                    If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) = True Then Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
                ' The method waits half a second after a successful print before sending the
                ' confirmation.
                System.Threading.Thread.Sleep(500)
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")
            Else
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            ' Success ends like every other path, with the exchange files cleared and the form
            ' unlocked. It also hides the panel and returns True.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            Me.PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            Return True
        Catch ex As Exception ' catches all exceptions
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
#End Region
End Class

' Formats sale lines for the customer display and handles the counter-sale form's menu buttons.
' PreparaDisplay builds two text lines for the configured display model and passes them to
' EnviaDisplayCliente. Most menu handlers follow one path: ValidaEmDigitacao must return True
' before a screen or a fiscal routine on UsarECF runs, and LimpaeFoco then sends the user back to
' txtInputDado. Settings read from UsarCLS decide the display layout, whether fiscal functions are
' offered and which arguments reach the fiscal calls. Exceptions are caught inside each handler,
' either silently or shown with MsgBox, so none leaves the form's event code.
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Display"
    ''' <summary>
    ''' Quantidade and Preco arrive as strings, and FormatNumber converts them, so a non-numeric
    ''' value throws and is swallowed by the empty Catch. When that happens nothing is sent to the
    ''' display.
    ''' </summary>
    Private Sub PreparaDisplay(ByVal Produto As String, ByVal Preco As String, ByVal Quantidade As String)
        Try
            ' Both lines start as Nullo. They keep that value when the configured model matches
            ' none of the Case labels below.
            Dim Linha1 As String = Nullo
            Dim Linha2 As String = Nullo

            Select Case UCase(UsarCLS.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"
                    Linha1 = UsarCLS.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "GERTEC", "GERTEC USB"
                    Linha1 = UsarCLS.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "ELO", "LOGIC CONTROLS"
                    Linha1 = UsarCLS.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    Linha1 = UsarCLS.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
            End Select
            ' The display is written only when at least one line differs from the empty string. An
            ' unlisted model therefore skips the call, as long as Nullo is empty.
            If Not Linha1 = "" Or Not Linha2 = "" Then EnviaDisplayCliente(IO1, Linha1, Linha2)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Eventos Menu"
    Private Sub PbMenuCadastro_Ruas_CEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Ruas_CEP.Click
        Try
            ' Every menu action is gated by ValidaEmDigitacao(False). When it refuses, the action
            ' is abandoned and the user is returned to the input box.
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                TelaCadastroRuasCEP(True, False, False)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuReimprimeFechamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReimprimeFechamentos.Click
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the reprint menu button. It opens the reprint screen only after the typing check
    ''' passes.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            Else
                TelaReimprimeFechamentosCaixas(True)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler is the exception: it opens the summary screen without calling ValidaEmDigitacao
    ''' first.
    ''' </summary>
    Private Sub PbMenuVisualizaResumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaResumo.Click
        Try
            TelaVisualizaResumo(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuControle_Promoters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuControle_Promoters.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            Else
                TelaVisualizaPromoters(True)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFiscalLeituraX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLeituraX.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' RelatorioLeituraX receives the input box itself, not its text.
                RelatorioLeituraX(txtInputDado)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ' Unlike the silent handlers above, errors here are shown to the operator.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalReducaoZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalReducaoZ.Click
        Try
            ReducaoZ()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the Z reduction only when a fiscal printer is in use and the operator confirms twice.
    ''' DefaultButton2 makes No the default answer, so pressing Enter cancels.
    ''' </summary>
    Private Sub ReducaoZ()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                If Not UsarCLS.UsandoECF Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                ' Passes the current configuration, the local and main data connections, the
                ' machine name and the current time as CHora2(Now()) to the fiscal routine.
                If UsarECF.EmiteValidaZ(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                        UsarCLS.ConfigEstado, _
                                        UsarCLS.CHora2(Now()), _
                                        UsarCLS.ConexaoDados, _
                                        UsarCLS.ConsultaNomePC(), _
                                        UsarCLS.ConfigLoja, _
                                        UsarCLS.Config_Perifericos_Serie_ECF, _
                                        UsarCLS.Config_Perifericos_Checar_Venda_Bruta, _
                                        UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, _
                                        UsarCLS.Config_Vendas_Regime_Especial, _
                                        UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, _
                                        UsarCLS.ConexaoDadosLocal, _
                                        True, _
                                        UsarCLS.TerminalNumero, _
                                        UsarCLS.CaixaNumero, _
                                        UsarCLS.ComPAF, _
                                        UsarCLS.Config_Data_Movimento_ECF, _
                                        UsarCLS.Config_Perifericos_Numero_ECF, _
                                        UsarCLS.ConfigUsuarioNome) Then
                    ' On success the form is closed through FrmClose(True) rather than returning
                    ' to the input box.
                    FrmClose(True)
                    Exit Sub
                Else
                    ' A failed call whose RetornoErro reads "SEM ERRO" (checked
                    ' case-insensitively) is treated as a quiet stop with no error message. Any
                    ' other failure shows the critical message.
                    If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                End If
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioTipo60Mestre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Mestre.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' Relatorio60MECF is given the printer model, printer serial, ComPAF and the state
                ' setting. On failure the handler leaves right after the message, without calling
                ' LimpaeFoco.
                If Not UsarECF.Relatorio60MECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    MsgBox("Erro ao gerar relatório tipo 60 mestre !", MsgBoxStyle.Critical, "ECF")
                    Exit Sub
                Else
                    MsgBox("Arquivo tipo 60 mestre gerado !", MsgBoxStyle.Information, "ECF")
                End If
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioTipo60Analitico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Analitico.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' Same flow as the master report, but calls Relatorio60AECF.
                If Not UsarECF.Relatorio60AECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    MsgBox("Erro ao gerar relatório tipo 60 analítico !", MsgBoxStyle.Critical, "ECF")
                    Exit Sub
                Else
                    MsgBox("Arquivo tipo 60 analítico gerado !", MsgBoxStyle.Information, "ECF")
                End If
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioMapaResumo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioMapaResumo.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' On success the handler returns to the input box. On failure it shows the message
                ' and exits without calling LimpaeFoco.
                If UsarECF.MapaResumoECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                Else
                    MsgBox("Erro ao emitir o mapa resumo !", MsgBoxStyle.Critical, "ECF")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioSintegra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioSintegra.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' The Sintegra generator screen also receives UsarCLS.TemWEB.
                TelaGeradorSintegra(True, UsarCLS.TemWEB)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks the font size from the form width and the text length. Example: on a form 900 wide, a
    ''' 25-character text gets 15 pt and a 10-character text gets 20 pt. At width 850 or less the
    ''' cut-off is 20 characters, with 13 pt for longer text and 18 pt otherwise.
    ''' </summary>
    Private Sub PBExibicao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBExibicao.TextChanged
        Try
            If Me.Width > 850 Then
                If PBExibicao.Text.Length > 22 Then
                    PBExibicao.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Else
                    PBExibicao.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                End If
            Else
                If PBExibicao.Text.Length > 20 Then
                    PBExibicao.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Else
                    PBExibicao.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Splits Texto into pieces of Tamanho characters joined by CR+LF. Empty text, or text no
    ''' longer than Tamanho, is returned unchanged.
    ''' </summary>
    Function LinhaTextoFixo(ByVal Texto As String, ByVal Tamanho As Integer) As String
        Dim ValorR As String = ""
        Try
            If Texto = "" Then
                ValorR = Texto
                Return ValorR
            End If
            If Texto.Length <= Tamanho Then ValorR = Texto : Return ValorR
            ' Example: a 45-character text with Tamanho 20 gives divide 2.25, so Int(divide) is 2.
            ' The loop then emits characters 1–20 and 21–40, each followed by CR+LF.
            Dim divide As Double = Texto.Length / Tamanho, i As Integer = 0
            For i = 0 To Int(divide) - 1
                ValorR = ValorR & Mid(Texto, 1 + (i * Tamanho), Tamanho) & Chr(13) & Chr(10)
            Next
            ' After the loop, i holds Int(divide), which is 2 in the example. Mid therefore
            ' appends characters 41–45 without a trailing line break.
            ValorR = ValorR & Mid(Texto, 1 + (i * Tamanho), Tamanho)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ValorR
    End Function

    Private Sub PbMenuConsumidorIdentifica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConsumidorIdentifica.Click
        Try
            ' Identification is handled here only when a fiscal printer is used and neither the
            ' special regime nor the ask-consumer-data setting is on. In every other configuration
            ' the click does nothing apart from refocusing the input.
            If UsarCLS.UsandoECF And _
                Not UsarCLS.Config_Vendas_Regime_Especial And Not UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                ' Once lstProduto has items, identification is refused. CPFClienteECF decides
                ' which explanation is shown to the operator.
                If Not lstProduto.Items.Count = 0 Then
                    If Not CPFClienteECF = "" Then
                        MsgBox("O consumidor já foi identificado antes da abertura do cupom !", _
                               MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        MsgBox("O cupom já foi aberto, identificação do consumidor não permitida !", _
                               MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    End If
                    Exit Sub
                End If
                TelaProcuraClienteECFNFD()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs even after the Exit Sub above, so the input box is always refocused.
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoGeral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoGeral.Click
        Try
            BotaoDeConfiguracao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the typing check passes, the configuration screen returns True and
    ''' FrmLoad reloads the settings. Any False from these stops the chain at that point.
    ''' </summary>
    Private Function BotaoDeConfiguracao() As Boolean
        BotaoDeConfiguracao = False
        Try
            If Not ValidaEmDigitacao(False) Then
                Exit Function
            End If
            If Not TelaConfiguracoesGeral() Then
                Exit Function
            Else
                ' The form is reloaded after the settings are saved so that the new values take
                ' effect. If the reload fails, the function returns False after its warning.
                If Not FrmLoad() Then
                    MsgBox("Erro ao recarregar as configurações !", MsgBoxStyle.Exclamation, "Mister")
                    Exit Function
                End If
            End If
            BotaoDeConfiguracao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' Errors from TelaAjustaNumeroBNF are ignored, but the input box is refocused either way.
    ''' </summary>
    Private Sub PbMenuConfiguracaoBNFNumero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFNumero.Click
        Try
            TelaAjustaNumeroBNF()
        Catch ex As Exception

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoBNFDesbloqueio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFDesbloqueio.Click
        Try
            DesbloqueiaNumeroBNF(True)
        Catch ex As Exception

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoLicenca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoLicenca.Click
        Try
            TelaLicenca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuConfiguracaoSobre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoSobre.Click
        Try
            TelaSobre()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PbMenuFiscalPAFECF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalPAFECF.Click
        Try
            ' This is the only handler here that calls ValidaEmDigitacao with True.
            If Not ValidaEmDigitacao(True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaPAFECF()
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the opening text. It starts from Nullo, and when the printer model contains
    ''' "BEMATECH" in any case, a space and CR+LF are placed before "Abertura de Pedido".
    ''' </summary>
    Private Function TextoAbreECF() As String
        TextoAbreECF = Nullo
        Try
            If InStr(UCase(UsarCLS.Config_Perifericos_Modelo_ECF), "BEMATECH") <> 0 Then
                TextoAbreECF = TextoAbreECF & Space(1) & Chr(13) & Chr(10)
            End If
            TextoAbreECF = TextoAbreECF & "Abertura de Pedido"
        Catch ex As Exception

        End Try
    End Function

    Private Sub PbMenuRetiradaCaixa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuRetiradaCaixa.Click
        Try
            CaixaRemove()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when both the typing check and TelaCaixaRemove succeed. Finally refocuses
    ''' the input box on every path.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        CaixaRemove = False
        Try
            If Not ValidaEmDigitacao(False) Then Exit Function
            If Not TelaCaixaRemove() Then
                Exit Function
            End If
            CaixaRemove = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub PbMenuVisualiza_Produtos_Vendidos_Hora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Produtos_Vendidos_Hora.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                TelaVisualizaProdutoHora(True)
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PbMenuFiscalRelatorioTabelaProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTabelaProduto.Click
        Try
            ' Calls RelatorioTabelaProduto directly with the input box and False, without a typing
            ' check in this handler.
            RelatorioTabelaProduto(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

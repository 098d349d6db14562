' Menu and toolbar handlers for the delivery sales form, most of which first check
' ValidaEmDigitacao and only then open a screen or run a routine. Afterwards, and on most failure
' paths, LimpaeFoco resets txtInputDado so typing can resume. PedidoDelete cancels a new order
' through a fixed chain of UsarCLS calls, stopping at the first step that fails. frmAlerta runs on
' each activation and shows or hides the alert icon from the ECF or BNF state. Most handlers catch
' and drop exceptions, so a failing screen leaves the form as it was.
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Final is reached both when validation fails and after the Sintegra screen closes, so the
    ''' input is reset on either path; an exception skips that reset.
    ''' </summary>
    Private Sub PbMenuFiscalRelatorioSintegra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioSintegra.Click
        Try
            If Not ValidaEmDigitacao(False) Then GoTo Final

            TelaGeradorSintegra(True, UsarCLS.TemWEB)

Final:
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Private Sub LimpaTxtTEF()
        Try
            ' Both TEF fields are set back to Nullo together so that a later TEF operation starts
            ' from an empty state.
            TipoTEF = Nullo
            TipoOperacaoTEF = Nullo
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PBExibicao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBExibicao.TextChanged
        Try
            ' Font size depends on form width and text length: a width over 850 uses 20pt, or 15pt
            ' past 20 characters, and narrower forms use 15pt or 11pt. For example, 25 characters
            ' on a 900-wide form gives 15pt.
            If Me.Width > 850 Then
                If PBExibicao.Text.Length > 20 Then
                    PBExibicao.Font = New Font("Arial", 15, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Else
                    PBExibicao.Font = New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                End If
            Else
                If PBExibicao.Text.Length > 20 Then
                    PBExibicao.Font = New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Else
                    PBExibicao.Font = New Font("Arial", 15, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoGeral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoGeral.Click
        Try
            BotaoDeConfiguracao()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes, the settings screen returns True and FrmLoad
    ''' reloads the form; the Finally block resets the input on every path, including errors.
    ''' </summary>
    Private Function BotaoDeConfiguracao() As Boolean
        BotaoDeConfiguracao = False

        Try
            If Not ValidaEmDigitacao(False) Then
                BotaoDeConfiguracao = False
                GoTo Final
            End If

            If Not TelaConfiguracoesGeral() Then
                BotaoDeConfiguracao = False
                GoTo Final
            End If

            If FrmLoad() Then
                BotaoDeConfiguracao = True
            Else
                ' A reload failure is only reported here, and the result stays False.
                MsgBox("Erro ao recarregar as configurações !", vbExclamation + vbOKOnly, "Mister")
            End If

Final:
        Catch ex As Exception
            ' The error is shown and also recorded through MontaInsertErro before the function
            ' returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub PbMenuConfiguracaoBNFNumero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFNumero.Click
        Try
            TelaAjustaNumeroBNF()
            ' Exit Sub inside Try still runs the Finally block, so focus is reset after the
            ' screen.
            Exit Sub
        Catch ex As Exception
            Exit Sub
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoBNFDesbloqueio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFDesbloqueio.Click
        Try
            DesbloqueiaNumeroBNF(True)
            Exit Sub
        Catch ex As Exception
            Exit Sub
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing and returns False unless itemNovo is set. It runs cancel, delivery close,
    ''' payment delete and two UPDATEs in that order, and any False result stops the chain at Final.
    ''' Steps that have already completed are not undone by this method.
    ''' </summary>
    Private Function PedidoDelete() As Boolean
        PedidoDelete = False

        Try
            If itemNovo Then
                If UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, itemNumero, "ERRO NO FECHAMENTO DO PEDIDO", UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, Now(), UsarCLS.ConfigDataCaixa, True, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, True) Then
                    ' The message appears as soon as the cancellation succeeds, even if a later
                    ' step then fails.
                    MsgBox("O pedido " & UsarCLS.CupomEntrega & " foi cancelado, avise o ponto de produção caso o impresso já tenha sido enviado !", vbExclamation + vbOKOnly, "ECF")
                Else
                    PedidoDelete = False
                    GoTo Final
                End If

                ' The delivery order is closed with every text field empty and every flag False.
                If Not UsarCLS.FechaPedidoDelivery(UsarCLS.ConexaoDados, itemNumero, "", False, "", "", "", "", "", "", "", "", "", "", "", False, False, "", "") Then
                    PedidoDelete = False
                    GoTo Final
                End If

                If Not UsarCLS.EntregaDeletePagamento(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, False) Then
                    PedidoDelete = False
                    GoTo Final
                End If

                ' itemNumero is joined directly into the following SQL text, so the chain stops
                ' here unless it is numeric.
                If Not IsNumeric(itemNumero) Then
                    PedidoDelete = False
                    GoTo Final
                End If

                ' Clears Encerrado and Impresso on the order's movement rows, then Encerrado on
                ' its special sales, keyed by Mesa.
                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Movimentação] SET [Encerrado] = 0, [Impresso] = 0 WHERE [Mesa] = " & itemNumero, False) Then
                    PedidoDelete = False
                    GoTo Final
                End If

                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Vendas Especiais] SET [Encerrado] = 0 WHERE [Mesa] = " & itemNumero, False) Then
                    PedidoDelete = False
                    GoTo Final
                End If
                PedidoDelete = True
            End If

Final:
        Catch ex As Exception
            ' Errors are only shown, and the function still returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuNPedidoCentral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNPedidoCentral.Click
        Try
            AnalisaF2()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub AnalisaF2()
        Try
            ' Acts only when central delivery is enabled and this station is not the central one;
            ' in any other case nothing happens and focus is left alone.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado And Not UsarCLS.Config_Entrega_Central_de_Entrega_Central Then
                If Not ValidaEmDigitacao(False) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                Else
                    ' Puts the input into Pedido Central mode, and LimpaeFoco then receives True
                    ' here, unlike on the failure path.
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Pedido Central", 8, "")
                    LimpaeFoco(txtInputDado, True)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoLicenca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoLicenca.Click
        Try
            TelaLicenca()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoSobre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoSobre.Click
        Try
            TelaSobre()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuFiscalPAFECF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalPAFECF.Click
        Try
            ' This handler passes True to ValidaEmDigitacao, while the other menu handlers pass
            ' False.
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
    ''' Builds the opening text for the ECF. Models whose name contains BEMATECH, in any case, get a
    ''' space and a new line first, so the phone is trimmed and appended after that prefix, for
    ''' example a space, a line break, then the trimmed phone after the label. On an exception the
    ''' text built so far is returned.
    ''' </summary>
    Private Function TextoAbreECF() As String
        TextoAbreECF = Nullo
        Try
            If InStr(UCase(UsarCLS.Config_Perifericos_Modelo_ECF), "BEMATECH") <> 0 Then
                TextoAbreECF &= Space(1) & vbNewLine
            End If

            TextoAbreECF &= "Abertura de Entrega: " & Trim(txtTelefone.Text)
        Catch ex As Exception
            Exit Function
        End Try
    End Function

    Private Sub PbMenuRetiradaCaixa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuRetiradaCaixa.Click
        Try
            CaixaRemove()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and TelaCaixaRemove reports success; Finally resets
    ''' the input in every case.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        CaixaRemove = False

        Try
            If Not ValidaEmDigitacao(False) Then
                CaixaRemove = False
                GoTo Final
            End If

            If Not TelaCaixaRemove() Then
                CaixaRemove = False
                GoTo Final
            End If
            CaixaRemove = True

Final:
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
            End If

            TelaVisualizaProdutoHora(True)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioTabelaProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTabelaProduto.Click
        Try
            RelatorioTabelaProduto(txtInputDado, False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub pwbMenuStatusCaptura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pwbMenuStatusCaptura.Click
        Try
            StatusCapturaCE(True)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the alert state is refreshed
        ' whenever the user returns.
        frmAlerta()
    End Sub

    Private Sub frmAlerta()
        ' Without an ECF the alert is shown when TemBNF is True; with an ECF it is shown when
        ' ECF_OK is False.
        If Not UsarCLS.UsandoECF Then
            If TemBNF() Then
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

    Private Sub txtObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObs.KeyDown
        ' Enter in the observation box moves focus to the main input, and Handled stays False so
        ' normal key processing continues.
        If e.KeyCode = Keys.Enter Then
            txtInputDado.Focus()
            e.Handled = False
        End If
    End Sub
End Class

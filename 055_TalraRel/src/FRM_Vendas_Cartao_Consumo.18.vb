' Handles the menu buttons of a sales or consumption form. Most handlers first call
' ValidaEmDigitacao as a gate, then open a dialog or report, and finally call LimpaeFoco to return
' txtInputDado to its reset state. The helper functions keep a Retorno flag and jump to a Final
' label, so they report True only when every step succeeded. Some handlers show exception messages
' and others swallow them silently. Each time the form is activated, the alert indicator is
' refreshed, based on whether the ECF is in use.
Imports System.Windows.Forms
Imports Controles
Imports System.Drawing
Imports System.Drawing.Color
Imports DevExpress.XtraGrid.Views.Grid
Imports Pelvatra.PowerTouch
Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    Private Sub PbMenuExibeProdutoAgrupado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExibeProdutoAgrupado.Click
        Try
            ' Acts only while PBOperacoes shows "Código". In any other mode the click does
            ' nothing.
            If PBOperacoes.Text = "Código" Then
                ' Both outcomes call the same LimpaeFoco, so the dialog's result only decides
                ' whether the second call is reached.
                If Not TelaProdutoAgrupado(txtMesa.Text, txtSubtotal.Text, txtServico.Text, txtTotal.Text) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                LimpaeFoco(txtInputDado, False)
            End If

        Catch ex As Exception
            ' On an exception the message is shown and input focus is still restored.
            MsgBox(ex.Message)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoGeral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoGeral.Click
        Try
            ' The Boolean result is discarded, and exceptions are swallowed without any message.
            Call BotaoDeConfiguracao()
        Catch ex As Exception
        End Try
    End Sub

    Private Function BotaoDeConfiguracao() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Refuses to open the configuration dialog while the input check fails, and returns
            ' False.
            If Not ValidaEmDigitacao(False) Then
                Retorno = False
                GoTo Final
            End If

            If Not TelaConfiguracoesGeral() Then
                Retorno = False
                GoTo Final
            End If

            ' Settings are reloaded only after the dialog reports success. A failed reload falls
            ' through to the warning and leaves Retorno False.
            If PageLoad() Then
                Retorno = True
                GoTo Final
            End If

            MsgBox("Erro ao recarregar as configurações !", MsgBoxStyle.Exclamation, "Mister")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Leaving the Try block with GoTo still runs this Finally, so LimpaeFoco runs on every
            ' path, including the early exits.
            Call LimpaeFoco(txtInputDado, False)
        End Try
Final:
        Return Retorno
    End Function

    Private Sub PbMenuConfiguracaoBNFNumero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFNumero.Click
        Try
            TelaAjustaNumeroBNF()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoBNFDesbloqueio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoBNFDesbloqueio.Click
        Try
            Call DesbloqueiaNumeroBNF(True)
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when NumeroCancelaConta succeeds and the mode is not "Cartão". For
    ''' example, success in "Código" mode returns True without calling FrmErase. A failed
    ''' cancellation, or "Cartão" mode, calls FrmErase and returns False.
    ''' </summary>
    Private Function deleteConta() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' The current time is passed as text via CStr(Now), so its format follows the current
            ' culture settings.
            If Not UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtMesa.Text, "ERRO NO FECHAMENTO DE CONTA", UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, CStr(Now), UsarCLS.ConfigDataCaixa, True, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, True) Then
                Call FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                GoTo Final
            End If
            If PBOperacoes.Text = "Cartão" Then
                Call FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                GoTo Final
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Final:
        Return Retorno
    End Function

    Private Sub PbMenuConfiguracaoLicenca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoLicenca.Click
        Try
            Call TelaLicenca()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuConfiguracaoSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracaoSobre.Click
        Try
            Call TelaSobre()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFiscalPAFECF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalPAFECF.Click
        Try
            If Not ValidaEmDigitacao(True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Call TelaPAFECF()
            Call LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalLeituraX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLeituraX.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            RelatorioLeituraX(txtInputDado)
            Call LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function TextoAbreECF() As String
        ' Builds the opening text from Nullo. The Try block means an exception returns whatever
        ' text was built so far.
        TextoAbreECF = Nullo
        Try
            ' UCase makes the model match case-insensitive. When it matches, a space and a line
            ' break are added before the caption.
            If InStr(UCase(UsarCLS.Config_Perifericos_Modelo_ECF), "BEMATECH") Then
                TextoAbreECF = TextoAbreECF & Space(1) & vbCrLf
            End If
            ' Trim removes padding, so a txtMesa value of " 12 " yields "Abertura de " plus
            ' FrmVenda plus ": 12".
            TextoAbreECF = TextoAbreECF & "Abertura de " & UsarCLS.FrmVenda & ": " & Trim(txtMesa.Text)
        Catch ex As Exception
        End Try
    End Function

    Private Sub PbMenuRetiradaCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRetiradaCaixa.Click
        Try
            ' The result is ignored. Errors are already reported inside CaixaRemove.
            Call CaixaRemove()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CaixaRemove() As Boolean
        Dim Retorno As Boolean = False
        Try
            If Not ValidaEmDigitacao(False) Then
                Retorno = False
                GoTo Final
            End If

            If Not TelaCaixaRemove() Then
                Retorno = False
                GoTo Final
            End If
            Retorno = True
' The label sits inside the Try, so the jumps skip setting Retorno to True but still pass through
' the Finally.
Final:
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Call LimpaeFoco(txtInputDado, False)
        End Try
        Return Retorno
    End Function

    Private Sub PbMenuVisualiza_Produtos_Vendidos_Hora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Produtos_Vendidos_Hora.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            Call TelaVisualizaProdutoHora(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioTabelaProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTabelaProduto.Click
        Try
            Call RelatorioTabelaProduto(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuLiquidaPontoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLiquidaPontoCliente.Click
        Try
            ' Input is disabled before the customer check. The Finally's LimpaeFoco call runs even
            ' on the early Exit Sub.
            txtInputDado.Enabled = False
            ' With no stored customer code there is nothing to settle, so the handler leaves at
            ' once.
            If SeVazio(ArmazenaCodigoCliente) Then
                Exit Sub
            End If
            Call VerificaLiquidaPonto(UsarCLS.ConexaoDados, ArmazenaCodigoCliente, ArmazenaLojaCliente, False)
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Call LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PBExibicao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBExibicao.TextChanged
        ' Keeps the second display label identical to the first on every change.
        PBExibicao2.Text = PBExibicao.Text
    End Sub

    Private Sub FRM_Vendas_Cartao_Consumo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Re-evaluated on each activation, so the alert reflects state changed in other windows.
        Call frmAlerta()
    End Sub

    Private Sub frmAlerta()
        ' Without the ECF, the alert is shown when TemBNF is True. With the ECF, it is shown when
        ' ECF_OK is False.
        If UsarCLS.UsandoECF = False Then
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

End Class

' Handles the delivery sales form's menu actions: fiscal printer (ECF) operations such as Z
' reduction, type 60 and summary-map reports, Sintegra, configuration and BNF screens, cash
' withdrawal, central-order entry, order cancellation and the alert label. Most handlers first
' call ValidaEmDigitacao(False, False) and stop when it returns False. They then call a UsarECF
' routine or a helper screen, and finish with LimpaeFoco(txtInputDado, ...) to return focus to the
' input box. State is shared through the global Config, ComCLS and UsarECF objects, and
' PedidoDelete also reads itemNovo and itemNumero. Exceptions are shown in a message box, logged,
' or silently swallowed, depending on the handler.
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports DevExpress.XtraEditors
Imports System.Threading.Tasks.Task
Imports ClassesMisterChefNet.ClasseVenda
Imports Controles.FuncoesGlobaisControles
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports TaldaviaMisterChef
Imports SegurancaMisterChef
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm


#Region "[VARIÁVEIS]"
    '************************************************************************************************************
    '                        INICIALIZAÇÃO DAS VARIÁVEIS LOCAIS DE CADA PEDIDO
    '************************************************************************************************************
#End Region


    ''' <summary>
    ''' Runs the Z reduction behind a chain of guards: input validation, rejection of the G-ECF
    ''' model, rejection when no ECF is in use, then two confirmations. Only after all of them does
    ''' it call EmiteValidaZ. On success the form is closed with CloseFRM(True).
    ''' </summary>
    Private Sub ReducaoZ()
        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' This model check runs before the UsandoECF check, so with the G-ECF model the "not
            ' permitted" message appears even when no ECF is in use.
            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                MsgBox("Função não permitida com o G-ECF ativo!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If ComCLS.UsandoECF = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            '' 07-jan-14 MOSTRA AVISO ANTES DE REDUÇÃO Z
            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' Both confirmations use DefaultButton2, so No is preselected and pressing Enter by
            ' reflex aborts without touching the printer.
            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' All printer, store, terminal, cashier and movement-date settings are passed
            ' positionally from Config, so the argument order must match EmiteValidaZ exactly. A
            ' True result ends the routine right after closing the form, so nothing else runs
            ' against it.
            If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, CHora2(Now), Config.ConexaoDados, Config.ConsultaNomePC, ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) = True Then
                CloseFRM(True)
                Exit Sub
            Else
                ' A failed call whose RetornoErro reads "SEM ERRO" (compared case-insensitively
                ' through UCase) only resets focus with no message. Any other text shows the error
                ' box.
                If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                    LimpaeFoco(txtInputDado, False)
                Else
                    MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, Config.paf_nome)
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Generates the type 60 master file from the ECF, identified by model, serial, the comTempECF
    ''' value and the state. Focus is reset only on the success path; the failure path shows its
    ''' message and exits directly.
    ''' </summary>
    Private Sub btnMenuFiscalRelatorioTipo60Mestre_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuFiscalRelatorioTipo60Mestre.ItemClick

        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ''*********************************************************
            ''Filtra pela serial do ECF
            ''*********************************************************

            If UsarECF.Relatorio60MECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) = False Then
                MsgBox("Erro ao gerar relatório tipo 60 mestre !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            Else
                MsgBox("Arquivo tipo 60 mestre gerado !", MsgBoxStyle.Information, "ECF")
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Analytic counterpart of the type 60 master handler, with the same flow and arguments but a
    ''' call to Relatorio60AECF.
    ''' </summary>
    Private Sub btnMenuFiscalRelatorioTipo60Analitico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuFiscalRelatorioTipo60Analitico.ItemClick

        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ''*********************************************************
            ''Filtra pela serial do ECF
            ''*********************************************************

            If UsarECF.Relatorio60AECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) = False Then
                MsgBox("Erro ao gerar relatório tipo 60 analítico !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            Else
                MsgBox("Arquivo tipo 60 analítico gerado !", MsgBoxStyle.Information, "ECF")
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Emits the summary map. Unlike the type 60 handlers, success gives no confirmation message
    ''' and only resets focus, while failure shows the error box without resetting focus.
    ''' </summary>
    Private Sub btnMenuFiscalRelatorioMapaResumo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuFiscalRelatorioMapaResumo.ItemClick

        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If UsarECF.MapaResumoECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) = True Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                MsgBox("Erro ao emitir o mapa resumo !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Sintegra generator screen, passing Config.TemWEB. Any exception is swallowed with
    ''' no message.
    ''' </summary>
    Private Sub btnMenuFiscalRelatorioSintegra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuFiscalRelatorioSintegra.ItemClick

        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaGeradorSintegra(True, Config.TemWEB)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Clears the pending TEF type and operation by setting both back to Nullo.
    ''' </summary>
    Private Sub LimpaTxtTEF()
        Try
            TipoTEF = Nullo
            TipoOperacaoTEF = Nullo
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resizes the display label font on every text change, based on form width (threshold 850) and
    ''' text length (threshold 20). For example, a width of 900 with 25 characters gives Arial 15
    ''' bold, and a width of 800 with 10 characters also gives 15. Longer text steps down one size:
    ''' 20 to 15 on wide forms, 15 to 11 on narrow ones.
    ''' </summary>
    Private Sub lblExibicao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblExibicao.TextChanged
        Try
            If Me.Width > 850 Then
                If lblExibicao.Text.Length > 20 Then
                    lblExibicao.Font = New Font("Arial", 15, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Else
                    lblExibicao.Font = New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                End If
            Else
                If lblExibicao.Text.Length > 20 Then
                    lblExibicao.Font = New Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Else
                    lblExibicao.Font = New Font("Arial", 15, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                End If
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Delegates to BotaoDeConfiguracao and ignores its Boolean result.
    ''' </summary>
    Private Sub btnMenuConfiguracaoGeral_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuConfiguracaoGeral.ItemClick

        Try
            BotaoDeConfiguracao()
        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the configuration screen returns True and FrmLoad(False) then reloads
    ''' the form successfully. Every early Exit Function yields False. The Finally block resets
    ''' focus on every path, including those exits and the exception path.
    ''' </summary>
    Private Function BotaoDeConfiguracao() As Boolean
        Dim Retorno As Boolean = False

        Try
            If ValidaEmDigitacao(False, False) = False Then
                Retorno = False
                Exit Function
            End If

            If TelaConfiguracoesGeral() = False Then
                Retorno = False
                Exit Function
            Else
                If FrmLoad(False) = True Then
                    Retorno = True
                    Return Retorno
                Else
                    MsgBox("Erro ao recarregar as configurações !", MsgBoxStyle.Exclamation, "Mister")
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ' Errors are both shown to the user and recorded through MontaInsertErro.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Exit Function
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Opens the BNF number adjustment screen; focus is reset in Finally whether or not it throws.
    ''' </summary>
    Private Sub btnMenuConfiguracaoBNFNumero_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuConfiguracaoBNFNumero.ItemClick
        Try
            TelaAjustaNumeroBNF()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the BNF number; as with the adjustment handler, focus is reset in Finally on every
    ''' path.
    ''' </summary>
    Private Sub btnMenuConfiguracaoBNFDesbloqueio_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuConfiguracaoBNFDesbloqueio.ItemClick
        Try
            DesbloqueiaNumeroBNF(True)
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a newly created delivery order, and acts only when itemNovo is True; otherwise it
    ''' returns False. The steps run in order: cancel the account, close the delivery order with
    ''' blank data, delete the payments for ComCLS.CupomEntrega, then set Encerrado back to 0 in
    ''' Movimentação and Vendas Especiais for Mesa = itemNumero. The first failing step returns
    ''' False, and the steps already done are not undone here.
    ''' </summary>
    Private Function PedidoDelete() As Boolean
        Dim Retorno As Boolean = False
        Try
            If itemNovo = True Then
                If ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, itemNumero, "ERRO NO FECHAMENTO DO PEDIDO", Config.ConfigUsuarioNome, ConfigLoja, Now, Config.ConfigDataCaixa, True, Config.CaixaNumero, ComCLS.FrmVenda, True, Nothing, "", "") = True Then
                    ' The warning tells the operator to alert the production point, because a
                    ' printed ticket may already have been sent there.
                    MsgBox("O pedido " & ComCLS.CupomEntrega & " foi cancelado, avise o ponto de produção caso o impresso já tenha sido enviado !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    Retorno = False
                    Exit Function
                End If
                'fecha o pedido com os dados do fechamento
                If ComCLS.FechaPedidoDelivery(Config.ConexaoDados, itemNumero, "", False, "", "", "", "", "", "", "", "", "", "", "", False, False, "", "", False) = False Then
                    Retorno = False
                    Exit Function
                End If
                If ComCLS.EntregaDeletePagamento(Config.ConexaoDados, ComCLS.CupomEntrega, False) = False Then
                    Retorno = False
                    Exit Function
                End If
                ' itemNumero is concatenated unquoted into the two WHERE clauses below, so it must
                ' be numeric for the SQL to form a valid number literal.
                If IsNumeric(itemNumero) = False Then Retorno = False : Exit Function
                ' Besides reopening the rows, this also clears Impresso in Movimentação; the
                ' Vendas Especiais update only resets Encerrado.
                If QueryExecuteBD(Config.ConexaoDados, "UPDATE [Movimentação] SET [Encerrado] = 0, [Impresso] = 0 WHERE [Mesa] = " & itemNumero, False, True, False) = False Then Retorno = False : Exit Function
                If QueryExecuteBD(Config.ConexaoDados, "UPDATE [Vendas Especiais] SET [Encerrado] = 0 WHERE [Mesa] = " & itemNumero, False, True, False) = False Then Retorno = False : Exit Function
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    Private Sub btnMenuNPedidoCentral_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuNPedidoCentral.ItemClick

        Try
            AnalisaF2()
        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Acts only when central delivery is enabled and this terminal is not the central one. After
    ''' validation, it switches the input box into "Pedido Central" entry mode and keeps focus
    ''' there. In every other configuration it does nothing.
    ''' </summary>
    Private Sub AnalisaF2()
        Try
            If Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = False Then
                If ValidaEmDigitacao(False, False) = False Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                'Paralela
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Pedido Central", 8, "", False)
                LimpaeFoco(txtInputDado, True)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuConfiguracaoLicenca_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuConfiguracaoLicenca.ItemClick

        Try
            TelaLicenca()
        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub btnMenuConfiguracaoSobre_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuConfiguracaoSobre.ItemClick

        Try
            TelaSobre()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the ECF opening text, "Abertura de Entrega: " followed by the trimmed phone number.
    ''' For example, a phone of "  5550100 " becomes "Abertura de Entrega: 5550100". For any model
    ''' whose name contains BEMATECH (case-insensitive), a space and CRLF are added first, so the
    ''' label starts on a new line.
    ''' </summary>
    Private Function TextoAbreECF() As String
        Dim TextoCupom As String = Nullo
        Try
            If InStr(UCase(Config.Config_Perifericos_Modelo_ECF), "BEMATECH") Then TextoCupom = TextoCupom & Space(1) & vbCrLf
            TextoCupom = TextoCupom & "Abertura de Entrega: " & Trim(txtTelefone.Text)
        Catch ex As Exception

        End Try
        Return TextoCupom
    End Function

    ''' <summary>
    ''' Cash withdrawal is refused in contingency mode. In MisterSuit mode it is also refused when
    ''' ValidaLigadoECF reports the printer as not on, which shows the same message. Only then does
    ''' CaixaRemove run.
    ''' </summary>
    Private Sub btnMenuRetiradaCaixa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuRetiradaCaixa.ItemClick

        Try
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", _
                    MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If Config.MODO_SISTEMA = ModoSistema.MisterSuit Then
                If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) = False Then
                    MsgBox("Operação não disponível para o modo emergencial!", _
                        MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If
            CaixaRemove()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when input validation and the withdrawal screen both succeed. Focus is
    ''' reset in Finally on every outcome.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        Dim Retorno As Boolean = False
        Try
            If ValidaEmDigitacao(False, False) = False Then Retorno = False : Exit Function
            If TelaCaixaRemove() = False Then Retorno = False : Exit Function
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Opens the products-sold-per-hour view after the usual validation.
    ''' </summary>
    Private Sub btnMenuVisualiza_Produtos_Vendidos_Hora_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuVisualiza_Produtos_Vendidos_Hora.ItemClick

        Try
            If ValidaEmDigitacao(False, False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaVisualizaProdutoHora(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the capture status screen; exceptions are swallowed.
    ''' </summary>
    Private Sub btnMenuStatusCaptura_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuStatusCaptura.ItemClick

        Try
            StatusCapturaCE(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-evaluates the alert label each time the form is activated, so status changes made in
    ''' other screens show up on return.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmAlerta()
    End Sub

    ''' <summary>
    ''' Without an ECF, the alert is hidden and then shown only for NF-e-emitting terminals that are
    ''' not launch-only and not in MisterSuitPersonal or MCLight mode, when the store's NFe row has
    ''' Homologacao set. With an ECF, the label is hidden when ECF_OK is True, shown when getPed()
    ''' returns False, and otherwise left as it was.
    ''' </summary>
    Private Sub frmAlerta()
        Try
            If ComCLS.UsandoECF = False Then
                lblAlerta.Visible = False
                If ComCLS.nfe_Emite = True And Licenca_Terminal_Lancamento = False And Config.MODO_SISTEMA <> ModoSistema.MisterSuitPersonal And Config.MODO_SISTEMA <> ModoSistema.MCLight Then

                    ' AndAlso skips the query when ConfigLoja is not numeric, since the store
                    ' number is concatenated unquoted into the SQL.
                    If IsNumeric(ConfigLoja) = True AndAlso ComCLS.ProcuraCampoBD("Homologacao", "", ConexaoFuncoesDados, "SELECT Homologacao FROM NFe WHERE [Loja] = " & ConfigLoja, False) = True Then
                        ' The empty-result check comes first, so a missing value is never compared
                        ' as a Boolean.
                        If ComCLS.Retorno1 <> "" Then
                            If ComCLS.Retorno1 = True Then
                                lblAlerta.Visible = True
                                lblAlerta.Text = "Nota fiscal eletrônica em modo de Homologação."
                            End If
                        End If
                    End If
                End If
            Else
                If ECF_OK = True Then
                    lblAlerta.Visible = False
                Else
                    If getPed() = False Then
                        lblAlerta.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the observation box moves focus back to the main input. Handled stays False so the
    ''' key is still processed normally, and other keys are left untouched.
    ''' </summary>
    Private Sub txtObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObs.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInputDado.Focus()
            e.Handled = False
            Exit Sub
        End If
    End Sub
End Class

' The code handles menu actions on a card-consumption sales form. One helper sends product lines
' to the customer pole display, and the rest cancel a split bill, check a card's balance and run
' fiscal-printer routines such as the Z reduction. Most handlers first call
' ValidaEmDigitacao(False) and stop when it returns False. They then open another screen or call
' into ComCLS or UsarECF, and finish by handing focus back to txtInputDado through LimpaeFoco. Two
' of the routines turn off their own menu shortcut while they run and restore it in a Finally
' block, so the key is back on every exit path.
Imports DevExpress.XtraBars
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports EmissorEletronico
Imports ClassesDraveDex.Cadastros
Imports Util.Conversoes
Imports Util
Imports RenbeTia
Imports ClassesDraveDex.Cadastros.Produtos
Imports ClassesDraveDex
Imports GalreVia

Partial Public Class FRM_Vendas_Cartao_Consumo
    'Variaveis Privadas  
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Subs e Funções "

    ''' <summary>
    ''' Builds the two lines sent to the customer display. The first is the product text cut to its
    ''' first 20 characters in a 20-wide field. The second joins the quantity (three decimals plus "
    ''' x ") in a 10-wide field with the price (two decimals) in another 10-wide field. FormatNumber
    ''' follows the current culture, so the decimal separator depends on the machine's settings.
    ''' </summary>
    Private Sub PreparaDisplay(ByVal Produto As String, ByVal Preco As String, ByVal Quantidade As String)
        Try
            Dim Linha1 As String = Nullo , Linha2 As String = Nullo

            ' Every display model named here builds exactly the same text. A model that is not
            ' listed leaves both lines at their starting value, and the check below then decides
            ' whether anything is sent.
            Select Case UCase(ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"
                    Linha1 = crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "GERTEC", "GERTEC USB"
                    Linha1 = crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "ELO", "LOGIC CONTROLS"
                    Linha1 = crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    Linha1 = crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    Linha2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
            End Select

            ' The display is only called when at least one line has text, so an unrecognised model
            ' sends nothing.
            If Linha1 <> "" Or Linha2 <> "" Then
                CustomerDisplay.EnviaDisplayCliente(Linha1, Linha2)
            End If

        Catch ex As Exception
            ' KeyBloqueado(False) runs before the exception text is shown.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Street/CEP registration opens only after ValidaEmDigitacao(False) passes. Both branches
    ''' clear txtInputDado and return focus to it.
    ''' </summary>
    Private Sub btnMenuCadastro_Ruas_CEP_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Ruas_CEP.ItemClick
        Try
            If ValidaEmDigitacao(False) Then
                TelaCadastroRuasCEP(True, False, False)
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)
        Catch exc As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelaDivideCupom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaDivideCupom.ItemClick
        Try
            CancelaDivideCupom()
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a split bill for the table or card number typed in txtInputDado; whether it is a
    ''' table or a card depends on ComCLS.FrmVenda. It returns True after a successful cancel and
    ''' also when the user answers No to the confirmation. Every other path uses Exit Function or
    ''' the Catch block and returns the default False, because the local Retorno is never assigned
    ''' or returned.
    ''' </summary>
    Private Function CancelaDivideCupom() As Boolean
        Dim Retorno As Boolean = False

        Try
            ' Clearing the Ctrl+D shortcut stops the routine from being started again while its
            ' dialogs are open. The Finally block puts Ctrl+D back even after the early Return
            ' statements.
            btnMenuCancelaDivideCupom.ShortCut = Shortcut.None
            txtInputDado.Enabled = False

            If Not ValidaEmDigitacao(False) Then
                Return False
            Else
                ' CDbl2 giving 0 is taken to mean no number was typed. The warning text then names
                ' either a table or a card, according to the sale mode.
                If CDbl2(txtInputDado.Text) = 0 Then
                    If ComCLS.FrmVenda = "Mesa" Then
                        MontaMsgBox("Informe o número da mesa !", 2, paf_nome)
                        Exit Function
                    Else
                        MontaMsgBox("Informe o número do cartão !", 2, paf_nome)
                        Exit Function
                    End If

                Else
                    ' The typed text is turned into a whole number before being placed in the
                    ' query, so "15" gives WHERE MESA = 15. CLng rounds, so "12.7" would look up
                    ' table 13.
                    If Not ComCLS.ProcuraCampoBD1("Mesa", config.ConexaoDados, "SELECT * FROM [DIVIDE CUPOM] WHERE MESA = " & CLng(CDbl2(txtInputDado.Text)), False, True) Then
                        MontaMsgBox("Erro ao procurar divisão de cupom!", 3, paf_nome)
                        Exit Function
                    Else
                        ' An empty ComCLS.Retorno1 after a successful lookup is treated as "no
                        ' split found for this number".
                        If ComCLS.Retorno1 = "" Then
                            If ComCLS.FrmVenda = "Mesa" Then
                                MontaMsgBox("A conta desta mesa não foi dividida !", 2, paf_nome)
                                Exit Function
                            Else
                                MontaMsgBox("A conta deste cartão não foi dividida !", 2, paf_nome)
                                Exit Function
                            End If

                        Else
                            ' A result of 7 is the same value as MsgBoxResult.No. Declining
                            ' returns True without cancelling anything.
                            If MontaMsgBox("Tem certeza que deseja cancelar a divisão de cupons ?", 5, paf_nome) = 7 Then Return True

                            ' The raw text is passed here, not the rounded whole number used for
                            ' the lookup above.
                            If Not ComCLS.CancelaDivideCupomGeral(config.ConexaoDados, txtInputDado.Text) Then
                                MontaMsgBox("Erro ao cancelar divisão de cupons!", 3, paf_nome)
                                Exit Function
                            Else
                                ' When Licenca_TEF is set, the success message also tells the user
                                ' that any card (TEF) transaction must be reversed in the
                                ' management software, because this routine does not reverse it.
                                If Licenca_TEF Then
                                    MsgBox("A divisão de cupons foi cancelada com sucesso!" & vbCr & "Caso alguma transação de TEF tenha sido efetuada cancele-a pelo software gerencial !", 64, paf_nome)
                                Else
                                    MsgBox("A divisão de cupons foi cancelada com sucesso !", 64, paf_nome)
                                End If
                                Return True
                            End If

                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' The exception is written to the error log and the function returns False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        Finally
            LimpaeFoco(txtInputDado, False)
            btnMenuCancelaDivideCupom.ShortCut = Shortcut.CtrlD
        End Try
    End Function

    Private Sub btnMenuConsultaCredito_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaCredito.ItemClick
        Try
            ConsultaCreditoCartao()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConsultaCreditoCartao()
        Try
            BloqueiaMenu(btnMenuConsultaCredito)

            txtInputDado.Enabled = False

            If txtMesa.Text = "" Then
                MsgBox("Escolha um cartão para consultar o saldo !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If

            ' The call receives 0 together with the current client code and store and the service
            ' and fraction-pricing settings. This routine only shows a message when the call
            ' returns False; nothing is shown here on success.
            If Not ComCLS.ConsultaSaldoDisponivel(txtMesa.Text, 0, ArmazenaCodigoCliente, ArmazenaLojaCliente, True, False, True, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) Then
                MsgBox("Erro ao consultar saldo !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(btnMenuConsultaCredito, Shortcut.CtrlI)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuReimprimeFechamentos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReimprimeFechamentos.ItemClick
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When validation fails, focus goes back to the input box without clearing it. This differs
    ''' from most other handlers, which call LimpaeFoco.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuVisualizaResumo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaResumo.ItemClick
        Try
            TelaVisualizaResumo(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuControle_Tablita_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuControle_Tablita.ItemClick
        Try
            TelaControleTablita(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuVisualizaMesaGeral_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaMesaGeral.ItemClick
        Try
            If Not (ValidaEmDigitacao(False)) Then Exit Sub

            ' ComCLS.FrmVenda is passed on so the general view matches the current sale mode
            ' (table or card).
            TelaVisualizaMesaGeral(True, ComCLS.FrmVenda)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFiscalReducaoZ_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalReducaoZ.ItemClick
        Try
            ReducaoZ()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the guards in this order: input validation, refusal when the printer model is "G-ECF",
    ''' refusal when ComCLS.UsandoECF is False, then two confirmations. Both confirmations default
    ''' to No through DefaultButton2. Next comes the optional reclassification invoice, then the Z
    ''' reduction itself.
    ''' </summary>
    Private Sub ReducaoZ()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                MsgBox("Função não permitida com o G-ECF ativo!", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If ComCLS.UsandoECF = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' The reclassification invoice is produced before the Z reduction. If it fails, a
            ' warning is shown and the reduction still goes ahead.
            If config.Config_Caixa_Gera_NFe_Reclassificacao_Prod Then
                Dim ProcPAF As New ProcPAF.claProcessosPAF()
                ProcPAF.ComCLS = ComCLS

                If Not ProcPAF.GeraNfeReclassificacaoProd() Then
                    MsgBox("Erro ao gerar Nota Fiscal de Reclassificação de Mercadoria", MsgBoxStyle.Exclamation, paf_nome)
                End If
            End If


            ' Receives the current time from CHora2(Now) along with printer, store, terminal, till
            ' and user settings. When it returns True, the form closes through CloseFRM(True).
            If UsarECF.EmiteValidaZ(config.Config_Perifericos_Modelo_ECF, config.ConfigEstado, CHora2(Now), _
                                 config.ConexaoDados, config.ConsultaNomePC, _
                                 ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, config.ConfigUsuarioNome, False, False) Then
                CloseFRM(True)
                Exit Sub
            End If

            ' When the call returns False but UsarECF.RetornoErro reads "SEM ERRO" (compared in
            ' upper case), the routine returns without an error message. Any other text is
            ' reported as a failed Z reduction.
            If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, paf_nome)
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioTipo60Mestre_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioTipo60Mestre.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' Focus is reset only after the master type 60 file is created; on failure only
                ' the error message appears.
                If Not UsarECF.Relatorio60MECF(Config.Config_Perifericos_Modelo_ECF, config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, config.ConfigEstado) Then
                    MsgBox("Erro ao gerar relatório tipo 60 mestre !", MsgBoxStyle.Critical, "ECF")
                Else
                    MsgBox("Arquivo tipo 60 mestre gerado !", MsgBoxStyle.Information, "ECF")
                    LimpaeFoco(txtInputDado, False)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioTipo60Analitico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioTipo60Analitico.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' Same flow as the master report. Focus is reset only when the analytic file is
                ' created.
                If Not UsarECF.Relatorio60AECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, config.ConfigEstado) Then
                    MsgBox("Erro ao gerar relatório tipo 60 analítico !", MsgBoxStyle.Critical, "ECF")
                Else
                    MsgBox("Arquivo tipo 60 analítico gerado !", MsgBoxStyle.Information, "ECF")
                    LimpaeFoco(txtInputDado, False)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioMapaResumo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioMapaResumo.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' On success the input box is cleared and refocused; on failure only the error message
            ' appears.
            If UsarECF.MapaResumoECF(Config.Config_Perifericos_Modelo_ECF, config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, config.ConfigEstado) Then
                LimpaeFoco(txtInputDado, False)
            Else
                MsgBox("Erro ao emitir o mapa resumo !", MsgBoxStyle.Critical, "ECF")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioSintegra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioSintegra.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                ' The Sintegra generator opens only after validation passes, and focus returns to
                ' the input box once that call comes back.
                TelaGeradorSintegra(True, False)
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This handler calls ResumoMovimentoECF directly, without running ValidaEmDigitacao first as
    ''' most other menu handlers do.
    ''' </summary>
    Private Sub btnMenuResumo_Movimento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuResumo_Movimento.ItemClick
        Try
            ResumoMovimentoECF()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class

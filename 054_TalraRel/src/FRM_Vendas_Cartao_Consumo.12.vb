' Handles reopening a closed Mesa or Cartão account and receiving payment, as part of the
' FRM_Vendas_Cartao_Consumo form. CancelaContaFechada runs with StopOperating set. It needs a
' number in txtInputDado and a Mesa or Cartão operation. When ComCLS.UsandoECF and the ECF
' restaurant and special-regime settings all hold, it cancels the ECF coupon before calling
' CarregaCompleto. The receipt click calls ContaRecebimento only in certain operation modes.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function CancelaContaFechada() As Boolean

        CancelaContaFechada = False
        ' Finally resets this on every exit, including GoTo Finaliza and exceptions.
        StopOperating = True

        Try
            ' The shortcut is cleared while this runs and set to Ctrl+U again in Finally.
            btnMenuReaberturaConta.ShortCut = Shortcut.None
            txtInputDado.Enabled = False

            If txtInputDado.Text = "" Then
                CancelaContaFechada = False
            ElseIf lblOperacoes.Text <> "Mesa" And lblOperacoes.Text <> "Cartão" Then
                CancelaContaFechada = False
            Else
                If NumeroClosedOuGroup(True, False) Then
                    If ContaFechadaReabre(txtInputDado.Text) Then

                        '********** CANCELA CUPOM A VENDA NO ECF ************
                        If ComCLS.UsandoECF AndAlso (Config.Config_Perifericos_ECF_Restaurante And Config.Config_Vendas_Regime_Especial) Then


                            ' A failure here jumps to Finaliza, so the result stays False and the
                            ' account is not reloaded.
                            If Not UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, txtInputDado.Text, ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) Then
                                Call MontaMsgBox("Erro ao cancelar cupom no ECF !", 3, Config.paf_nome)
                                GoTo Finaliza
                            Else
                                ' CLng throws on non-numeric text, and the Catch below handles it.
                                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE Movimentação SET [Impresso Fiscal] = 0 WHERE Mesa = " & CLng(txtInputDado.Text), False) Then
                                    Call MontaMsgBox("Erro ao cancelar cupom no ECF !", 3, Config.paf_nome)
                                    GoTo Finaliza
                                End If
                            End If
                        End If

                        ' If the reload fails, FrmErase runs and the result stays False.
                        MesaFechada = False
                        Call FiguraStatusNumero("Aberta")
                        If Not CarregaCompleto(False, False, False) Then
                            Call FrmErase(txtInputDado.Text, Config.TerminalNumero)
                            GoTo Finaliza
                        End If
                        Application.DoEvents()
                        CancelaContaFechada = True
                    Else
                        Call FrmErase(txtInputDado.Text, Config.TerminalNumero)
                    End If
                Else
                    Call FrmErase(txtInputDado.Text, Config.TerminalNumero)
                End If
            End If
Finaliza:

        Catch exc As Exception
            Call ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(exc.Message)
        Finally
            StopOperating = False
            Call LimpaeFoco(txtInputDado, False)
            btnMenuReaberturaConta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Shortcut.CtrlU)
        End Try
    End Function

    Private Sub btnMenuRecebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRecebimento.ItemClick
        Try

            If CarregandoLista Then Exit Sub

            ' Or evaluates every operand. A card sale is accepted whatever the label when the
            ' receive-without-printing setting is on.
            If lblOperacoes.Text.ToUpper() = "CARTÃO" Or lblOperacoes.Text.ToUpper() = "MESA" Or (ComCLS.FrmVenda = "Cartão" And Config.Config_Conta_Receber_Sem_Imprimir_Produtos) Then

                Call ContaRecebimento(False, False)

            End If

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try

    End Sub
End Class

' Posts and reverses automatic administrative-fee payables, and handles the menu and combo events
' of the receivables calendar form. LancaContasPagar chains four FuncoesDados.ComCLS calls: insert
' the payable, record its payment, look up the account balance, and write the cash-book entry.
' Each step reads the previous result from ComCLS.Retorno1 and uses form-level fields such as the
' Armazena values, contador and ArmazenaControlesGerados. Exlui_Conta_a_Pagar undoes the same
' records in reverse order. Most menu handlers hand off to other form methods, while the
' direct-debit handlers first require ValidarLojaCentral and then refresh the grid through
' FiltraGrade.
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Imports ClassesDraveDex

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Posts the fee stored in the Armazena fields as a payable that is already paid, and returns
    ''' True only when insert, payment, balance lookup and cash-book entry all succeed. When
    ''' Multiplo is False, the result is shown at once. In a batch, each call adds a line to
    ''' ArmazenaControlesGerados and only the call with Ultimo set shows the collected list.
    ''' </summary>
    Private Function LancaContasPagar(ByVal Multiplo As Boolean, Optional ByVal Ultimo As Boolean = False) As Boolean
        ' Starts as False, so every early Return and every caught exception reports failure to the
        ' caller.
        LancaContasPagar = False
        Dim NControle As String

        ' The insert uses ArmazenaValorTaxa as the amount and ArmazenaDtVencimento as the due
        ' date, and passes ArmazenaControle as the link to the originating record. The history
        ' text is built from the cash date, closing and register, and the same text is repeated in
        ' the payment and cash-book steps.
        Try

            '##########################################################################################################
            'Grava Conta a pagar
            '##########################################################################################################
            If Not FuncoesDados.ComCLS.ContaPagarInsert(Configuracoes.Config.ConexaoDados, _
                                                        Configuracoes.Config.ConfigUsuarioNome, _
                                                        ArmazenaDtHoraAbertura, _
                                                        ArmazenaDtVencimento, _
                                                        ArmazenaPagamento, _
                                                        ArmazenaValorTaxa, _
                                                        ArmazenaNomeContaDeposito, _
                                                        "", _
                                                        False, _
                                                        "", _
                                                        ArmazenaPlano1_CP, _
                                                        ArmazenaPlano2_CP, _
                                                        "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, _
                                                        ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                                        False, _
                                                        0, _
                                                        Configuracoes.Config.TemWEB, _
                                                        False, "", "", _
                                                        Configuracoes.Config.ConfigEstado, "", "", "", "", "", "", "", "", "", ArmazenaControle, Nothing, Configuracoes.Config.TemWEB) Then
                ' Nothing has been written yet when the insert fails, so the method simply stops
                ' here.
                Return False
            Else
                ' The control number of the new payable is copied out now, because the payment and
                ' cash-book calls need it and the balance lookup later returns its own value
                ' through the same Retorno1 property.
                NControle = FuncoesDados.ComCLS.Retorno1
                '##########################################################################################################
                'Gera Pagamento Conta a pagar - Quitação para dividas com Recebimento já pagos
                '##########################################################################################################
                If Not FuncoesDados.ComCLS.PagamentoContaPagar(Configuracoes.Config.ConexaoDados, _
                                                               NControle, _
                                                               ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                                               True, _
                                                               ArmazenaDtVencimento, _
                                                               ArmazenaValorTaxa, _
                                                               Configuracoes.Config.ConfigUsuarioNome, _
                                                               "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, _
                                                               ArmazenaContaDeposito, _
                                                               "", _
                                                               ArmazenaDtVencimento, False) Then
                    ' When payment fails the payable stays inserted but unpaid, because this
                    ' method attempts no undo of earlier steps.
                    Return False
                Else
                    '---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    'Procura Saldo disponível para inserir - Area de Contas sistema
                    '---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    If Not FuncoesDados.ComCLS.FinanceiroProcuraSaldo(Configuracoes.Config.ConexaoDados, ArmazenaContaDeposito, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.TemWEB) Then
                        ' Returned when no balance is found for ArmazenaContaDeposito. On success,
                        ' the value found is read from Retorno1 as an argument of
                        ' LivroCaixaInserir. contador is a form field that is not reset here, so
                        ' in a batch the first entry is timed at Now plus 1 second, the second at
                        ' Now plus 2, and so on.
                        Return False
                    Else
                        'agregando 1 segundo a emissão caso seja cancelada!
                        contador = contador + 1
                        'Lançamento da taxa no financeiro
                        If Not FuncoesDados.ComCLS.LivroCaixaInserir(Configuracoes.Config.ConexaoDados, False, "", Now.AddSeconds(contador), ArmazenaDtVencimento, 0, ArmazenaValorTaxa, FuncoesDados.ComCLS.Retorno1, ArmazenaNomeContaDeposito, "", "", False, Configuracoes.Config.ConfigUsuarioNome, ArmazenaContaDeposito, "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, "", "", "", "", "", ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, ArmazenaPlano1_CP, ArmazenaPlano2_CP, "", True, ArmazenaValorTaxa, ArmazenaPagamento, False, NControle, ArmazenaControle, True, False, ArmazenaDtCaixa, True) Then
                            ' If the cash-book entry fails, the payable remains inserted and
                            ' marked paid.
                            Return False
                        Else
                            ' A single posting confirms immediately; batched postings defer the
                            ' message to the last call.
                            If Not Multiplo Then
                                MsgBox("Gerado conta a pagar nº controle (" & NControle & "), já paga e utilizando o recurso da conta financeira (" & ArmazenaNomeContaDeposito & ") !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                            Else
                                If Ultimo Then
                                    ' The last line is appended without a trailing vbCrLf. For
                                    ' three calls, lines one and two end with a line break and the
                                    ' third does not.
                                    ArmazenaControlesGerados &= "Nº Controle (" & NControle & ") - Conta Financeira (" & ArmazenaNomeContaDeposito & ")"

                                    MsgBox("Gerado as contas a pagar já pagas, utilizando recusos de suas respctivas contas financeiras:" & vbCrLf & vbCrLf & ArmazenaControlesGerados, MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                                Else
                                    ' Earlier batch calls only accumulate text. The list is not
                                    ' cleared in this method, so it holds whatever was there
                                    ' before the batch began.
                                    ArmazenaControlesGerados &= "Nº Controle (" & NControle & ") - Conta Financeira (" & ArmazenaNomeContaDeposito & ")" & vbCrLf
                                End If
                            End If

                        End If
                    End If

                End If
            End If
            ' Reached only after all four steps have succeeded.
            LancaContasPagar = True
        Catch ex As Exception
            ' The exception text is shown and the function keeps its False result.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reverses a payable created for account CodigoContaPagamento. It deletes the linked cash-book
    ''' entry if one is found, then cancels the payment with ArzHistorico as history, then deletes
    ''' the payable. A failed final delete only shows a warning and still returns True; an exception
    ''' is logged and returns False.
    ''' </summary>
    Private Function Exlui_Conta_a_Pagar(ByVal NControle As String, ByVal CodigoContaPagamento As String, ByVal ArzHistorico As String) As Boolean
        Exlui_Conta_a_Pagar = False

        Try
            Dim Reg As Boolean = False
            Dim Controle As String
            ' When a cash-book entry is found for the payable and account, Retorno1 holds that
            ' entry's control number. When none is found, the cash-book delete is skipped and the
            ' method goes straight to cancelling the payment.
            If FuncoesDados.ComCLS.ContaPagarProcuraFinanceiro(Configuracoes.Config.ConexaoDados, NControle, CodigoContaPagamento, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.TemWEB) Then
                Reg = False
                Controle = FuncoesDados.ComCLS.Retorno1

                ' The deletion is stamped with the current user, Now and the default reason
                ' arzMotivoPadrao.
                If Not FuncoesDados.ComCLS.LivroCaixaDelete(Configuracoes.Config.ConexaoDados, Controle, CodigoContaPagamento, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, True, Configuracoes.Config.ConfigUsuarioNome, Now, FuncoesDados.ComCLS.arzMotivoPadrao, False) Then
                    Return False
                End If
            End If
            'Cancela pagamento contas a pagar
            If Not FuncoesDados.ComCLS.PagamentoContaPagar(Configuracoes.Config.ConexaoDados, NControle, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, False, "", "", Configuracoes.Config.ConfigUsuarioNome, ArzHistorico, "", "", "", False) Then
                ' The False flag together with empty dates, values and account turns the payment
                ' call into a cancellation. If it fails, the cash-book entry may already be gone
                ' while the payable stays paid.
                Return False
            ElseIf Not FuncoesDados.ComCLS.ContasPagarDelete(Configuracoes.Config.ConexaoDados, NControle, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, True, Configuracoes.Config.ConfigUsuarioNome, Now, FuncoesDados.ComCLS.arzMotivoPadrao) Then
                ' The payable is left in place and the method still falls through to Return True
                ' below.
                MsgBox("Erro ao excluir conta a pagar deste registro, a conta não será exluída, verifique em seu cadastro, controle nº " & NControle & " !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
            Return True
        Catch ex As Exception
            ' The error is both shown and stored; the function's result stays False.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Changing the scope rebuilds the calendar days first and then refilters the grid with the new
    ''' selection. Errors are silently ignored.
    ''' </summary>
    Private Sub cboTodos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTodos.SelectedIndexChanged
        Try
            PreencheDiaCalendario()
            FiltraGrade(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the form through CloseFRM; any error is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Settles only the focused row. Direct-debit rows are refused because they have their own
    ''' compensation function below.
    ''' </summary>
    Private Sub btnMenuCompensar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCompensar.ItemClick
        Try
            If Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "Tipo Pagamento") = "DEBITO AUTOMATICO" Then
                MessageBox.Show(Me, "Para compensar registros de Débito Automático utilize a função Compensar Débito Automático", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The False, 0, False arguments select the single-row mode of QuitaRecebimento.
            Me.QuitaRecebimento(False, 0, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Settles every marked row. The direct-debit check looks only at the focused row, not at each
    ''' marked row.
    ''' </summary>
    Private Sub btnMenuCompensarMarcados_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCompensarMarcados.ItemClick
        Try
            If Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "Tipo Pagamento") = "DEBITO AUTOMATICO" Then
                MessageBox.Show(Me, "Para compensar registros de Débito Automático utilize a função Compensar Débito Automático", Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The success message appears only when CompensarMarcados returns True; a False result
            ' shows nothing here.
            If CompensarMarcados() Then
                MsgBox("Registros compensados com sucesso !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the mark checkbox through ClickFieldMarca; failures are ignored.
    ''' </summary>
    Private Sub btnMenuMarcaDesmarca_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcaDesmarca.ItemClick
        Try
            Me.ClickFieldMarca()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens editing of the focused receipt; errors are swallowed.
    ''' </summary>
    Private Sub btnMenuEditar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEditar.ItemClick
        Try
            UpdateDadosRecebimento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes a settlement through CancelaQuitacao.
    ''' </summary>
    Private Sub btnMenuDescompensar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDescompensar.ItemClick
        Try
            CancelaQuitacao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the enlarged calendar view.
    ''' </summary>
    Private Sub btnMenuCalendarioGrande_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCalendarioGrande.ItemClick
        Try
            ExpandeCalendario()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The False argument is passed through to PrintCalendario.
    ''' </summary>
    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            PrintCalendario(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The file name joins both search-date texts with slashes removed and the store code. Exports
    ''' run only when the view has data rows.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If Me.GridView1.DataRowCount > 0 Then
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\DraveDex\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(Me.txtDataBusca1.Text, "/", "") & "a" & Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            ' Unlike the HTML and TXT exports, this one reports its errors to the user.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If Me.GridView1.DataRowCount > 0 Then
                ' This export receives the view rather than the grid control, with the same
                ' file-name pattern.
                ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(Me.txtDataBusca1.Text, "/", "") & "a" & Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If Me.GridView1.DataRowCount > 0 Then
                ' The empty string and True are extra options passed through to the TXT exporter.
                ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(Me.txtDataBusca1.Text, "/", "") & "a" & Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After the search type is chosen, focus moves to the first date box.
    ''' </summary>
    Private Sub cboPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPesquisa.SelectedIndexChanged
        Try
            txtDataBusca1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the direct-debit compensation dialog only when ValidarLojaCentral succeeds. The grid
    ''' is refiltered after the modal dialog closes.
    ''' </summary>
    Private Sub btnMenuCompensarDebitoAutomatico_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCompensarDebitoAutomatico.ItemClick
        Dim proc As New DebitoAutomatico.Classes.ProcessadorDebitoAutomatico
        If proc.ValidarLojaCentral Then
            Dim frm As New FRM_Compensa_Debito_Automatico
            frm.ShowDialog()
        Else
            MsgBox("A compensação de débito automático só pode ser realizada pela central!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        If Not FiltraGrade(False) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Cancels marked direct-debit receipts. This is allowed only when ValidarLojaCentral succeeds
    ''' and each row passes the checks in the loop. After any cancellation the grid is refreshed and
    ''' the remittance form is opened.
    ''' </summary>
    Private Sub btnMenuCancelarDebitoAutomatico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelarDebitoAutomatico.ItemClick

        Dim proc As New DebitoAutomatico.Classes.ProcessadorDebitoAutomatico
        If proc.ValidarLojaCentral Then
            Dim comando As String = Nothing
            Dim i As Integer
            Dim qtdeDiasUteisTranscorridos As Integer

            Dim gerouCancelamento As Boolean = False
            Dim tentouCancelarCompensado As Boolean
            Dim tentouCancelarCancelado As Boolean


            ' Commits any pending checkbox edit in the grid, so the Marcar values read in the loop
            ' include the user's last click.
            Me.GridView1.PostEditor()
            Me.GridView1.UpdateCurrentRow()

            tentouCancelarCancelado = False
            tentouCancelarCompensado = False

            For i = 0 To Me.GridView1.DataRowCount - 1
                If Me.GridView1.GetRowCellValue(i, "Marcar") = True Then
                    ' Rows for which GetQtdeDiasUteis counts fewer than 2 from today to the due
                    ' date are skipped silently. They set neither flag, so if only such rows are
                    ' marked, the user is asked to mark a record.
                    qtdeDiasUteisTranscorridos = DebitoAutomatico.Classes.Auxiliar.GetQtdeDiasUteis(Date.Today, CDate(Me.GridView1.GetRowCellDisplayText(i, "Data Vencimento")))
                    If qtdeDiasUteisTranscorridos >= 2 Then
                        If Me.GridView1.GetRowCellDisplayText(i, "Tipo Pagamento") = "DEBITO AUTOMATICO" Then
                            ' Boolean columns are compared through their display text, so
                            ' "Checked" means the flag is set.
                            If Me.GridView1.GetRowCellDisplayText(i, "DebitoAutomaticoCancelado") = "Checked" Then
                                tentouCancelarCancelado = True
                            Else
                                If Me.GridView1.GetRowCellDisplayText(i, "Compensado") = "Checked" Then
                                    tentouCancelarCompensado = True
                                Else
                                    comando = String.Empty
                                    comando = "Execute GeraCancelamentoRoyalty {0} "
                                    ' Runs the GeraCancelamentoRoyalty procedure for the row's
                                    ' direct-debit document number. On failure the loop stops at
                                    ' once, rows already cancelled stay cancelled, and the grid is
                                    ' not refreshed.
                                    If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, String.Format(comando, C_numCampo(Me.GridView1.GetRowCellDisplayText(i, "NumeroDocumentoDebitoAutomatico"), False)), Configuracoes.Config.TemWeb) Then
                                        MsgBox("Falha ao cancelar débito automático!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                                        Exit Sub
                                    End If

                                    comando = String.Empty
                                    ' Flags the receipt as cancelled by its control number, so a
                                    ' later run treats it as already cancelled.
                                    comando = "UPDATE [Recebimentos] SET [DebitoAutomaticoCancelado] = 1 WHERE [N Controle] = {0} "
                                    If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, String.Format(comando, C_numCampo(Me.GridView1.GetRowCellDisplayText(i, "N Controle"), False)), Configuracoes.Config.TemWeb) Then
                                        MsgBox("Falha ao cancelar débito automático!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                                        Exit Sub
                                    End If

                                    ' ConditionsAdjustment runs after each successful row, before
                                    ' the next marked row is examined.
                                    ConditionsAdjustment()
                                    gerouCancelamento = True
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' Refilters before the message so the grid shows the cancellations, then refilters
            ' again after the remittance dialog closes.
            If gerouCancelamento Then
                FiltraGrade(False)
                MsgBox("Os débitos automáticos selecionados foram cancelados!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Dim frmgeraRemessa As New FRM_Gera_Remessa_Debito_Automatico
                frmgeraRemessa.ShowDialog()
                If Not FiltraGrade(False) Then
                    Exit Sub
                End If
            Else
                ' Distinguishes rows that were refused because they were already cancelled or
                ' compensated from the case where no eligible row was marked at all.
                If tentouCancelarCancelado Or tentouCancelarCompensado Then
                    MsgBox("Os registros de débito automático selecionados não podem ser cancelados! ", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Else
                    MsgBox("Marque ao menos um registro de débito automático para realizar o cancelamento! ", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If
            End If
        Else
            ' Shown when ValidarLojaCentral fails, before any row is examined.
            MsgBox("O cancelamento de débito automático só pode ser realizado pela central!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
    End Sub

End Class

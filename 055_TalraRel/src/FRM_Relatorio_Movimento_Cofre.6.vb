' Saves and deletes a strongbox movement record for the selected store and the date in txtData.
' FrmUpdate checks permission and asks for confirmation. It then refuses the save if a later
' movement exists, if an earlier one is not finalized, or if any cashiers are still open. Only
' after that does it insert or update the record, then either clear the screen or lock it as a
' draft or a finalized entry. FrmDelete removes only the store's newest non-deleted movement.
' NumeroControle links the two: it is empty until the record is first stored. UsarCLS.Retorno1 and
' Retorno2 carry each helper's result back to the next check.
Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm


#Region "FrmUpdate"
    ''' <summary>
    ''' Finaliza chooses between a draft save and a final one. The result is True only once the
    ''' record is written and the screen is either cleared or locked. Any refusal, declined prompt
    ''' or caught exception leaves it False.
    ''' </summary>
    Private Function FrmUpdate(ByVal Finaliza As Boolean) As Boolean
        FrmUpdate = False
        Try
            If Not arzUPT Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                If Not Finaliza Then
                    If MsgBox("Gravar a movimentação sem finalizar para edição posterior ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Exit Function
                    End If
                Else
                    If MsgBox("Gravar e finalizar a movimentação sem edição posterior ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Exit Function
                    End If
                End If
            End If

            ' The '>' argument looks for a movement dated after this one in the same store. Any
            ' non-empty Data Caixa returned blocks the save, so a movement is never written behind
            ' an existing later one.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Cofre_Movimento_Select " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC) & ",'>'", UsarCLS.TemWEB, True, "Data Caixa") Then
                Exit Function
            End If

            If Not SeVazio(UsarCLS.Retorno1) Then
                MsgBox("Existe uma movimentação com data de (" & CDate2(UsarCLS.Retorno1) & "), não é possível retroceder !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The '<' argument fetches the nearest earlier movement, reading its date into
            ' Retorno1 and its Finalizado flag into Retorno2.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Cofre_Movimento_Select " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC) & ",'<'", UsarCLS.TemWEB, True, "Data Caixa", "Finalizado") Then
                Exit Function
            End If

            ' The save stops only when an earlier movement exists and its flag is false. An
            ' earlier finalized movement, or no earlier movement at all, lets the save continue.
            If Not SeVazio(UsarCLS.Retorno1) And Not CBool2(UsarCLS.Retorno2) Then
                MsgBox("Existe uma movimentação com data de (" & CDate2(UsarCLS.Retorno1) & ") que ainda não foi finalizada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' After this call, Retorno1 holds CaixaExibe's list of open cashiers rather than the
            ' date from the previous query. A False result clears txtData and puts focus back on
            ' it.
            If Not CaixaExibe(SelecaoLojaC) Then
                LimpaeFoco(txtData, False)
                Exit Function
            End If

            If Not SeVazio(UsarCLS.Retorno1) Then
                MsgBox("Existem caixas em aberto:" & vbCrLf & UsarCLS.Retorno1 & vbCrLf & vbCrLf & "...é necessário fechá-los antes de continuar !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtData, False)
                Exit Function
            End If

            ' An empty NumeroControle means this screen's movement has not been stored yet. In
            ' that case the record is inserted; otherwise the stored record with that number is
            ' updated. Each call passes a newly generated GUID.
            If Not SeVazio(NumeroControle) Then
                If Not UsarCLS.CofreMovimentoUpdate(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtData.Text, Now, UsarCLS.ConfigUsuarioNome, txtCampo1_2.Text, txtCampo1_4.Text, txtCampo1_5.Text, txtCampo1_14.Text, txtCampo1_15.Text, txtCampo1_17.Text, txtCampo1_18.Text, txtCampo2_4.Text, txtCampo2_6.Text, txtCampo3_2.Text, txtCampo3_3.Text, txtCampo3_4.Text, txtCampo3_5.Text, txtCampo3_6.Text, txtCampo3_7.Text, txtCampo3_8.Text, txtCampo3_9.Text, txtCampo3_10.Text, txtCampo3_11.Text, txtCampo4_1.Text, txtCampo4_2.Text, txtCampo4_3.Text, txtCampo4_4.Text, txtCampo4_5.Text, txtCampo4_6.Text, txtHistorico.Text, Finaliza, UsarCLS.ConfigLoja, System.Guid.NewGuid.ToString, NumeroControle) Then
                    Exit Function
                End If
            Else
                If Not UsarCLS.CofreMovimentoInsert(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtData.Text, Now, UsarCLS.ConfigUsuarioNome, txtCampo1_2.Text, txtCampo1_4.Text, txtCampo1_5.Text, txtCampo1_14.Text, txtCampo1_15.Text, txtCampo1_17.Text, txtCampo1_18.Text, txtCampo2_4.Text, txtCampo2_6.Text, txtCampo3_2.Text, txtCampo3_3.Text, txtCampo3_4.Text, txtCampo3_5.Text, txtCampo3_6.Text, txtCampo3_7.Text, txtCampo3_8.Text, txtCampo3_9.Text, txtCampo3_10.Text, txtCampo3_11.Text, txtCampo4_1.Text, txtCampo4_2.Text, txtCampo4_3.Text, txtCampo4_4.Text, txtCampo4_5.Text, txtCampo4_6.Text, txtHistorico.Text, Finaliza, UsarCLS.ConfigLoja, System.Guid.NewGuid.ToString, False) Then
                    Exit Function
                End If

                ' The insert returns the new control number in Retorno1. Keeping it routes later
                ' saves from this screen through the update branch and gives FrmDelete a record to
                ' compare.
                NumeroControle = UsarCLS.Retorno1
                FrmEvento()
            End If

            If Not Finaliza Then
                If MsgBox("Movimentação gravada, limpar os dados da tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    FrmCancel(False)
                    FrmUpdate = True
                    Exit Function
                Else
                    ' The draft stays on screen with its date and filter disabled, so the stored
                    ' record's date cannot be changed. FrmBloqueia(False) leaves the value fields
                    ' editable for later edits.
                    btFiltrar.Enabled = False
                    txtData.Enabled = False
                    FrmBloqueia(False)
                    FrmBloqueia2(False, True, False, False, False, False)
                    FrmUpdate = True
                End If
            Else
                If MsgBox("Movimentação finalizada, limpar os dados da tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    FrmCancel(False)
                    FrmUpdate = True
                    Exit Function
                Else
                    btFiltrar.Enabled = False
                    txtData.Enabled = False
                    ' A finalized movement stays visible, but FrmBloqueia(True) and the different
                    ' FrmBloqueia2 flags lock it against editing.
                    FrmBloqueia(True)
                    FrmBloqueia2(False, True, True, True, False, False)
                End If
            End If

            ' Reached only when the user keeps the data on screen after either a draft or a final
            ' save.
            FrmUpdate = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "FrmDelete"


    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            FrmDelete()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs delete permission and a stored record, then two confirmations. Both prompts default to
    ''' No.
    ''' </summary>
    Private Function FrmDelete() As Boolean
        FrmDelete = False

        Try
            If Not arzDLT Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If SeVazio(NumeroControle) Then
                MsgBox("A movimentação atual ainda não foi gravada/finalizada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If MsgBox("Excluir a movimentação atual ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If

            If MsgBox("Tem certeza ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If

            ' ISNULL turns an empty result into 0, so a store with no non-deleted movements yields
            ' 0 instead of null.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT ISNULL(MAX([Numero Controle]), 0) as [Numero Controle] FROM [Movimentação Cofre] WHERE [Deletado] = 0 AND [Nº Loja] = " & crtNumero(SelecaoLojaC), UsarCLS.TemWEB, True, "Numero Controle") Then
                Exit Function
            End If

            ' The comparison is numeric. For example, if the latest number is 15 and the screen
            ' holds 12, the delete is refused, which keeps the movement sequence without gaps in
            ' the middle.
            If CDbl2(UsarCLS.Retorno1) <> CDbl2(NumeroControle) Then
                MsgBox("Apenas a última movimentação é possível excluir !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' A False result from the delete stops here, leaving the screen and NumeroControle as
            ' they were.
            If Not UsarCLS.CofreMovimentoDelete(UsarCLS.ConexaoDados, UsarCLS.TemWEB, NumeroControle, SelecaoLojaC, True) Then Exit Function

            FrmCancel(False)
            MsgBox("Movimentação excluída !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            FrmDelete = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class

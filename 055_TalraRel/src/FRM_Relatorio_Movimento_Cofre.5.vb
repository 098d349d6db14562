' Loads one store's vault movement for a typed date into the form's text boxes, and offers cancel,
' save and finalize actions on it. CarregaRelatorio runs a fixed sequence. It validates the date
' and the store, then calls Cofre_Movimento_Select with '>', '<' and '=' in turn. It checks for
' open cash registers, reads the receipt totals through Visualiza_Recebimento, sums them in
' ValorLiquido and finally locks or unlocks the form. The steps share state through
' UsarCLS.Retorno1..RetornoN, which each CampoOptional call overwrites, and through SelecaoLojaC,
' NumeroControle and arzLOAD. The save and finalize buttons both go through FrmUpdate, differing
' only in the flag passed.
Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every check passes and all fields are loaded; each early Exit
    ''' Function leaves the initial False. The Finally block always restores the cursor, hides the
    ''' progress control, calls FrmEvento and clears arzLOAD, even on early exits and exceptions.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        Dim _Finalizado As Boolean
        Dim _Novo As Boolean

        Try
            ' CDate throws on text that is not a date, and the Catch below shows that message.
            ' Today's date is accepted; only later dates are rejected. Both store selections are
            ' reset so a previous run cannot leak into this one.
            If CDate(txtData.Text) <= Now.Date Then
                SelecaoLoja = FuncoesDados.Nullo
                SelecaoLojaC = FuncoesDados.Nullo
            Else
                MsgBox("A data não pode ser maior que hoje !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtData, False)
                Exit Function
            End If

            Dim Indice As Integer

            ' Without the multi-store licence the configured store is used. Otherwise the grid is
            ' scanned and a second checked row aborts, so at most one store code is taken from it.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = UsarCLS.ConfigLoja
            Else
                For Indice = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellValue(Indice, "Marcar") = True Then
                        If Trim(SelecaoLojaC) = "" Then
                            SelecaoLojaC = GridView5.GetRowCellDisplayText(Indice, "Código Loja")
                        Else
                            MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            LimpaeFoco(gcLoja, False)
                            Exit Function
                        End If
                    End If
                Next
            End If

            ' A selection text containing "OR" is treated as more than one store and rejected too,
            ' which also covers a value taken from the configuration.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(gcLoja, False)
                Exit Function
            Else
                If InStr(SelecaoLojaC, "OR") <> 0 Then
                    MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(gcLoja, False)
                    Exit Function
                End If
            End If

            arzDataUmRelatorio = txtData.Text
            arzDataDoisRelatorio = FuncoesDados.Nullo
            ' Builds export tags: slashes are removed from the date text and "DT" is prefixed. For
            ' the store, the text "(C.[Loja] = 7)" becomes "LJ7", and a plain "7" also gives
            ' "LJ7".
            ExportaData = "DT" & Replace(txtData.Text, "/", "")
            ExportaLoja = "LJ" & Replace(Replace(SelecaoLojaC, "(C.[Loja] = ", ""), ")", "")

            ' The previous grid data is dropped and arzLOAD is raised while fields are filled.
            ' FrmEvento is called here and again in Finally, around the loading.
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            gcCampo.DataSource = Nothing
            FrmEvento()
            arzLOAD = True

            ' With '>' the procedure reports a movement dated after the chosen day. A non-empty
            ' Retorno1 means one exists, and the user may stop there.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Cofre_Movimento_Select " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC) & ",'>'", _
                UsarCLS.TemWEB, True, "Data Caixa") = False Then
                CarregaRelatorio = False
                Exit Function
            Else
                If SeVazio(UsarCLS.Retorno1) = False Then
                    If MsgBox("Existe uma movimentação com data de (" & CDate2(UsarCLS.Retorno1) & "), continuar !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtData, False)
                        Exit Function
                    End If
                End If
            End If

            ' With '<' the procedure returns an earlier movement's date, its finalized flag and
            ' two values used just below. Both conditions are evaluated with And. The warning
            ' appears only when a date came back and that movement is not finalized.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Cofre_Movimento_Select " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC) & ",'<'", _
                UsarCLS.TemWEB, True, "Data Caixa", "Finalizado", "Campo 2.6", "Campo 3.6") = False Then
                CarregaRelatorio = False
                Exit Function
            Else
                If SeVazio(UsarCLS.Retorno1) = False And CBool2(UsarCLS.Retorno2) = False Then
                    If MsgBox("Existe uma movimentação com data de (" & CDate2(UsarCLS.Retorno1) & _
                        ") que ainda não foi finalizada, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) <> MsgBoxResult.Yes Then
                        LimpaeFoco(txtData, False)
                        Exit Function
                    End If
                End If
            End If

            ' Retorno3 and Retorno4 still hold the '<' results here. These lines must stay before
            ' CaixaExibe and the later CampoOptional calls, which reuse the shared Retorno fields.
            txtCampo2_1.Text = FormataPreco(UsarCLS.Retorno3)
            txtCampo3_1.Text = FormataPreco(UsarCLS.Retorno4)

            ' A False result stops loading. After a True result, a non-empty Retorno1 holds the
            ' list of open registers, and that list also blocks loading.
            If CaixaExibe(SelecaoLojaC) = False Then
                LimpaeFoco(txtData, False)
                Exit Function
            Else
                If SeVazio(UsarCLS.Retorno1) = False Then
                    MsgBox("Existem caixas em aberto:" & vbCrLf & UsarCLS.Retorno1 & _
                        vbCrLf & vbCrLf & "...é necessário fechá-los antes de continuar !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtData, False)
                    Exit Function
                End If
            End If

            _Finalizado = False

            Dim ds As New DataSet
            ' The '=' call fetches the movement stored for the exact date. Only the first row is
            ' read. With no rows, every box keeps its current text and _Finalizado stays False.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Cofre_Movimento_Select " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC) & ",'='", UsarCLS.TemWEB)

            If ds.Tables(0).Rows.Count <> 0 Then
                ' Each column is copied only when not DBNull, so a null column leaves its text box
                ' unchanged rather than showing zero.
                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.2")) = False Then
                    txtCampo1_2.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.2"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.4")) = False Then
                    txtCampo1_4.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.4"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.5")) = False Then
                    txtCampo1_5.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.5"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.14")) = False Then
                    txtCampo1_14.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.14"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.15")) = False Then
                    txtCampo1_15.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.15"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.17")) = False Then
                    txtCampo1_17.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.17"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 1.18")) = False Then
                    txtCampo1_18.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 1.18"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 2.4")) = False Then
                    txtCampo2_4.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 2.4"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 2.6")) = False Then
                    txtCampo2_6.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 2.6"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.2")) = False Then
                    txtCampo3_2.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.2"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.3")) = False Then
                    txtCampo3_3.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.3"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.4")) = False Then
                    txtCampo3_4.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.4"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.5")) = False Then
                    txtCampo3_5.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.5"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.6")) = False Then
                    txtCampo3_6.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.6"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.7")) = False Then
                    txtCampo3_7.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.7"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.8")) = False Then
                    txtCampo3_8.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.8"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.9")) = False Then
                    txtCampo3_9.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.9"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.10")) = False Then
                    txtCampo3_10.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.10"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 3.11")) = False Then
                    txtCampo3_11.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 3.11"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.1")) = False Then
                    txtCampo4_1.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.1"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.2")) = False Then
                    txtCampo4_2.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.2"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.3")) = False Then
                    txtCampo4_3.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.3"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.4")) = False Then
                    txtCampo4_4.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.4"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.5")) = False Then
                    txtCampo4_5.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.5"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Campo 4.6")) = False Then
                    txtCampo4_6.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Campo 4.6"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Histórico")) = False Then
                    txtHistorico.Text = ds.Tables(0).Rows(0).Item("Histórico")
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Finalizado")) = False Then
                    ' This flag decides at the end whether the form opens editable or read-only.
                    _Finalizado = ds.Tables(0).Rows(0).Item("Finalizado")
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Numero Controle")) = False Then
                    NumeroControle = ds.Tables(0).Rows(0).Item("Numero Controle")
                End If
            End If

            ' NumeroControle is not cleared in this method, so it keeps any earlier value when no
            ' row supplies one. _Novo is True only when no control number is held, and it is
            ' passed on to FrmBloqueia2.
            If SeVazio(NumeroControle) = True Then
                ds.Dispose()
                _Novo = True
            Else
                ds.Dispose()
                _Novo = False
            End If

            ' The nine named outputs map in order to Retorno1..Retorno9. The first seven are
            ' payment totals formatted as prices. Retorno8 and Retorno9 ("Clientes", "Produtos")
            ' are copied as raw text into txtCampo5_1 and txtCampo5_2.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Visualiza_Recebimento " & crtData(txtData.Text) & "," & crtNumero(SelecaoLojaC), UsarCLS.TemWEB, True, "Cheque", "Cartão", "Ticket", "Contra-Vale", "Assinada", "Cortesia", "Dinheiro", "Clientes", "Produtos") = False Then
                CarregaRelatorio = False
                Exit Function
            End If

            txtCampo1_7.Text = FormataPreco(UsarCLS.Retorno1)
            txtCampo1_8.Text = FormataPreco(UsarCLS.Retorno2)
            txtCampo1_9.Text = FormataPreco(UsarCLS.Retorno3)
            txtCampo1_10.Text = FormataPreco(UsarCLS.Retorno4)
            txtCampo1_11.Text = FormataPreco(UsarCLS.Retorno5)
            txtCampo1_12.Text = FormataPreco(UsarCLS.Retorno6)
            txtCampo1_13.Text = FormataPreco(UsarCLS.Retorno7)
            txtCampo5_1.Text = UsarCLS.Retorno8
            txtCampo5_2.Text = UsarCLS.Retorno9

            ' Must run after the seven receipt boxes are filled, because it sums their text.
            ValorLiquido()

            ' Both branches disable the date and filter so the loaded day cannot change underneath
            ' the edits. A movement that is not finalized unlocks editing with FrmBloqueia(False).
            ' A finalized one stays locked and passes True in FrmBloqueia2's third and fourth
            ' arguments.
            If _Finalizado = False Then
                btFiltrar.Enabled = False
                txtData.Enabled = False
                FrmBloqueia(False)
                FrmBloqueia2(False, True, False, False, _Novo, False)
                CarregaRelatorio = True
            Else
                btFiltrar.Enabled = False
                txtData.Enabled = False
                FrmBloqueia(True)
                FrmBloqueia2(False, True, True, True, _Novo, False)
                CarregaRelatorio = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            FrmEvento()
            arzLOAD = False
        End Try
    End Function

    ''' <summary>
    ''' Sums txtCampo1_7 through txtCampo1_13 via CDbl2 into txtCampo1_1. For example, 100 + 50.5
    ''' with the other five boxes at zero gives 150.5, formatted by FormataPreco. Any exception is
    ''' swallowed and leaves txtCampo1_1 unchanged.
    ''' </summary>
    Private Sub ValorLiquido()
        Try
            txtCampo1_1.Text = FormataPreco( _
                CDbl2(txtCampo1_7.Text) + _
                CDbl2(txtCampo1_8.Text) + _
                CDbl2(txtCampo1_9.Text) + _
                CDbl2(txtCampo1_10.Text) + _
                CDbl2(txtCampo1_11.Text) + _
                CDbl2(txtCampo1_12.Text) + _
                CDbl2(txtCampo1_13.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            FrmCancel(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With arzExibe False the reset runs without asking. With True the question defaults to No
    ''' (DefaultButton2), so pressing Enter keeps the data. On reset, the date and filter are
    ''' re-enabled so a new day can be loaded.
    ''' </summary>
    Private Sub FrmCancel(ByVal arzExibe As Boolean)
        Try
            If arzExibe = False OrElse MsgBox("Cancelar (limpar a tela) a movimentação atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                FrmBloqueia(True)
                FrmBloqueia2(True, True, True, True, True, True)
                FrmErase()
                btFiltrar.Enabled = True
                txtData.Enabled = True
                FrmEvento()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Finalize passes True to FrmUpdate, while save passes False. Exceptions from either are
    ''' swallowed here without any message.
    ''' </summary>
    Private Sub PbMenuFinalizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFinalizar.Click
        Try
            FrmUpdate(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            FrmUpdate(False)
        Catch ex As Exception
        End Try
    End Sub
End Class

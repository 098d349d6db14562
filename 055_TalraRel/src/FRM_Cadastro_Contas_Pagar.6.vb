' Handles validation, cancel and save for the payable-account form, plus the click handlers that
' route the cancel, save and delete toolbar buttons to their routines. Saving runs a fixed chain:
' record-state and permission guards, field validation in ValidaTxt, a confirmation prompt, then
' UpdateRegistro. After a successful save, the form either reloads the record and grid or clears
' them, depending on FuncoesDados.UsarCLS.TemWEB. Cancelling clears the editing flag EmGravando,
' restores the toolbar, then reloads whichever grid row is selected, so the form shows stored data
' again.
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the fields in a fixed top-to-bottom order and stops at the first failure. It warns
    ''' with an exclamation box (style 48) and calls LimpaeFoco on the offending control, so only
    ''' one problem is reported per attempt. Each early Exit Function leaves the function's default
    ''' result, False. Only a pass through every check reaches the line that sets Retorna to True.
    ''' </summary>
    Private Function ValidaTxt() As Boolean
        Dim Retorna As Boolean = False
        Try
#Region "Valida se os campos estão corretos para gravação"
            ' Blank checks use Trim, so a field holding only spaces counts as empty.
            If Trim(txtCredor.Text) = "" Then
                MsgBox("Formato inválido: Credor em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtCredor, False)
                Exit Function
            End If
            If Trim(txtDataEmissao.Text) = "" Then
                MsgBox("Formato inválido: Data de Emissão em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If
            ' The blank test must run first, because IsDate on an empty string would otherwise
            ' produce the less specific "invalid date" message.
            If Not IsDate(txtDataEmissao.Text) Then
                MsgBox("Data de Emissão inválida !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If
            If Trim(txtDataVcto.Text) = "" Then
                MsgBox("Formato inválido: Data de Vencimento em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataVcto, False)
                Exit Function
            End If
            If Not IsDate(txtDataVcto.Text) Then
                MsgBox("Data de Vencimento inválida !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataVcto, False)
                Exit Function
            End If
            If Trim(txtValor.Text) = "" Then
                MsgBox("Formato inválido: Valor em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtValor, False)
                Exit Function
            End If
            ' A non-blank value that C_dblCampo converts to 0 is rejected, so an amount typed as
            ' "0,00" fails here even though it passed the blank test.
            If FuncoesDados.C_dblCampo(txtValor.Text) = 0 Then
                MsgBox("Formato inválido: Valor não pode ser zero !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtValor, False)
                Exit Function
            End If
            If Trim(txtPlanoContas1.Text) = "" Then
                MsgBox("Formato inválido: Plano de Contas1 em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtPlanoContas1, False)
                Exit Function
            End If
            If Trim(txtPlanoContas2.Text) = "" Then
                MsgBox("Formato inválido: Plano de Contas2 em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtPlanoContas2, False)
                Exit Function
            End If
            ' The emitter and fiscal-document checks below apply only when chkFrete is ticked;
            ' otherwise validation jumps straight to success after the chart-of-accounts fields.
            If chkFrete.Checked = True Then
                If Trim(txtCNPJ.Text) = "" Then
                    ' The CNPJ, IE and UF boxes are filled from the creditor's registration, which
                    ' is why the message tells the user to fix the registration rather than the
                    ' form.
                    MsgBox("Formato inválido: CNPJ do emitente em branco, ajuste em seu cadastro !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtCNPJ, False)
                    Exit Function
                End If
                If Trim(txtIE.Text) = "" Then
                    MsgBox("Formato inválido: IE do emitente em branco, ajuste em seu cadastro !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtIE, False)
                    Exit Function
                End If
                If Trim(txtUF.Text) = "" Then
                    MsgBox("Formato inválido: UF do emitente em branco, ajuste em seu cadastro !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtUF, False)
                    Exit Function
                End If

                'Item do frete
                If Trim(txtDocumento.Text) = "" Then
                    MsgBox("Documento em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDocumento, False)
                    Exit Function
                End If
                If Not IsNumeric(txtDocumento.Text) Then
                    MsgBox("Apenas números são aceitos no nº da nota fiscal !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDocumento, False)
                    Exit Function
                End If
                ' The length test counts the raw text, including any spaces. A number of up to 6
                ' characters is rewritten as the string form of the value C_dblCampo returns. For
                ' example, if "000123" converts to 123, the field becomes "123" before saving.
                If txtDocumento.Text.Length <= 6 Then
                    txtDocumento.Text = CStr(FuncoesDados.C_dblCampo(txtDocumento.Text))
                Else
                    MsgBox("Apenas 6 dígitos são aceitos no nº da nota fiscal !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDocumento, False)
                    Exit Function
                End If
                If Trim(txtModeloNF.Text) = "" Then
                    MsgBox("Modelo da nota fiscal em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtModeloNF, False)
                    Exit Function
                End If
                If Not IsNumeric(txtModeloNF.Text) Then
                    MsgBox("Apenas números são aceitos no modelo da nota fiscal !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtModeloNF, False)
                    Exit Function
                Else
                    ' Only models 1–4, 6–11, 13–18, 20–22 and 24–26 pass silently. Any other
                    ' number, including fractional ones, triggers a Yes/No prompt instead of a
                    ' hard rejection.
                    Dim Modelo As Double = FuncoesDados.C_dblCampo(txtModeloNF.Text)
                    If Modelo <> 1 AndAlso _
                         Modelo <> 2 AndAlso _
                         Modelo <> 3 AndAlso _
                         Modelo <> 4 AndAlso _
                         Modelo <> 6 AndAlso _
                         Modelo <> 7 AndAlso _
                         Modelo <> 8 AndAlso _
                         Modelo <> 9 AndAlso _
                         Modelo <> 10 AndAlso _
                         Modelo <> 11 AndAlso _
                         Modelo <> 13 AndAlso _
                         Modelo <> 14 AndAlso _
                         Modelo <> 15 AndAlso _
                         Modelo <> 16 AndAlso _
                         Modelo <> 17 AndAlso _
                         Modelo <> 18 AndAlso _
                         Modelo <> 20 AndAlso _
                         Modelo <> 21 AndAlso _
                         Modelo <> 22 AndAlso _
                         Modelo <> 24 AndAlso _
                         Modelo <> 25 AndAlso _
                         Modelo <> 26 Then
                        ' Style 292 is Yes/No with a question icon and "No" as the default button,
                        ' so pressing Enter aborts. Answering Yes keeps the unlisted model and
                        ' continues validation.
                        If MsgBox("O modelo da nota fiscal não é valido, deseja continuar ?" & _
                                  Chr(13) & "Caso escolha SIM, lembre-se que isso poderá causar erros de validação na geração do SINTEGRA.", 292, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                            FuncoesDados.LimpaeFoco(txtModeloNF, False)
                            Exit Function
                        End If
                    End If
                End If
                ' AndAlso means the prompt is shown only when the series is blank. A blank series
                ' the user accepts then passes the length check below, since its length is zero.
                If Trim(txtSerieNF.Text) = "" AndAlso MsgBox("A série da nota fiscal está em branco, deseja continuar ?", 292, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                    FuncoesDados.LimpaeFoco(txtSerieNF, False)
                    Exit Function
                End If
                ' The limit applies to untrimmed text, so a single space passes but two spaces
                ' fail.
                If txtSerieNF.Text.Length > 1 Then
                    MsgBox("Apenas 1 dígito é aceito na série da nota fiscal !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtSerieNF, False)
                    Exit Function
                End If
                If Trim(txtSubserieNF.Text) = "" AndAlso MsgBox("A subsérie da nota fiscal está em branco, deseja continuar ?", 292, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                    FuncoesDados.LimpaeFoco(txtSubserieNF, False)
                    Exit Function
                End If
                ' The subseries follows the same pattern as the series: an optional blank accepted
                ' by prompt, then a raw length limit of 2 characters.
                If txtSubserieNF.Text.Length > 2 Then
                    MsgBox("Apenas 2 dígitos são aceitos na subsérie da nota fiscal !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtSubserieNF, False)
                    Exit Function
                End If
                If Trim(txtCFOP.Text) = "" Then
                    MsgBox("Formato inválido: CFOP em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtCFOP, False)
                    Exit Function
                End If

                If Trim(txtBaseCalculo.Text) = "" Then
                    MsgBox("Formato inválido: Base de cálculo em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtBaseCalculo, False)
                    Exit Function
                End If

                ' Base de cálculo is treated as a percentage: 100 is accepted and 100.01 is
                ' rejected. No lower bound is checked.
                If FuncoesDados.C_dblCampo(txtBaseCalculo.Text) > 100 Then
                    MsgBox("Formato inválido: Base de cálculo maior que 100% !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtBaseCalculo, False)
                    Exit Function
                End If

                If Trim(txtValorICMS.Text) = "" Then
                    MsgBox("Formato inválido: Valor de ICMS em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtValorICMS, False)
                    Exit Function
                End If

                If Trim(txtIsenta.Text) = "" Then
                    MsgBox("Formato inválido: Isenta ou não-tributada em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtIsenta, False)
                    Exit Function
                End If

                If Trim(txtOutras.Text) = "" Then
                    MsgBox("Formato inválido: Outras em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtOutras, False)
                    Exit Function
                End If

                If Trim(cbModalidade.Text) = "" Then
                    MsgBox("Formato inválido: Modalidade do frete em branco !", 48, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(cbModalidade, False)
                    Exit Function
                End If
            End If
#End Region

            Retorna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorna
    End Function

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Abandons the current edit and redisplays stored data. Ending the editing state and restoring
    ''' the toolbar come before frmCancel, and the selected record is reloaded afterwards.
    ''' </summary>
    Private Sub BotaoCancela()
        ' Records the routine name in the shared RotinaErro field before any work starts.
        FuncoesDados.UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            EmGravando = False

            enabledToolBar()

            frmCancel()

            ' With an empty grid nothing is reloaded, and the form stays as frmCancel left it.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)

                ' The record key is read from the display text of the grid's "N Controle" column
                ' and passed to SelecionaRegistro as a string.
                Dim NControle As Object = GridView2.GetRowCellDisplayText(CInt(Row), "N Controle")
                SelecionaRegistro(CStr(NControle), False)
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after UpdateRegistro succeeds and the post-save refresh finishes. Every
    ''' guard, a declined confirmation or an exception yields False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Try
            ' Guards run before validation in this order: locked record, no record loaded, already
            ' paid, then missing write permission. The user therefore never sees field errors for
            ' a record that cannot be saved anyway.
            If Nao_Manipulavel Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", 48, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If txtNumeroControle.Text = "" Then
                MsgBox("Selecione algum registro !", 48, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            ' A ticked payment box blocks any change, so a paid bill's data cannot be edited
            ' through this path.
            If chkPagamento.Checked Then
                MsgBox("Essa conta já foi paga e seus dados não podem ser alterados !", 48, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                MsgBox("Acesso negado !", 48, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Not ValidaTxt() Then Return False

            ' Style 36 is a Yes/No question box with "Yes" as the default, so pressing Enter
            ' confirms the save.
            If MsgBox("Gravar esta ficha ?", 36, FuncoesDados.UsarCLS.paf_nome) = vbNo Then Return False

            If Not UpdateRegistro() Then Return False

            ' Without TemWEB, the saved record is reloaded by its control number and the grid is
            ' refilled, so both show what was stored.
            If Not FuncoesDados.UsarCLS.TemWEB Then

                SelecionaRegistro(txtNumeroControle.Text, False)

                PreencheGrade()

                Return True

            Else

                ' With TemWEB, the form is reset and the grid is left empty rather than refilled.
                frmCancel()
                GridControl2.DataSource = Nothing

                Return True

            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exceptions from BotaoExcluir are swallowed here, as in the other toolbar handlers.
    ''' </summary>
    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub
End Class

' Validates and saves the selected accounts-payable record on this form, and handles cancelling an
' edit. BotaoGravar runs a chain of guards (record locked, nothing selected, account already paid,
' no write permission), then ValidaTxt, then a confirmation prompt, and finally UpdateRegistro.
' After a successful update it either reloads the record and grid or, when
' Configuracoes.Config.TemWEB is set, cancels the form and unbinds the grid. BotaoCancela clears
' the EmGravando flag, re-enables the toolbar, cancels the edit and reselects the grid's selected
' row by its "N Controle" value. ValidaTxt reports each problem in a message box and hands the
' offending control to LimpaeFoco.
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every applicable check passes. blnErro starts False and becomes True
    ''' only at the end, so each early Return hands back False despite the variable's name. An
    ''' exception shows its message and also yields False.
    ''' </summary>
    Private Function ValidaTxt() As Boolean
        Dim blnErro As Boolean = False
        Try

            ' Trim makes a field holding only spaces count as blank.
            If Trim(Me.txtCredor.Text) = "" Then
                MsgBox("Formato inválido: Credor em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtCredor, False)
                Return blnErro
            End If


            If Trim(Me.txtDataEmissao.Text) = "" Then
                MsgBox("Formato inválido: Data de Emissão em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtDataEmissao, False)
                Return blnErro
            End If

            ' The blank test runs first so an empty date gets its own message; IsDate then rejects
            ' text that cannot be read as a date.
            If IsDate(Me.txtDataEmissao.Text) = False Then
                MsgBox("Data de Emissão inválida !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtDataEmissao, False)
                Return blnErro
            End If

            If Trim(Me.txtDataVcto.Text) = "" Then
                MsgBox("Formato inválido: Data de Vencimento em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtDataVcto, False)
                Return blnErro
            End If

            If IsDate(Me.txtDataVcto.Text) = False Then
                MsgBox("Data de Vencimento inválida !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtDataVcto, False)
                Return blnErro
            End If

            If Trim(Me.txtValor.Text) = "" Then
                MsgBox("Formato inválido: Valor em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtValor, False)
                Return blnErro
            End If

            ' A value that C_dblCampo turns into 0 is rejected, so "0" or "0,00" cannot be saved.
            If C_dblCampo(Me.txtValor.Text) = 0 Then
                MsgBox("Formato inválido: Valor não pode ser zero !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtValor, False)
                Return blnErro
            End If

            If Trim(Me.txtPlanoContas1.Text) = "" Then
                MsgBox("Formato inválido: Plano de Contas1 em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtPlanoContas1, False)
                Return blnErro
            End If


            If Trim(Me.txtPlanoContas2.Text) = "" Then
                MsgBox("Formato inválido: Plano de Contas2 em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.txtPlanoContas2, False)
                Return blnErro
            End If

            ' The fiscal-document checks below apply only when chkFrete is checked; otherwise
            ' validation ends after the two account-plan fields.
            If Me.chkFrete.Checked = True Then

                If Trim(Me.txtCNPJ.Text) = "" Then
                    MsgBox("Formato inválido: CNPJ do emitente em branco, ajuste em seu cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtCNPJ, False)
                    Return blnErro
                End If

                If Trim(Me.txtIE.Text) = "" Then
                    MsgBox("Formato inválido: IE do emitente em branco, ajuste em seu cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtIE, False)
                    Return blnErro
                End If

                If Trim(Me.txtUF.Text) = "" Then
                    MsgBox("Formato inválido: UF do emitente em branco, ajuste em seu cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtUF, False)
                    Return blnErro
                End If

                If Trim(Me.txtDocumento.Text) = "" Then
                    MsgBox("Documento em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtDocumento, False)
                    Return blnErro
                End If

                ' Text that IsNumeric rejects, such as "12A", fails here before any conversion is
                ' attempted.
                If Not IsNumeric(Me.txtDocumento.Text) Then
                    MsgBox("Apenas números são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtDocumento, False)
                    Return blnErro
                End If
                ' Length is measured on the untrimmed text, so "123456" passes and "1234567" is
                ' rejected. On success the field is overwritten with C_dblCampo's result, so the
                ' form then shows the converted value rather than what was typed.
                If Me.txtDocumento.Text.Length <= 6 Then
                    Me.txtDocumento.Text = C_dblCampo(Me.txtDocumento.Text)
                Else
                    MsgBox("Apenas 6 dígitos são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtDocumento, False)
                    Return blnErro
                End If

                If Trim(Me.txtModeloNF.Text) = "" Then
                    MsgBox("Modelo da nota fiscal em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtModeloNF, False)
                    Return blnErro
                End If

                If Not IsNumeric(Me.txtModeloNF.Text) Then
                    MsgBox("Apenas números são aceitos no modelo da nota fiscal !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtModeloNF, False)
                    Return blnErro
                End If

                ' The model is already known to be numeric. Listed models pass silently; any other
                ' value, for example 5 or 12, asks the user, and DefaultButton2 makes No the
                ' default answer.
                Select Case C_dblCampo(Me.txtModeloNF.Text)
                    Case 1, 2, 3, 4, 6, 7, 8, 9, 10, 11, 13, 14, 15, 16, 17, 18, 20, 21, 22, 24, 25, 26
                        ' nada aqui vai rolar mesmo.
                    Case Else
                        If MsgBox("O modelo da nota fiscal não é valido, deseja continuar ?" & vbCr & "Caso escolha SIM, lembre-se que isso poderá causar erros de validação na geração do SINTEGRA.", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                            LimpaeFoco(Me.txtModeloNF, False)
                            Return blnErro
                        End If
                End Select


                ' A blank series is kept only if the user confirms; the length check below still
                ' runs afterwards.
                If Trim(Me.txtSerieNF.Text) = "" Then
                    If MsgBox("A série da nota fiscal está em branco, deseja continuar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(Me.txtSerieNF, False)
                        Return blnErro
                    End If
                End If

                ' Measured untrimmed, so "1" passes and "10" is rejected.
                If Me.txtSerieNF.Text.Length > 1 Then
                    MsgBox("Apenas 1 dígito é aceito na série da nota fiscal !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtSerieNF, False)
                    Return blnErro
                End If

                If Trim(Me.txtSubserieNF.Text) = "" Then
                    If MsgBox("A subsérie da nota fiscal está em branco, deseja continuar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(Me.txtSubserieNF, False)
                        Return blnErro
                    End If
                End If

                ' At most two characters are accepted, so "01" passes and "001" is rejected.
                If Me.txtSubserieNF.Text.Length > 2 Then
                    MsgBox("Apenas 2 dígitos são aceitos na subsérie da nota fiscal !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtSubserieNF, False)
                    Return blnErro
                End If

                ' CFOP and the tax value fields below are checked only for being non-blank, not
                ' for numeric content.
                If Trim(Me.txtCFOP.Text) = "" Then
                    MsgBox("Formato inválido: CFOP em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtCFOP, False)
                    Return blnErro
                End If

                If Trim(Me.txtBaseCalculo.Text) = "" Then
                    MsgBox("Formato inválido: Base de cálculo em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtBaseCalculo, False)
                    Return blnErro
                End If

                If Trim(Me.txtValorICMS.Text) = "" Then
                    MsgBox("Formato inválido: Valor de ICMS em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtValorICMS, False)
                    Return blnErro
                End If

                If Trim(Me.txtIsenta.Text) = "" Then
                    MsgBox("Formato inválido: Isenta ou não-tributada em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtIsenta, False)
                    Return blnErro
                End If

                If Trim(Me.txtOutras.Text) = "" Then
                    MsgBox("Formato inválido: Outras em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.txtOutras, False)
                    Return blnErro
                End If

                ' The freight modality is read from the combo box's text, so an empty selection
                ' fails here.
                If Trim(Me.cbModalidade.Text) = "" Then
                    MsgBox("Formato inválido: Modalidade do frete em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(Me.cbModalidade, False)
                    Return blnErro
                End If
            End If

            ' Reached only when no check returned early.
            blnErro = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ValidaTxt = blnErro
    End Function


    ''' <summary>
    ''' Leaves edit mode by restoring the toolbar and cancelling the form, then reloads the grid's
    ''' selected record so the fields show stored data again.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            Me.EmGravando = False
            enabledToolBar()
            frmCancel()

            ' RowCount is checked before indexing the selected-rows array, so an empty grid skips
            ' the reload.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                ' The grid's display text of "N Controle" serves as the key passed to
                ' SelecionaRegistro.
                Dim Buscar As Object = GridView2.GetRowCellDisplayText(CInt(Row), "N Controle")
                SelecionaRegistro(Buscar, False)
            End If

            ' Focus returns to the quick-search box whether or not a record was reloaded.
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after a successful UpdateRegistro. The function name is preset to False,
    ''' so each Exit Function guard below returns False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            ' The guards run in a fixed order: locked record, then missing control number, then
            ' paid account, then permission. The user sees only the first failing reason.
            If Nao_Manipulavel Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Me.txtNumeroControle.Text = "" Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' A checked payment box marks the account as paid, and paid accounts are never updated
            ' here.
            If Me.chkPagamento.Checked Then
                MsgBox("Essa conta já foi paga e seus dados não podem ser alterados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Gravar acts as the write-permission flag; when it is False the save is refused
            ' before any validation runs.
            If Gravar = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' ValidaTxt has already shown its own message and moved focus, so this branch only
            ' returns.
            If ValidaTxt() = False Then
                Return False
            End If

            ' Declining the prompt returns False without touching the stored record.
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If UpdateRegistro() Then
                ' Without the web setting, the saved record is reselected by its control number
                ' and the grid refilled so it reflects the update.
                If Configuracoes.Config.TemWEB = False Then
                    SelecionaRegistro(Me.txtNumeroControle.Text, False)
                    PreencheGrade()
                    BotaoGravar = True
                Else
                    ' With the web setting, the form is cancelled and the grid's data source is
                    ' detached instead of being reloaded.
                    frmCancel()
                    Me.GridControl2.DataSource = Nothing
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any exception in the save path is shown, and the function returns its preset False.
            MsgBox(ex.Message)
        End Try
    End Function

End Class

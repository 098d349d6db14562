' Handles the customer registration screen's toolbar actions for insert, cancel, save and delete.
' Insert takes two clicks: while VariavelGravacao is False the click only calls
' IniciaGravacao(False); once it is True the click validates through ValidaTxt, creates a new GUID
' and sends every field to ClienteInsert. Save needs a loaded customer code, the Gravar flag,
' passing validation and a confirmation before UpdateRegistro runs. After that it reloads the
' record and grid locally, or clears the screen when Config.TemWEB is set. Cancel resets
' VariavelGravacao, the toolbar, fields and panel, then reselects a grid row.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex.App.Entities
Imports RenroNex

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "BOTÃO_INSERIR"
    ''' <summary>
    ''' Only delegates to BotaoInserir; its Boolean result is ignored and the empty Catch drops any
    ''' exception without a message.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            BotaoInserir()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after a successful insert, whether or not the user then asks for another
    ''' entry. It returns False on the first click that opens entry mode, on a validation failure
    ''' and on a failed insert.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            ' VariavelGravacao is the mode switch: False means this click starts entry mode, True
            ' means this click commits the typed record.
            If VariavelGravacao = True Then

                If ValidaTxt() = True Then
                    ' The GUID is created only after validation passes, so every insert attempt
                    ' that reaches ClienteInsert carries a fresh identifier.
                    GUID = System.Guid.NewGuid().ToString
                Else
                    BotaoInserir = False
                    Exit Function
                End If

                ' The birth date is built as day/SelectedIndex/year without padding, e.g. day "5",
                ' month index 3, year "1990" gives "5/3/1990". An empty day sends "". A region
                ' below 1 is sent as 0, and person type and CPF-on-receipt are sent as their Int16
                ' list indexes.
                If FuncoesDados.ComCLS.ClienteInsert(Config.ConexaoDados, Config.TemWEB, Me.txtNomeCliente.Text, Config.ConfigUsuarioNome, Me.txtEndereco.Text, Me.txtBairro.Text, Me.cbCidade.Text, Me.cbEstado.Text, Me.txtCEP.Text, Me.txtDDD.Text, Me.txtTelefone.Text, Me.txtFax.Text, Me.txtEmail.Text, Me.txtRG.Text, Me.txtCPF.Text, txtCartaoCredito.Text, txtNumeroCartaoCredito.Text, chkChequeSemFundo.Checked, IIf(Me.cbDia.Text <> "", Me.cbDia.Text & "/" & Me.cbMes.SelectedIndex & "/" & cbAno.Text, ""), Me.txtTipoCliente.Text, Me.chkMalaDireta.Checked, txtObservacao.Text, chkFidelidade.Checked, chkHomem.Checked, chkNaoAceitarPendura.Checked, txtTaxaEntrega.Text, txtWWW.Text, txtDesconto.Text, txtLimitePendura.Text, ClasseFuncoesGerais.ConfigLoja, Me.txtCNPJ.Text, Me.txtIE.Text, GUID, txtCodigoExterno.Text, txtObservacao_Bloqueio.Text, chkClienteEspecial.Checked, txtTextoClienteEspecial.Text, txtCodSegurancaCartao.Text, txtValidadeCartao.Text,
                                          Me.cbTipoMidia.Text, Me.cbTipoMoradia.Text, Me.txtContadorCEP.Text, False, True, txtCNPJEmpresa.Text, txtNomeEmpresa.Text, txtCodigoSetorEmpresa.Text, txtNomeSetorEmpresa.Text, txtCodigoTipoFuncionario.Text, txtNomeTipoFuncionario.Text, Nothing, txtNumeroCracha.Text, txtNumerico.Text, txtComplemento.Text,
                                          cbCidade.SelectedValue, cbEstado.SelectedValue, IIf(cbRegiao.SelectedValue < 1, 0, cbRegiao.SelectedValue), txtContato.Text, txtDDDCelular.Text, txtTelefoneCelular.Text, txtDDDFax.Text, txtDDDComercial.Text, txtTelefoneComercial.Text, txtEmailAlternativo.Text, Convert.ToInt16(cbTipoPessoa.SelectedIndex), Convert.ToInt16(cbCPFNota.SelectedIndex), chkFidelidadeWeb.Checked, chkCpfNoCupomFiscalFidelidade.Checked, txtNomeTimeFutebol.Text) = True Then

                    FuncoesDados.FrmEvento()

                Else
                    BotaoInserir = False
                    Exit Function
                End If

                ' With the standard MsgBox codes, 4 asks Yes/No and 6 is Yes. Yes clears the
                ' screen for another entry and stays in entry mode, while No ends entry mode
                ' through FinalizaGravacao.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas ?", 4, Config.paf_nome) = 6 Then
                    LimpaTxtTela()
                    If Config.TemWEB = False Then
                        ' In local mode the grid is rebuilt so the new customer appears. In web
                        ' mode it is only unbound.
                        ModoCarregamentoGrade()

                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If


                    txtNomeCliente.Focus()
                    BotaoInserir = True
                Else
                    FinalizaGravacao()
                    BotaoInserir = True
                    Exit Function
                End If

            Else
                IniciaGravacao(False)
            End If

        Catch ex As Exception
            ' Errors are both shown to the user and recorded through MontaInsertErro.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first failure, showing a message and moving
    ''' focus with LimpaeFoco. It returns True only when every check passes. It also blanks txtCNPJ
    ''' or txtCPF depending on the person type, and any exception shows its message and yields
    ''' False.
    ''' </summary>
    Private Function ValidaTxt() As Boolean
        ValidaTxt = False
        Dim dtvalida As String
        Try

            If Trim(txtNomeCliente.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNomeCliente, False)
                Exit Function
            End If

            ' Both fields empty gives one combined message. Otherwise each of the pair is checked
            ' on its own, so both DDD and phone are always required.
            If String.IsNullOrWhiteSpace(Trim(txtDDD.Text)) And String.IsNullOrWhiteSpace(Trim(txtTelefone.Text)) Then
                MsgBox("Formato inválido: DDD e Telefone em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDDD, False)
                Exit Function

            Else

                If Trim(txtDDD.Text) = "" Then
                    MsgBox("Formato inválido: DDD em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDDD, False)
                    Exit Function
                End If

                If Trim(txtTelefone.Text) = "" Then
                    MsgBox("Formato inválido: Telefone em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtTelefone, False)
                    Exit Function
                End If
            End If


            If Me.cbTipoPessoa.Text = "" Then
                MsgBox("Formato inválido: Tipo de Pessoa em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbTipoPessoa, False)
                Exit Function
            Else

                ' The region is mandatory only when RegiaoObrigatoria says so, and a SelectedValue
                ' below 1 counts as no region chosen.
                If FuncoesDados.ComCLS.RegiaoObrigatoria() AndAlso cbRegiao.SelectedValue < 1 Then
                    MsgBox("Selecione uma Região !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(cbRegiao, False)
                    Exit Function
                End If

                ''Verifica E-mail Alternativo
                If txtEmailAlternativo.Text <> "" Then
                    If FuncoesDados.ComCLS.ValidaEMail(txtEmailAlternativo.Text) = False Then
                        MsgBox("Formato inválido: E-mail Alternativo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtEmailAlternativo, False)
                        Exit Function
                    End If
                End If

                'Verifica Se entrou com coisa na Data de Nasc

                If Trim(Me.cbDia.Text) <> "" Or Trim(Me.cbMes.Text) <> "" Or Trim(Me.cbAno.Text) <> "" Then
                    ' Once any part of the birth date is filled, all three become mandatory, and a
                    ' SelectedValue of 0 for day or year counts as not chosen.
                    If Me.cbDia.SelectedValue = 0 Then
                        MsgBox("Formato inválido: A data de nascimento deve ser informado o Dia !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbDia, False)
                        Exit Function
                    End If

                    If Me.cbMes.SelectedItem = "" Then
                        MsgBox("Formato inválido: A data de nascimento deve ser informado o Mês !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbMes, False)
                        Exit Function
                    End If

                    If Me.cbAno.SelectedValue = 0 Then
                        MsgBox("Formato inválido: A data de nascimento deve ser informado o Ano !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbAno, False)
                        Exit Function
                    End If

                    'valida se a data existe
                    dtvalida = Me.cbMes.SelectedIndex
                    ' The month number is the list index padded to two digits, e.g. day "7", index
                    ' 3, year "1985" gives "07/03/1985". IsDate then reads this string using the
                    ' current culture's date format.
                    dtvalida = dtvalida.PadLeft(2, "0")
                    dtvalida = Me.cbDia.Text.PadLeft(2, "0") & "/" & dtvalida & "/" & Me.cbAno.Text

                    If IsDate(dtvalida) = False Then
                        MsgBox("Formato inválido: A data de nascimento inválida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbDia, False)
                        Exit Function
                    End If
                    ' Comparing the first five characters rejects 29 February in every year, leap
                    ' years included.
                    If Mid(dtvalida, 1, 5) = "29/02" Then
                        MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbDia, False)
                        Exit Function
                    End If

                    ' Today's date is rejected as well as future dates, because the test is >=
                    ' Now.Date.
                    If CDate(dtvalida) >= Now.Date Then
                        MsgBox("Formato inválido: A data de nascimento não pode ser maior que a data atual!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(cbDia, False)
                        Exit Function
                    End If

                End If

            End If


            ' A filled CEP must be at least nine characters, with five digits, a hyphen in
            ' position six and three digits after it, e.g. "01310-100".
            If txtCEP.Text <> "" AndAlso (Me.txtCEP.Text.Length < 9 Or IsNumeric(Mid(txtCEP.Text, 1, 5)) = False Or Mid(txtCEP.Text, 6, 1) <> "-" Or IsNumeric(Mid(txtCEP.Text, 7, 3)) = False) Then
                MsgBox("Formato inválido: CEP !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtCEP, False)
                Exit Function
            End If

            If txtEmail.Text <> "" Then
                If FuncoesDados.ComCLS.ValidaEMail(txtEmail.Text) = False Then
                    ' Unlike the alternate e-mail check, no message box is shown here before the
                    ' focus moves.
                    FuncoesDados.LimpaeFoco(txtEmail, False)
                    Exit Function
                End If
            End If

            ' Only the text "Física" keeps CPF and clears CNPJ; any other person type clears CPF
            ' and keeps CNPJ. An empty CPF or CNPJ passes without being checked.
            If Me.cbTipoPessoa.Text = "Física" Then
                Me.txtCNPJ.Text = ""

                If Trim(Me.txtCPF.Text) <> "" Then
                    If FuncoesDados.ComCLS.ValidaCPF(Trim(Me.txtCPF.Text)) = False Then
                        FuncoesDados.MontaMsgBox("CPF Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtCPF, False)
                        Exit Function
                    End If
                End If

            Else
                Me.txtCPF.Text = ""
                If Trim(Me.txtCNPJ.Text) <> "" Then
                    If FuncoesDados.ComCLS.ValidaCNPJ(Trim(Me.txtCNPJ.Text)) = False Then
                        FuncoesDados.MontaMsgBox("CNPJ Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtCNPJ, False)
                        Exit Function
                    End If
                End If
            End If

            ' Both sides go through CDbl2, so the limit is parsed with a comma decimal. Before the
            ' message, the fidelity panel is collapsed and FrmEvento runs.
            If FuncoesDados.CDbl2(txtDesconto.Text) > FuncoesDados.CDbl2("99,99") Then
                Me.OutlookPanelFidelidade.Collapsed = True
                FuncoesDados.FrmEvento()
                MsgBox("O valor do desconto deve ser menor que 99,99% !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDesconto, False)
                Exit Function
            End If

            ' A SelectedValue of 0 is treated as no city chosen.
            If Me.cbCidade.SelectedValue = 0 Then
                MsgBox("Selecione uma cidade !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbCidade, False)
                Exit Function
            End If

            If Trim(Me.txtBairro.Text) = "" Then
                MsgBox("Formato inválido: Bairro em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtBairro, False)
                Exit Function
            End If

            If Trim(Me.txtEndereco.Text) = "" Then
                MsgBox("Formato inválido: Endereço em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtEndereco, False)
                Exit Function
            End If

            If Trim(Me.txtNumerico.Text) = "" Then
                MsgBox("Formato inválido: Numero em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumerico, False)
                Exit Function
            End If

            ' For any person type other than "Física", txtCPF was just blanked above, so checking
            ' Fidelidade Web always stops here for those customers.
            If chkFidelidadeWeb.Checked And txtCPF.Text.Length = 0 Then
                MsgBox("Ao selecionar a opção Fidelidade Web é necessário que o CPF do cliente esteja preenchido!", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtCPF, False)
                Exit Function
            End If


            ValidaTxt = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "BOTÃO_CANCELAR"
    ''' <summary>
    ''' Only delegates to BotaoCancela; the empty Catch drops any exception.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry-mode flag first, so a later Inserir click starts a new entry instead of
    ''' committing, and only then resets the toolbar, fields and panel.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaTxtTela()
            VoltaPanelOriginal()

            ''parte que traz o ultimo registro depois do cancela
            If GridView2.RowCount > 0 Then

                ' Reselecting a row brings back the record shown before the cancel. If that fails,
                ' the method returns before focusing the quick search box.
                If SelecionaLinhaGrid() = False Then
                    Exit Sub
                End If
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "BOTÃO_GRAVAR"
    ''' <summary>
    ''' Only delegates to BotaoGravar, ignoring its result and dropping any exception.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try

            BotaoGravar()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the update succeeds and the follow-up reload or clear completes.
    ''' Every earlier exit returns False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False
        Try
            ' An empty customer code means no record is loaded, so saving stops silently.
            If Me.txtCodigoCliente.Text = "" Then
                BotaoGravar = False
                Exit Function
            End If

            ' The Gravar flag acts as the edit permission; without it the user sees "Acesso
            ' negado!" and nothing is validated.
            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If ValidaTxt() = False Then
                BotaoGravar = False
                Exit Function
            End If


            ' In the standard MsgBox codes 7 is No, which cancels the save; any other answer goes
            ' on to UpdateRegistro.
            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            Else

                If UpdateRegistro() = False Then
                    BotaoGravar = False
                    Exit Function
                End If

                If Config.TemWEB = False Then

                    ' In local mode the saved customer is read back by code and store, and then
                    ' the grid is rebuilt. Either step failing makes the save report False even
                    ' though the update already ran.
                    If SelecionaRegistro(Me.txtCodigoCliente.Text, False, Me.txtLoja.Text) = False Then
                        BotaoGravar = False
                        Exit Function
                    End If
                    If ModoCarregamentoGrade() = False Then
                        BotaoGravar = False
                        Exit Function
                    End If
                Else

                    ' In web mode nothing is reloaded; the fields are cleared and the grid is
                    ' unbound.
                    LimpaTxtTela()
                    Me.GridControl2.DataSource = Nothing
                End If
            End If

            BotaoGravar = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region


#Region "BOTÃO_EXCLUIR"
    ''' <summary>
    ''' Only delegates to BotaoExcluir; the empty Catch drops any exception.
    ''' </summary>
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try

            BotaoExcluir()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class

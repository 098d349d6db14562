' Drives the toolbar actions of an account registration form: insert, save, cancel, delete and
' close, plus quick-search filtering of the grid and stepping between its rows. Insert and save
' both pass through VerificaCamposObrigatorio before InserirRegistro or UpdateRegistro writes the
' record, and deletion runs a stored procedure. Afterwards the grid is reloaded through
' ModoCarregamentoGrade, or, when Config.TemWEB is set, the grid is emptied and the fields
' cleared. VariavelGravacao marks an insert in progress; it switches the insert button between its
' two phases and blocks grid clicks and closing. Row holds the current grid row handle, and
' records are always loaded by the "Código Conta" display text passed to SelecionaRegistro.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports TalraRel.DebitoAutomatico.Classes
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports Fidelidade.Services.DtoClass
Imports Microsoft.SqlServer.Management.Smo

Partial Public Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Two-phase insert. When VariavelGravacao is False the call only starts entry through
    ''' IniciaGravacao and returns False. When it is True, the fields are validated and inserted,
    ''' and the user chooses whether to enter another record or finish through FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            If VariavelGravacao = True Then

                If Not VerificaCamposObrigatorio() Then
                    BotaoInserir = False
                    Exit Function
                End If

                If Not InserirRegistro() Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Processes pending window messages so the form can repaint after the insert
                ' before the modal question appears.
                Application.DoEvents()

                ' 6 is the value of MsgBoxResult.Yes. Any other answer finishes the insert instead
                ' of clearing the form for another one.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = 6 Then

                    LimpaCampos()

                    ' In web mode the full grid is not reloaded; it is only emptied, matching the
                    ' behaviour after save and delete.
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtCodigoConta.Focus()

                    BotaoInserir = True
                    Exit Function
                Else

                    FinalizaGravacao()

                    BotaoInserir = True
                    Exit Function

                End If

            Else

                IniciaGravacao(False)

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message, focuses the offending
    ''' field and returns False. Any exception also yields False, because the result was set to
    ''' False before the Try.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try

            If Trim(txtCodigoConta.Text) = "" Then
                MontaMsgBox("Formato inválido: Código da Conta em branco!", 2, Config.paf_nome)
                txtCodigoConta.Focus()
                Exit Function
            Else
                ' A code that is not blank but converts to zero through CDblMister, such as "000",
                ' is rejected as well.
                If CDblMister(txtCodigoConta.Text) = 0 Then
                    MontaMsgBox("Formato inválido: Código da Conta não pode ser zero!", 2, Config.paf_nome)
                    txtCodigoConta.Focus()
                    Exit Function
                End If
            End If

            If Trim(txtNomeConta.Text) = "" Then
                MontaMsgBox("Formato inválido: Nome da Conta em branco!", 2, Config.paf_nome)
                txtNomeConta.Focus()
                Exit Function
            End If

            If Trim(txtCodigoBanco.Text) = "" Then
                MontaMsgBox("Formato inválido: Código do Banco em branco!", 2, Config.paf_nome)
                txtCodigoBanco.Focus()
                Exit Function
            End If

            ' Without ckbHabilitado the CPF/CNPJ is optional but checked if typed. The checked
            ' case requires it and validates it in the block further down, so only one of the two
            ' blocks runs.
            If txtCpfCnpj.Text.Trim <> String.Empty And Not ckbHabilitado.Checked Then
                ' Strips the '.', '-' and '/' mask characters. Eleven characters or fewer are
                ' checked as CPF, anything longer as CNPJ; for example, a formatted 14-digit value
                ' goes to ValidaCNPJ.
                Dim strCpfCpnj = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "")
                If Not String.IsNullOrWhiteSpace(strCpfCpnj) Then
                    If strCpfCpnj.Length <= 11 Then
                        If Not ComCLS.ValidaCPF(strCpfCpnj) Then
                            MsgBox("CPF Inválido. Verifique os valores digitados!", vbExclamation, Config.paf_nome)
                            LimpaeFoco(txtCpfCnpj, False)
                            Exit Function
                        End If
                    Else
                        If Not ComCLS.ValidaCNPJ(strCpfCpnj) Then
                            MsgBox("CNPJ Inválido. Verifique os valores digitados!", vbExclamation, Config.paf_nome)
                            LimpaeFoco(txtCpfCnpj, False)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' The enabled checkbox makes agency, current account with digit, payee name, CPF/CNPJ
            ' and agreement code with digit all mandatory.
            If ckbHabilitado.Checked Then

                If Trim(txtCodAgencia.Text) = "" Then
                    MontaMsgBox("Formato inválido: Número da agência em branco!", 2, Config.paf_nome)
                    txtCodAgencia.Focus()
                    Exit Function
                End If

                If Trim(txtContaCorrente.Text) = "" Then
                    MontaMsgBox("Formato inválido: Número da Conta Corrente em branco!", 2, Config.paf_nome)
                    txtContaCorrente.Focus()
                    Exit Function
                End If

                If Trim(txtDigitoVerificadorContaCorrente.Text) = "" Then
                    MontaMsgBox("Formato inválido: Dígito Verificador da Conta Corrente em branco!", 2,
                                Config.paf_nome)
                    txtDigitoVerificadorContaCorrente.Focus()
                    Exit Function
                End If

                ' Bank code "033" gets two extra checks from Auxiliar. The first covers agency,
                ' account and digit together, and the second covers the account type.
                If Trim(txtCodigoBanco.Text) = "033" Then
                    If Not Auxiliar.ValidarNumeroContaCorrenteSantander(txtCodAgencia.Text, txtContaCorrente.Text, txtDigitoVerificadorContaCorrente.Text) Then
                        MontaMsgBox("Formato inválido: Número de Conta Corrente Inválido, Verifique os campos Agencia, Conta Corrente e o correspondente Dígito Verificador!", 2, Config.paf_nome)
                        txtContaCorrente.Focus()
                        Exit Function
                    End If

                    If ckbHabilitado.Checked AndAlso
                       Not Auxiliar.ValidarTipoContaCorrenteSantander(txtContaCorrente.Text) Then
                        MontaMsgBox("Formato inválido: Tipo de Conta Corrente Inválido, Verifique o campo Conta Corrente!", 2, Config.paf_nome)
                        txtContaCorrente.Focus()
                        Exit Function
                    End If
                End If

                If Trim(txtNomeFavorecido.Text) = "" Then
                    MontaMsgBox("Formato inválido: Nome do Favorecido em branco!", 2, Config.paf_nome)
                    txtNomeFavorecido.Focus()
                    Exit Function
                End If

                If Trim(txtCpfCnpj.Text) = "" Then
                    MontaMsgBox("Formato inválido: CPF/CNPJ do favorecido em branco!", 2, Config.paf_nome)
                    txtCpfCnpj.Focus()
                    Exit Function
                End If

                If Trim(txtCodigoConvenio.Text) = "" Then
                    MontaMsgBox("Formato inválido: Código do Convenio em branco!", 2, Config.paf_nome)
                    txtCodigoConvenio.Focus()
                    Exit Function
                End If

                If Trim(txtDigitoConvenio.Text) = "" Then
                    MontaMsgBox("Formato inválido: Dígito Verificador do Convênio em branco!", 2, Config.paf_nome)
                    txtDigitoConvenio.Focus()
                    Exit Function
                End If

                ' Same mask stripping and CPF/CNPJ length rule as the optional block above, now
                ' applied to a value that is known to be non-blank.
                Dim strCpfCpnj = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "")
                If Not String.IsNullOrWhiteSpace(strCpfCpnj) Then
                    If strCpfCpnj.Length <= 11 Then
                        If Not ComCLS.ValidaCPF(strCpfCpnj) Then
                            MsgBox("CPF Inválido. Verifique os valores digitados!", vbExclamation, Config.paf_nome)
                            LimpaeFoco(txtCpfCnpj, False)
                            Exit Function
                        End If
                    Else
                        If Not ComCLS.ValidaCNPJ(strCpfCpnj) Then
                            MsgBox("CNPJ Inválido. Verifique os valores digitados!", vbExclamation, Config.paf_nome)
                            LimpaeFoco(txtCpfCnpj, False)
                            Exit Function
                        End If
                    End If
                End If
            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Leaves insert mode, restores the toolbar and clears the fields. It then reloads the record
    ''' of the first selected grid row so the form shows an existing record again.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            ' The code field is locked again outside insert mode.
            txtCodigoConta.ReadOnly = True

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                Dim mycodigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                SelecionaRegistro(mycodigo, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the loaded record. The steps, in order, are: require a loaded code, check the Gravar
    ''' permission flag, validate, ask for confirmation (7 is MsgBoxResult.No) and call
    ''' UpdateRegistro. Any failure returns False and leaves the form as it was.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            If txtCodigoConta.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            If Not Gravar Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                BotaoGravar = False
                Exit Function
            End If

            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                BotaoGravar = False
                Exit Function
            End If

            ' Outside web mode the saved record is reloaded by its code before the grid refresh,
            ' so the fields show the stored values.
            If Not Config.TemWEB Then

                SelecionaRegistro(txtCodigoConta.Text, False)

                ModoCarregamentoGrade()
            Else

                LimpaCampos()

                GridControl2.DataSource = Nothing

            End If

            BotaoGravar = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Deletes the loaded account for the current store (ConfigLoja) through a stored procedure,
    ''' then reselects a nearby row or clears the form.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        Try

            If txtCodigoConta.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado!", 2, Config.paf_nome)
                Exit Function
            End If

            If Not Excluir Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir a Conta: " & txtNomeConta.Text & "?", 5, Config.paf_nome) = 7 Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Both arguments are passed through Formata_Numerico_Dados before being concatenated
            ' into the command text.
            Dim sSQL As String = "Execute Contas_Financeiras_Delete_Registro " & Formata_Numerico_Dados(txtCodigoConta.Text) & "," &
                                 Formata_Numerico_Dados(ConfigLoja)

            If Not InserirAtualizaRegistro(Config.ConexaoDados, sSQL, Config.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            If Not Config.TemWEB Then

                If Not ModoCarregamentoGrade() Then
                    BotaoExcluir = False
                    Exit Function
                End If

                ' Row still holds the handle from before the reload. If that position no longer
                ' exists, its display text is empty and the last row is selected instead. For
                ' example, with 5 rows and row 4 deleted, the reload gives 4 rows, row 4 is empty,
                ' and Row becomes 3.
                If GridView2.RowCount <> 0 Then
                    Dim mycode As Object
                    mycode = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                    If mycode = "" Then
                        Row = GridView2.RowCount - 1
                        mycode = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(mycode, False)
                Else
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            txtBuscaRapida.Focus()

            BotaoExcluir = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Closing is refused while an insert is in progress. Otherwise the form closes only after the
    ''' user confirms with 6 (Yes).
    ''' </summary>
    Private Sub FechaTela()

        Try

            If Not VariavelGravacao Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = 6 Then
                    Me.Close()
                    Exit Sub
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2,
                            Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Enter runs the quick search. Exceptions here are swallowed silently, unlike in the toolbar
    ''' actions.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtBuscaRapida.KeyDown

        Try

            If e.KeyCode = Keys.Return Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the unfiltered grid.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            txtBuscaRapida.Text = ""

            If Not ModoCarregamentoGrade() Then Exit Sub

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Builds the filter call from the criterion chosen in cBoxPesquisa. The combo's display text
    ''' is passed as the first argument, and the search value and store follow.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' In web mode searches shorter than three characters are rejected, so a one-character
            ' text such as "a" never reaches the server.
            If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                MontaMsgBox("Só serão aceitos acima de 2 caracteres!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Dim sSQL As String

            ' Indexes 1 and 3 send the value as a number. Indexes 4 and 5 wrap the text in '%' on
            ' both sides for a contains-style match, and indexes 0 and 2 send the text unchanged.
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 3

                    sSQL = "Execute Contas_Financeiras_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," &
                           Formata_Numerico_Dados(txtBuscaRapida.Text) & "," &
                           Formata_Numerico_Dados(ConfigLoja)

                Case 4, 5
                    sSQL = "Execute Contas_Financeiras_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," &
                           Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," &
                           Formata_Numerico_Dados(ConfigLoja)

                Case 0, 2
                    sSQL = "Execute Contas_Financeiras_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," &
                           Formata_Texto_Dados(txtBuscaRapida.Text) & "," &
                           Formata_Numerico_Dados(ConfigLoja)
            End Select


            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, sSQL, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
                Exit Sub
            End If

            ' An empty result leaves the grid empty and returns focus to the search box for
            ' another try.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Filter button, same path as pressing Enter in the search box.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            FiltraGrade()

        Catch
        End Try

    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cBoxPesquisa.SelectedIndexChanged

        Try

            SelecionaCriterio()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Matches the search box format to the criterion and clears the old text so a value typed for
    ''' one format is not kept under another. Indexes 1 and 3 take up to 8 characters, as a code or
    ''' a number; every other index takes up to 50 characters of text.
    ''' </summary>
    Private Sub SelecionaCriterio()

        Try

            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
                    txtBuscaRapida.MaxLength = 8
                Case 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
                    txtBuscaRapida.MaxLength = 8
                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The left arrow in the criterion combo sends focus back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cBoxPesquisa.KeyDown

        Try

            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the row after the first selected one. It stops at the last row; for example, with
    ''' 10 rows and row 9 selected, 9 + 1 equals RowCount. It also stops when the next row has no
    ''' code.
    ''' </summary>
    Private Sub ProximoRegistro()

        Dim VarCorrente As String

        Try

            If GridView2.RowCount = 0 Then
                Exit Sub
            Else

                If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then
                    Exit Sub
                Else

                    Row = GridView2.GetSelectedRows()(0)
                    VarCorrente = GridView2.GetRowCellDisplayText(Row + 1, "Código Conta")

                    If VarCorrente = "" Then
                        Exit Sub
                    End If

                    ' The record is loaded before the focused row moves, so the fields and the
                    ' grid highlight end on the same row.
                    SelecionaRegistro(VarCorrente, False)
                    GridView2.FocusedRowHandle = Row + 1

                End If

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the row before the first selected one and does nothing at row 0. Unlike the
    ''' next-row move, it does not check for an empty code before loading.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Dim VarCorrente As String

        Try

            If GridView2.RowCount = 0 Then
                Exit Sub
            Else

                If GridView2.GetSelectedRows()(0) = 0 Then
                    Exit Sub
                Else

                    Row = GridView2.GetSelectedRows()(0)
                    VarCorrente = GridView2.GetRowCellDisplayText(Row - 1, "Código Conta")

                    SelecionaRegistro(VarCorrente, False)
                    GridView2.FocusedRowHandle = Row - 1

                End If

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the record of the focused row. DevExpress uses negative handles for group rows and for
    ''' no row, and those are skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            Dim mycode As String = GridView2.GetRowCellDisplayText(Row, "Código Conta")

            SelecionaRegistro(mycode, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Grid clicks are ignored during an insert so selecting a row cannot overwrite the fields of
    ''' the record being entered.
    ''' </summary>
    Private Sub GridControl2_Click(sender As Object, e As System.EventArgs) Handles GridControl2.Click

        Try

            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
            End If

        Catch
        End Try

    End Sub

End Class

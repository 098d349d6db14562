' Handles record navigation, deletion, quick search and the linking of level-2 accounts for the
' chart-of-accounts form. Most actions share one chain: load a record by its code from the main
' grid GridView2, refill the cbPlanos2 combo, then reload the linked-accounts grid GridView1
' through SelecionaVinculado. Each step returns a Boolean, and the chain stops at the first False,
' so later steps never run on a half-loaded form. ComGravacao marks an insert in progress and
' blocks navigation and closing. arzRow is shared state holding the row handle that navigation,
' deletion and unlinking work from.
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util

Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes the loaded account after checking selection, the arzDelete permission and user
    ''' confirmation, then loads a neighbouring record. Returns True only after that reload chain
    ''' succeeds. Any exception is shown in a message box and leaves the result False.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try
            ' lblCodigoConta holds the code of the loaded account, so an empty label means no
            ' record is loaded.
            If SeVazio(lblCodigoConta.Text) Then
                MsgBox("Selecione algum registro !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If arzDelete = False Then
                MsgBox("Acesso negado !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' vbDefaultButton2 makes No the default button, so pressing Enter on this prompt does
            ' not delete.
            If MsgBox("Deseja excluir o plano de contas (" & txtNomePlano.Text & ") ?", vbQuestion + vbYesNo + vbDefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If

            ' GridView1 lists the level-2 accounts linked to this one. A non-zero count needs a
            ' second confirmation before the delete procedure runs.
            If GridView1.DataRowCount <> 0 Then
                If MsgBox("Este plano de contas possui vínculos! " & vbCr & " Deseja continuar e desvincula-lo?", vbQuestion + vbYesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    BotaoExcluir = False
                    Exit Function
                End If
            End If

            ' crtNumero formats the code as a numeric argument. If DeletaRegistro returns False,
            ' the method stops and the grid and form are left as they were.
            If ComCLS.DeletaRegistro(Configuracoes.Config.ConexaoDados, "Execute Plano_Contas_Delete_Registro " & crtNumero(lblCodigoConta.Text), Configuracoes.Config.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            ' In web mode the full list is not reloaded. The grid is emptied and the form cleared,
            ' so the user starts from a new search, and the function exits with its result still
            ' False.
            If Configuracoes.Config.TemWEB = True Then
                GridControl2.DataSource = Nothing
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            ' The full list is reloaded so the deleted row is gone before the next record is
            ' chosen.
            If PreencheGrade() = False Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Deleting the only remaining row leaves nothing to show, so the form is cleared.
            If GridView2.RowCount = 0 Then
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            FrmNullo()

            ' arzRow still holds the handle last set by selection or navigation. After the reload
            ' that handle shows the following record. For example, deleting handle 3 of 5 rows
            ' leaves 4, and handle 3 now holds what was row 4.
            Dim CodigoPlano As String = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")

            ' An empty code means the handle is past the end, because the deleted row was the last
            ' one. For example, with handle 4 and 4 remaining rows, arzRow becomes 3 and that row
            ' gets the focus.
            If SeVazio(CodigoPlano) = True Then
                arzRow = GridView2.RowCount - 1
                CodigoPlano = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")
                GridView2.FocusedRowHandle = arzRow
            End If

            ' Same three-step load used by navigation: record fields, unlinked level-2 combo, then
            ' linked list.
            If SelecionaRegistro(CodigoPlano, False) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            If PlanoCarrega2() = False Then
                BotaoExcluir = False
                Exit Function
            End If

            If SelecionaVinculado(lblCodigoConta.Text, False) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            LimpaeFoco(txtBuscaRapida, False)
            BotaoExcluir = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    '#### BOTOES CONTROLE ####

    Private Sub FrmClose()
        Try

            ' While an insert is pending the form refuses to close. Otherwise FrmEvento runs
            ' before the user is asked to confirm closing.
            If ComGravacao = False Then
                FrmEvento()
                If MsgBox("Deseja encerrar a tela ?", vbQuestion + vbYesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", vbExclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


   
    ''' <summary>
    ''' Loads the row after the first selected row of GridView2. Returns False on an empty grid, on
    ''' the last row, on an empty code, or when any load step fails.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        ProximoRegistro = False
        Try
            If GridView2.RowCount <= 0 Then
                ProximoRegistro = False
                Exit Function
            End If

            ' Stops on the last row. For example, with 10 rows and handle 9 selected, 9 + 1 = 10
            ' equals RowCount.
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If
            ' arzRow keeps the current handle, and the next record is read at arzRow + 1.
            arzRow = GridView2.GetSelectedRows(0)

            Dim CodigoPlano As String = GridView2.GetRowCellDisplayText(arzRow + 1, "Código Conta")

            If SeVazio(CodigoPlano) = True Then
                ProximoRegistro = False
                Exit Function
            End If

            If SelecionaRegistro(CodigoPlano, False) = False Then
                ProximoRegistro = False
                Exit Function
            End If

            If PlanoCarrega2() = False Then
                ProximoRegistro = False
                Exit Function
            End If

            If SelecionaVinculado(CodigoPlano, False) = False Then
                ProximoRegistro = False
                Exit Function
            End If

            ' Focus moves only after every load step has succeeded, so a failed load leaves the
            ' grid on the old row.
            GridView2.FocusedRowHandle = arzRow + 1
            ProximoRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Mirror of ProximoRegistro that moves to the previous row. It also clears the form with
    ''' FrmNullo before loading.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        AnteriorRegistro = False
        Try


            If GridView2.RowCount <= 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            ' Handle 0 is the first row, so there is no previous record.
            If GridView2.GetSelectedRows(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If
            arzRow = GridView2.GetSelectedRows(0)
            FrmNullo()

            ' The code is read at arzRow - 1 here and read again for SelecionaVinculado. arzRow is
            ' not changed between the two reads.
            If SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "Código Conta"), False) = False Then
                AnteriorRegistro = False
                Exit Function
            End If


            If PlanoCarrega2() = False Then
                AnteriorRegistro = False
                Exit Function
            End If


            If SelecionaVinculado(GridView2.GetRowCellDisplayText(arzRow - 1, "Código Conta"), False) = False Then
                AnteriorRegistro = False
                Exit Function
            End If
            GridView2.FocusedRowHandle = arzRow - 1
            AnteriorRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    '#### SELECIONA LINHA ####
    Private Function SelecionaLinha() As Boolean
        ' Loads the record on GridView2's focused row through the same three-step chain, without
        ' moving the focus.
        SelecionaLinha = False
        Try

            ' Negative handles, such as DevExpress group rows or no focused row, carry no account
            ' code and are rejected.
            arzRow = GridView2.FocusedRowHandle
            If arzRow < 0 Then
                SelecionaLinha = False
                Exit Function
            End If

            ' The display text is converted implicitly to Integer. Non-numeric text raises an
            ' exception, which is caught and shown.
            Dim Codigo As Integer = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")
            FrmNullo()


            If SelecionaRegistro(Codigo, False) = False Then
                SelecionaLinha = False
                Exit Function
            End If

            If PlanoCarrega2() = False Then
                SelecionaLinha = False
                Exit Function
            End If

            If SelecionaVinculado(Codigo, False) = False Then
                SelecionaLinha = False
                Exit Function
            End If

            SelecionaLinha = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            ' Enter runs the quick filter. Errors here and in the other event handlers below are
            ' caught and dropped without a message.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If

        Catch ex As Exception
            Dim erro As Exception = ex
        End Try
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clears the search text and reloads the unfiltered list, then returns focus to the
            ' search box.
            EmBranco(txtBuscaRapida)
            If PreencheGrade() = True Then
                LimpaeFoco(txtBuscaRapida, False)
            Else
                MsgBox("Erro no carregamento da lista !", vbCritical, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            Dim erro As Exception = ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds a filter stored-procedure call from the column chosen in cBoxPesquisa and the search
    ''' text, then loads the result into GridControl2. Returns True even when no rows match.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        FiltraGrade = False
        Try

            ' Empty text is always rejected. Text columns in web mode also need at least 3
            ' characters: "ab" is refused, "abc" is accepted.
            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 2
                    If SeVazio(txtBuscaRapida.Text) Then
                        MsgBox("Use algum critério !", vbExclamation, Configuracoes.Config.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Function
                    End If
                Case Else
                    If SeVazio(txtBuscaRapida.Text) Then
                        MsgBox("Use algum critério !", vbExclamation, Configuracoes.Config.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Function
                    End If

                    If Configuracoes.Config.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                        MsgBox("Apenas são aceitos acima de 2 caracteres !", vbExclamation, Configuracoes.Config.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Function
                    End If

            End Select

            Dim strQuery As String

            ' Indexes 0 and 2 are numeric columns matched by value, and 1, 3 and 4 are text
            ' columns. The column caption in cBoxPesquisa.Text goes to the procedure as its first
            ' argument.
            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 2

                    strQuery = "Execute Plano_Contas_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text)

                Case 1, 3, 4

                    ' The text is wrapped in % wildcards for a contains match, so "abc" is sent as
                    ' "%abc%".
                    strQuery = "Execute Plano_Contas_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

            End Select

            If GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl2, strQuery, Configuracoes.Config.TemWEB) = False Then
                FiltraGrade = False
                Exit Function
            Else
                ' An empty result is reported to the user but is not treated as a failure.
                If GridView2.RowCount = 0 Then
                    MsgBox("Nenhum registro encontrado !", vbExclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                End If
            End If
            FiltraGrade = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            FiltraGrade()

        Catch ex As Exception
            Dim erro As Exception = ex
        End Try
    End Sub

    ''' <summary>
    ''' Matches the search box to the chosen column. Index 0 takes up to 4 digits, index 2 takes a
    ''' single digit, and text columns take up to 50 characters. The old search text is cleared
    ''' first.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try

            EmBranco(txtBuscaRapida)

            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 3, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
                    txtBuscaRapida.MaxLength = 50

                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 1

                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 4

            End Select
        Catch ex As Exception
            Dim erro As Exception = ex
        Finally
            ' Runs in Finally so the search box gets the focus back even if setting the format
            ' fails.
            LimpaeFoco(txtBuscaRapida, False)
        End Try

    End Sub

   
    '#### KEYUP GRADE PRINCIPAL ####
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        ' Handled on key up, after the grid has already moved its focused row, so SelecionaLinha
        ' reads the new row. Nothing happens while an insert is pending.
        Try
            If ComGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinha()
                    txtNomePlano.Focus()
                    e.Handled = False

                ElseIf e.KeyCode = Keys.Down Or _
                   e.KeyCode = Keys.PageDown Or _
                   e.KeyCode = Keys.Up Or _
                   e.KeyCode = Keys.PageUp Then
                    SelecionaLinha()
                    e.Handled = False

                End If

            Else
            End If
        Catch ex As Exception
            Dim erro As Exception = ex
        End Try

    End Sub

    '#### CLICK GRADE PRINCIPAL ####
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ' Clicking a row loads it unless an insert is pending.
            If ComGravacao = False Then
                SelecionaLinha()
            End If

        Catch ex As Exception
            Dim erro As Exception = ex
        End Try

    End Sub

    '#### KEYDOWN TELA  PRIINCIPAL ####
    Private Sub FRM_Cadastro_Plano_Contas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' PageDown and PageUp move between records only when no insert is pending.
            If ComGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False

                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False

                End If
            Else
            End If

            ' Escape always goes to FrmClose, which itself refuses to close during an insert.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If

        Catch ex As Exception
            Dim erro As Exception = ex
        End Try

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group after regrouping so the data rows stay visible.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
            Dim erro As Exception = ex

        End Try
    End Sub


    Private Sub FRM_Cadastro_Plano_Contas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            ' FrmOpen is a one-shot flag. The first paint puts the focus on the search box, then
            ' the flag is cleared so later repaints do not take the focus away. Every branch ends
            ' up doing the same thing.
            If FrmOpen = True Then

                If Configuracoes.Config.TemWEB = True Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        LimpaeFoco(txtBuscaRapida, False)
                    Else
                        LimpaeFoco(txtBuscaRapida, False)
                    End If
                End If
            End If

            FrmOpen = False
        Catch ex As Exception
            Dim erro As Exception = ex
        End Try

    End Sub


    '#### DADOS PLANO CONTAS ####
    Private Function PlanoCarrega2() As Boolean
        PlanoCarrega2 = False
        Try
            ' Fills cbPlanos2 with level-2 accounts (Número Plano = 2) whose Plano 1 is empty or
            ' NULL, meaning not yet linked. Nome Conta is shown and Código Conta is the value, so
            ' an account drops out of the list once it is linked.
            If PreencheComboBox(cbPlanos2, "SELECT * FROM [Plano de Contas] WHERE ([Plano 1] = '' OR [Plano 1] IS NULL) AND [Número Plano] = 2", "Nome Conta", "Código Conta") = True Then
                PlanoCarrega2 = True
            Else
                PlanoCarrega2 = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Links the level-2 account chosen in cbPlanos2 to the loaded account. This is allowed only
    ''' when the loaded account is level 1 (NumeroPlano = 1).
    ''' </summary>
    Private Sub btIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIncluir.Click

        Try

            ' With no account chosen in the combo, the click does nothing.
            If SeVazio(cbPlanos2.Text) = False Then
                ' The index is saved before VinculaPlano2 reloads the combo's items.
                Dim indice As Integer = cbPlanos2.SelectedIndex



                If NumeroPlano = 1 Then
                    VinculaPlano2(cbPlanos2.Text, True)
                    ' This runs after VinculaPlano2 has reloaded cbPlanos2, so the index applies
                    ' to the refreshed list.
                    ' After a link the chosen account leaves the list, so the list shrinks by one.
                    ' When the last item was selected, the index steps back. For example, with 5 items
                    ' and index 4 selected, index 3 is reselected from the 4 that remain.
                    If indice + 1 > cbPlanos2.Items.Count Then
                        indice -= 1
                    End If
                    cbPlanos2.SelectedIndex = indice
                    Exit Sub
                Else
                    MsgBox("Selecione um registro de plano de contas 1 para criar vinculo !", vbExclamation, Configuracoes.Config.paf_nome)
                    ' On refusal the same item is reselected so the user's choice is kept.
                    cbPlanos2.SelectedIndex = indice
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Links a level-2 account to the loaded account, given the level-2 account's displayed name
    ''' rather than its code. The arzUpdate permission is required.
    ''' </summary>
    Private Function VinculaPlano2(ByVal PlanoContas2 As String, Optional ByVal Carrega As Boolean = True) As Boolean
        VinculaPlano2 = False

        '####  VERIFICAÇÃO DE ACESSO AO BOTÃO !
        Try

            If arzUpdate = False Then
                MsgBox("Acesso negado !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "Plano_de_Contas_2_Inserir_Vinculo " & crtNumero(lblCodigoConta.Text) & "," & crtTexto(PlanoContas2), Configuracoes.Config.TemWEB, True, False) = False Then
                Exit Function
            End If

            ' With Carrega False only the focus changes. The grid, combo and linked list are not
            ' refreshed.
            If Carrega = False Then
                LimpaeFoco(cbPlanos2, False)
                VinculaPlano2 = True
                Exit Function
            End If

            ' After linking, the full list, the unlinked combo and the linked list are reloaded in
            ' that order. A False from any of them stops the chain.
            If PreencheGrade() = False Then
                Exit Function
            End If

            If PlanoCarrega2() = False Then
                Exit Function

            End If

            If SelecionaVinculado(lblCodigoConta.Text, False) = False Then
                Exit Function
            End If

            LimpaeFoco(cbPlanos2, False)
            VinculaPlano2 = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    '#### GRIDCONTROL DOS PLANOS #####

   
    '#### KEYDOWN GRID PLANOS2 ####
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown

        Try

            ' Delete unlinks only the focused row of the linked-accounts grid, because arzCompleto
            ' is False.
            If e.KeyCode = Keys.Delete Then
                PlanoDelete2(False)
                e.Handled = False
            End If

        Catch ex As Exception
            Dim erro As Exception = ex
        End Try

    End Sub 'KeyDown

    ' ### Metodo de exclusão do vinculo de plano 2 ###

    Private Function PlanoDelete2(Optional ByVal arzCompleto As Boolean = False) As Boolean
        ' Unlinks level-2 accounts by setting their Plano 1 to NULL. This requires the arzUpdate
        ' permission and passing ValidaCampos.
        PlanoDelete2 = False

        '####  VERIFICAÇÃO DE ACESSO AO BOTÃO !

        Dim strQuery As String

        Try


            If arzUpdate = False Then
                MsgBox("Acesso negado !", vbExclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If ValidaCampos() = False Then
                PlanoDelete2 = False
                Exit Function
            End If

            ' arzCompleto True unlinks every account whose Plano 1 equals the loaded code.
            ' Otherwise only rows whose Nome Conta matches the focused linked row are unlinked.
            If arzCompleto = True Then
                strQuery = "UPDATE [Plano de Contas] SET [Plano 1] = NULL WHERE [Plano 1] = " & crtNumero(lblCodigoConta.Text)

            Else

                ' arzRow is reused here for a GridView1 handle, which overwrites the main-grid
                ' handle that navigation reads.
                arzRow = GridView1.FocusedRowHandle
                strQuery = "UPDATE [Plano de Contas] SET [Plano 1] = NULL WHERE [Nome Conta] = " & crtTexto(GridView1.GetRowCellDisplayText(arzRow, "Nome Conta"))

            End If

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, strQuery, Configuracoes.Config.TemWEB, True, False) = False Then
                Exit Function
            End If

            ' Only the combo and the linked list are refreshed; the main grid is left as it is.
            If PlanoCarrega2() = False Then
                Exit Function
            End If

            If SelecionaVinculado(lblCodigoConta.Text, False) = False Then
                Exit Function
            End If

            ' When no linked rows remain there is no row to focus, so the focus goes to the combo
            ' instead.
            If GridView1.RowCount = 0 Then
                LimpaeFoco(cbPlanos2, False)
                PlanoDelete2 = True
                Exit Function
            End If
            ' After the unlink, focus moves up one row, or stays on row 0. For example, removing row 2 focuses row 1.
            If arzRow > 0 Then arzRow -= 1
            GridView1.FocusedRowHandle = arzRow
            PlanoDelete2 = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Private Sub txt1ou2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt1ou2.KeyDown
        Try

            ' Enter saves only when the field's value is 1. A pending insert goes to BotaoInserir;
            ' otherwise the loaded record is updated with BotaoGravar.
            If e.KeyCode = Keys.Enter And CDbl2(txt1ou2.Text) = 1 Then

                If ComGravacao = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception
            Dim erro As Exception = ex

        End Try
    End Sub

    Private Sub cbGrupoDRE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbGrupoDRE.KeyDown
        Try

            ' Same Enter handling as txt1ou2, without the value check.
            If e.KeyCode = Keys.Enter Then
                If ComGravacao = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception
            Dim erro As Exception = ex

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no account with a different code uses the same Grupo DRE. Retorno1
    ''' receives the first requested field, Nome Conta, so an empty Retorno1 means no conflict. A
    ''' failed query also returns False, the same result as a conflict.
    ''' </summary>
    Private Function ValidaOutroGDRE(ByVal GrupoDRE As String, ByVal Codigo_Plano As String) As Boolean
        ValidaOutroGDRE = False
        Try

            If ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, "SELECT [Nome Conta], [Grupo DRE] FROM [Plano de Contas] WHERE [Grupo DRE] = " & crtTexto(GrupoDRE) & " AND [Código Conta] <> " & crtNumero(Codigo_Plano), Configuracoes.Config.TemWEB, True, "Nome Conta", "Grupo DRE", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                ValidaOutroGDRE = False
                Exit Function
            End If

            If SeVazio(ComCLS.Retorno1) = True Then
                ValidaOutroGDRE = True
                Exit Function
            Else
                ValidaOutroGDRE = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' The toolbar close button follows the same rules as Escape.
            FrmClose()
        Catch ex As Exception
            Dim erro As Exception = ex
        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' The toolbar next button is ignored while an insert is pending, the same as PageDown.
            If ComGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
            Dim erro As Exception = ex

        End Try

    End Sub


End Class

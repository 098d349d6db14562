' Drives the search, navigation and subgroup parts of a discount-type maintenance form. The search
' mode picked in cBoxPesquisa sets up the quick-search box (TrocaCriterio) and decides which
' stored-procedure call FrmFiltro builds to fill GridControl2. Grid clicks, Enter, arrow and page
' keys, and the previous/next buttons then load a row's "Código Desconto" through
' SelecionaRegistro. Subgroups of the loaded discount, keyed by txtCodigo, are added,
' bulk-replaced or deleted through UsarCLS calls, and each change ends with a reload through
' FrmGridLoad2. FrmGravando, set while a new item is being entered, blocks closing, navigation and
' subgroup edits; arzUPD gates every subgroup change; and the shared itemRow field carries row
' handles between steps.
Imports System.Data
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaração"

#End Region

#Region "Form Metodos"
    ''' <summary>
    ''' Asks for confirmation before closing, but refuses outright while FrmGravando is set, so a
    ''' half-entered new item cannot be lost by closing. Any exception is swallowed.
    ''' </summary>
    Private Sub FrmClose()

        Try

            If FrmGravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' FrmEvento runs before the Yes/No prompt, so it runs even when the user answers No.
            FrmEvento()

            Select Case MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome)
                Case MsgBoxResult.Yes
                    Me.Close()
                Case MsgBoxResult.No
            End Select

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Navegação"
    ''' <summary>
    ''' Loads the row below the selected one in GridView2 and moves the focus there. It returns
    ''' False on an empty grid, on the last row, on a blank code, or when SelecionaRegistro fails;
    ''' in those cases the focus stays where it was.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        ProximoRegistro = False

        Try

            Dim Criterio As String

            If GridView2.RowCount = 0 Then
                ProximoRegistro = False
                Exit Function
            End If

            ' With 5 rows and row 4 selected, 4 + 1 = 5 equals RowCount, so there is no next row.
            ' With row 2 selected, the code is read from row 3 instead.
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If
            ' The selected handle is kept in the shared itemRow field, so the focus move further
            ' down targets the same neighbour whose code was loaded.
            itemRow = GridView2.GetSelectedRows()(0)
            Criterio = GridView2.GetRowCellDisplayText(itemRow + 1, "Código Desconto")

            If Trim(Criterio) = "" Then
                ProximoRegistro = False
                Exit Function
            End If

            If Not SelecionaRegistro(Criterio, False) Then
                ProximoRegistro = False
                Exit Function
            End If

            ' The focus moves only after SelecionaRegistro succeeds, so the grid never points at a
            ' record that failed to load.
            GridView2.FocusedRowHandle = itemRow + 1

            ProximoRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Mirror of ProximoRegistro for the row above: it stops when row 0 is selected. Unlike
    ''' ProximoRegistro, it calls FrmNullo before loading and does not check the neighbouring code
    ''' for blank.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        AnteriorRegistro = False

        Try

            If GridView2.RowCount = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If
            itemRow = GridView2.GetSelectedRows()(0)

            FrmNullo()

            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow - 1, "Código Desconto"), False) Then
                AnteriorRegistro = False
                Exit Function
            End If

            GridView2.FocusedRowHandle = itemRow - 1

            AnteriorRegistro = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads whichever row GridView2 currently has focused. A negative handle (no row, or a group
    ''' row) returns False without loading anything.
    ''' </summary>
    Private Function FrmSelecionaRow() As Boolean
        FrmSelecionaRow = False

        Try


            itemRow = GridView2.FocusedRowHandle

            If itemRow < 0 Then
                FrmSelecionaRow = False
                Exit Function
            End If
            If SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False) Then
                FrmSelecionaRow = True
                Exit Function
            End If

            FrmSelecionaRow = False


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click


        Try
            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Previous/next buttons do nothing while a new item is being entered; the Try with an empty
    ''' Catch hides any error.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click

        Try
            If Not FrmGravando Then
                AnteriorRegistro()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click

        Try
            If Not FrmGravando Then
                ProximoRegistro()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Pesquisa"
    ''' <summary>
    ''' Enter in the quick-search box runs FrmFiltro; leaving Handled False lets the key continue to
    ''' other handlers.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                FrmFiltro()
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds a stored-procedure call from the search mode and the typed text, then loads the
    ''' result into GridControl2. The text checks apply only while the box is editable.
    ''' </summary>
    Private Function FrmFiltro() As Boolean
        FrmFiltro = False

        Try

            Dim Criterio As String

            If txtBuscaRapida.ReadOnly = False Then
                If Trim(txtBuscaRapida.Text) = "" Then
                    MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If

                ' When TemWEB is set, at least 3 characters are required: "ab" is rejected, "abc"
                ' passes.
                If UsarCLS.TemWEB = True Then
                    If txtBuscaRapida.Text.Length < 3 Then
                        MsgBox("Só serão aceitos acima de 2 caracteres !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Function
                    End If

                End If
            End If

            ' Indexes 0 and 2 send the mode text plus the typed value as a number, with Nullo for
            ' the text argument. Index 1 sends Nullo for the number instead. Indexes 3 to 5 call
            ' the boolean variant and ignore the typed text.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2  ' Codigo ou preço
                    Criterio = "Execute Descontos_Tipos_Filtra_Grade_Texto_Numero "
                    Criterio = Criterio & crtTexto(cBoxPesquisa.Text)
                    Criterio = Criterio & "," & crtTexto(Nullo)
                    Criterio = Criterio & "," & crtNumero(txtBuscaRapida.Text)
                Case 1 ' Nome
                    Criterio = "Execute Descontos_Tipos_Filtra_Grade_Texto_Numero  "
                    Criterio = Criterio & crtTexto(cBoxPesquisa.Text)
                    ' The name is wrapped in percent signs, the SQL LIKE wildcard; "ana" becomes
                    ' "%ana%".
                    Criterio = Criterio & "," & crtTexto("%" & txtBuscaRapida.Text & "%")
                    Criterio = Criterio & "," & crtNumero(Nullo)
                Case 3 ' Nao Ativos
                    Criterio = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    Criterio = Criterio & crtBooleano(False)
                    Criterio = Criterio & "," & crtTexto(Nullo)
                Case 4 ' Ativos
                    Criterio = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    Criterio = Criterio & crtBooleano(True)
                    Criterio = Criterio & "," & crtTexto(Nullo)
                Case 5 ' Todos
                    Criterio = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    Criterio = Criterio & crtBooleano(True)
                    Criterio = Criterio & "," & crtTexto(cBoxPesquisa.Text)
            End Select

            ' If the grid load fails, the method leaves without showing the no-records message.
            If Not GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, Criterio, UsarCLS.TemWEB) Then
                FrmFiltro = False
                Exit Function
            End If

            ' An empty result is reported, and the search box is cleared and refocused for another
            ' try.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            TrocaCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches the quick-search box to the chosen mode: a 4-character numeric code, a 50-character
    ''' free-text name, or an 8-character value with N6_2 formatting. Modes 3 to 5 need no typed
    ''' value, so the box is hidden, but it is still cleared.
    ''' </summary>
    Private Sub TrocaCriterio()
        Try

            Select Case cBoxPesquisa.SelectedIndex
                Case 0 ' Cod
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.N4
                    txtBuscaRapida.MaxLength = 4
                Case 1 ' Nome
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50
                Case 2 ' Valor
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.N6_2
                    txtBuscaRapida.MaxLength = 8
            End Select

            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1, 2
                    txtBuscaRapida.Visible = True
                    LimpaeFoco(txtBuscaRapida, True)
                Case 3, 4, 5
                    txtBuscaRapida.Visible = False
                    LimpaeFoco(txtBuscaRapida, True)
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Botão Cadastro"
    ''' <summary>
    ''' Each menu button only delegates to its Botao routine, and any exception from it is swallowed
    ''' here.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click

        Try
            BotaoInserir()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click

        Try
            BotaoGravar()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click

        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click

        Try
            BotaoCancela()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Eventos do KeyDown"
    ''' <summary>
    ''' PageDown and PageUp page through the grid records, and Escape asks to close; all of them are
    ''' ignored while FrmGravando is set.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Formas_Pgto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If FrmGravando = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape And FrmGravando = False Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' While a new item is being entered, the empty Then branch ignores clicks, so a row click
    ''' cannot replace the fields being typed.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try

            If FrmGravando Then
            Else
                FrmSelecionaRow()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' KeyUp is used so that the grid has already moved its focused row before FrmSelecionaRow
    ''' reads it. Enter loads the row and moves to the name field. Without TemWEB, arrow and page
    ''' keys also load each row as the focus moves; with TemWEB, only Enter loads a row, which
    ''' avoids a request per keystroke.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If FrmGravando Then
            Else


                If UsarCLS.TemWEB Then


                    If e.KeyCode = Keys.Enter Then
                        FrmSelecionaRow()
                        e.Handled = False
                        txtNomeDesconto.Focus()
                        Exit Sub
                    End If
                Else


                    If e.KeyCode = Keys.Enter Then
                        FrmSelecionaRow()
                        e.Handled = False
                        txtNomeDesconto.Focus()
                        Exit Sub
                    End If


                    If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        FrmSelecionaRow()
                        e.Handled = False
                        Exit Sub
                    End If

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' After the user groups by a column, every group is expanded, so rows stay visible and row
    ''' handles keep pointing at data rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on this check box acts as a submit: while FrmGravando is set it calls BotaoInserir,
    ''' otherwise BotaoGravar.
    ''' </summary>
    Private Sub chkReais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkReais.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                If FrmGravando Then
                    BotaoInserir()
                    e.Handled = False
                    Exit Sub
                Else
                    BotaoGravar()
                    e.Handled = False
                    Exit Sub
                End If

            End If


        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Sub Grupos"

    ''' <summary>
    ''' Precondition for subgroup edits: no new item may be in progress, and a discount must be
    ''' loaded, meaning txtCodigo is not blank.
    ''' </summary>
    Private Function ValidaCampos2() As Boolean
        ValidaCampos2 = False

        Try

            If FrmGravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Return False
            End If

            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Selecione um tipo de desconto !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Return False
            End If

            ValidaCampos2 = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub cbSubgrupos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbSubgrupos.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SubgrupoInsert(cbSubgrupos.Text, True)
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds one subgroup to the loaded discount. With emCarrega True (interactive use), it
    ''' validates first, checks for a duplicate, and reloads GridControl1 afterwards. With emCarrega
    ''' False (the bulk loop in SubgrupoInsertALL), those steps are skipped, because the caller has
    ''' validated once, cleared the list, and reloads a single time at the end.
    ''' </summary>
    Private Function SubgrupoInsert(ByVal itemSubgrupo As String, ByVal emCarrega As Boolean) As Boolean
        SubgrupoInsert = False


        Try

            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If emCarrega Then
                If Not ValidaCampos2() Then
                    SubgrupoInsert = False
                    Exit Function
                End If

                ' The duplicate check uses cbSubgrupos.Text rather than itemSubgrupo; both
                ' interactive callers pass cbSubgrupos.Text, so the two values match there.
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Subgrupos_Desconto_Verifica_Cadastrado " & crtNumero(txtCodigo.Text) & "," & crtTexto(cbSubgrupos.Text), UsarCLS.TemWEB, True, "Subgrupo") Then
                    SubgrupoInsert = False
                    Exit Function
                End If

                ' A non-blank Retorno1 after the check means the pair already exists, so the
                ' insert is skipped.
                If Trim(UsarCLS.Retorno1) <> "" Then
                    MsgBox("Subgrupo já cadastrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            If Not UsarCLS.SubgrupoDescontosInsert(itemSubgrupo, txtCodigo.Text, UsarCLS.ConexaoDados, UsarCLS.TemWEB) Then
                SubgrupoInsert = False
                Exit Function
            End If

            If emCarrega Then
                If Not FrmGridLoad2() Then
                    SubgrupoInsert = False
                    Exit Function
                End If
            End If


            SubgrupoInsert = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the discount's subgroups with every subgroup returned for the store in ConfigLoja.
    ''' It first deletes all existing links, using a blank subgroup name as SubgrupoCancela(True)
    ''' does, then inserts each subgroup with emCarrega False.
    ''' </summary>
    Private Function SubgrupoInsertALL(Optional ByVal ValidaCampos As Boolean = True) As Boolean
        SubgrupoInsertALL = False

        Try
            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If


            If ValidaCampos Then
                If Not ValidaCampos2() Then
                    SubgrupoInsertALL = False
                    Exit Function
                End If
            End If


            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", ''", UsarCLS.TemWEB) Then
                SubgrupoInsertALL = False
                Exit Function
            End If

            Dim ds As New DataSet
            Dim i As Integer
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Produtos_Carrega_Subgrupos " & crtNumero(UsarCLS.ConfigLoja) & ", ''", UsarCLS.TemWEB)

            ' The first failed insert ends the loop, so the discount keeps only the subgroups
            ' inserted before it. That path also skips the Dispose and the grid reload.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If Not SubgrupoInsert(ds.Tables(0).Rows(i).Item("Subgrupo"), False) Then
                    SubgrupoInsertALL = False
                    Exit Function
                End If
            Next
            If Not ds Is Nothing Then ds.Dispose()


            If Not FrmGridLoad2() Then
                SubgrupoInsertALL = False
                Exit Function
            End If

            SubgrupoInsertALL = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown

        Try

            If e.KeyCode = Keys.Delete Then
                If TodosSubgrupos Then
                    MsgBox("Desconto aplicado em todos os subgrupos, não permitido a exclusão !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    e.Handled = False
                    Exit Sub
                End If
                SubgrupoCancela(False)
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuApagarTodosSubgrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuApagarTodosSubgrupos.Click
        Try

            If TodosSubgrupos = False Then
                SubgrupoCancela(True)
            Else
                MsgBox("Desconto aplicado em todos os subgrupos, não permitido a exclusão !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes either the focused subgroup (itemCompleto False) or all subgroups of the discount
    ''' (itemCompleto True, sent as a blank name). It then reloads GridControl1 and restores a
    ''' sensible focus.
    ''' </summary>
    Private Function SubgrupoCancela(ByVal itemCompleto As Boolean) As Boolean
        SubgrupoCancela = False

        Dim Criterio As String

        Try
            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not ValidaCampos2() Then
                SubgrupoCancela = False
                Exit Function
            End If

            If Not itemCompleto Then
                ' The subgroup name is read before the reload, while the handle still points at
                ' the row being deleted.
                itemRow = GridView1.FocusedRowHandle
                Criterio = "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & "," & crtTexto(GridView1.GetRowCellDisplayText(itemRow, "Subgrupo"))
                itemRow = GridView1.FocusedRowHandle
            Else
                Criterio = "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", ''"
                itemRow = GridView1.FocusedRowHandle
            End If

            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Criterio, UsarCLS.TemWEB) Then
                SubgrupoCancela = False
                Exit Function
            End If

            If Not FrmGridLoad2() Then
                SubgrupoCancela = False
                Exit Function
            End If
            ' If the list is now empty, focus returns to the subgroup combo for a new entry.
            If GridView1.RowCount = 0 Then
                LimpaeFoco(cbSubgrupos, False)
                SubgrupoCancela = True
                Exit Function
            End If

            ' Focus moves to the row above the deleted one: deleting row 2 focuses row 1, and
            ' deleting row 0 stays at 0 because Math.Max stops at 0.
            itemRow = Math.Max(itemRow - 1, 0)

            GridView1.FocusedRowHandle = itemRow

            SubgrupoCancela = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try

            LimpaeFoco(txtBuscaRapida, False)


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the initial focus only on the first paint after FrmOpen is set. The Finally clears
    ''' FrmOpen, so later repaints never move the focus. Without TemWEB, an empty grid puts the
    ''' focus on the name field instead of the search box.
    ''' </summary>
    Private Sub FRM_Cadastro_Desconto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            If FrmOpen Then
                If UsarCLS.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        LimpaeFoco(txtBuscaRapida, False)
                    Else
                        LimpaeFoco(txtNomeDesconto, False)
                    End If
                End If
            End If


        Catch ex As Exception
        Finally
            FrmOpen = False
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the subgroup list with all of the store's subgroups, with validation on.
    ''' </summary>
    Private Sub sbtTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTodos.Click
        Try

            SubgrupoInsertALL(True)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The combo is cleared and refocused whether or not the insert succeeded.
    ''' </summary>
    Private Sub sbtIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtIncluir.Click

        Try

            SubgrupoInsert(cbSubgrupos.Text, True)
            LimpaeFoco(cbSubgrupos, False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the unfiltered grid through FrmGridLoad.
    ''' </summary>
    Private Sub sbtTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTudo.Click
        Try
            EmBranco(txtBuscaRapida)
            FrmGridLoad()

        Catch ex As Exception
        End Try
    End Sub

End Class

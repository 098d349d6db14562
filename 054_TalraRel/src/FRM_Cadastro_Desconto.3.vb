' Handles the discount-type register form: deleting a discount type, moving through the list in
' GridView2, quick search through stored procedures, and managing the subgroups linked to the
' selected discount, which are shown in GridView1. The methods share itemRow as the current row
' position, and txtCodigo as the code of the loaded discount. FrmGravando blocks navigation,
' closing and subgroup changes while an insertion is in progress, and arzDEL and arzUPD gate
' deletions and updates. Configuracoes.Config.TemWEB changes behaviour: after a deletion the list
' is emptied instead of reloaded, searches need at least three characters, and only Enter selects
' a grid row.
Imports System.Data.SqlClient
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util

Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the record is deleted and a neighbouring record is loaded again. The
    ''' checks run in order: a code is present, arzDEL allows it, the user confirms, and the stored
    ''' procedure succeeds. Outside web mode the list is then reloaded and the record at itemRow is
    ''' selected. If that row shows no code, the last row is used instead; for example, deleting the
    ''' last of five rows leaves itemRow 4 past the four remaining rows, so itemRow becomes 3.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Try
            BotaoExcluir = False
            ' A blank code means no discount is loaded, so the method returns False without any
            ' message.
            If Trim(txtCodigo.Text) = "" Then
                Exit Function
            End If
            If Not (arzDEL) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If MsgBox("Excluir registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If
            ' If the procedure fails, the method stops here and the form keeps its fields and grid
            ' unchanged.
            If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "Execute Descontos_Tipos_Deleta_Registro " & crtNumero(txtCodigo.Text), Configuracoes.Config.TemWEB, True, False) Then
                Exit Function
            End If
            ' In web mode the list is emptied and the form cleared instead of being reloaded, so
            ' the user must search again.
            If Configuracoes.Config.TemWEB Then
                LimpaGridControl(GridControl2)
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            If Not FrmGridLoad() Then
                Exit Function
            End If
            ' Deleting the only remaining record leaves the list empty, so the fields are cleared
            ' and focus goes back to the search box.
            If GridView2.RowCount = 0 Then
                FrmClear()
                LimpaGridControl(GridControl1)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            If GridView2.GetRowCellDisplayText(itemRow, "Código Desconto") = "" Then
                itemRow = GridView2.RowCount - 1
                GridView2.FocusedRowHandle = itemRow
            End If
            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False) Then
                BotaoExcluir = False
                Exit Function
            End If

            LimpaeFoco(txtBuscaRapida, False)
            BotaoExcluir = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refuses to close while an insertion is pending, and calls FrmEvento before asking for
    ''' confirmation. Any exception is discarded without a message.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If FrmGravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            FrmEvento()
            If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The first selected row is taken as the current position. Returns False at the end of the
    ''' list, on a blank code, or when loading fails. For example, with 10 rows and row 9 selected,
    ''' 9 + 1 equals RowCount, so nothing moves. Focus moves only after SelecionaRegistro succeeds,
    ''' which keeps the grid and the fields in step.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Try
            Dim codigo As String
            ProximoRegistro = False
            If GridView2.RowCount = 0 Then
                ProximoRegistro = False
                Exit Function
            End If
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If
            itemRow = GridView2.GetSelectedRows()(0)
            codigo = GridView2.GetRowCellDisplayText(itemRow + 1, "Código Desconto")
            If Trim(codigo) = "" Then
                ProximoRegistro = False
                Exit Function
            End If
            If Not SelecionaRegistro(codigo, False) Then
                ProximoRegistro = False
                Exit Function
            Else
                GridView2.FocusedRowHandle = itemRow + 1
            End If
            ProximoRegistro = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Works like ProximoRegistro but moves backwards, with row 0 as the lower bound. FrmNullo runs
    ''' before the load, so it runs even when SelecionaRegistro then fails.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        Try
            AnteriorRegistro = False
            If GridView2.RowCount = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If
            If GridView2.GetSelectedRows()(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            Else
                itemRow = GridView2.GetSelectedRows()(0)
            End If
            FrmNullo()
            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow - 1, "Código Desconto"), False) Then
                AnteriorRegistro = False
                Exit Function
            Else
                GridView2.FocusedRowHandle = itemRow - 1
            End If
            AnteriorRegistro = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the record of the focused row and updates itemRow even when the load fails. A negative
    ''' handle, meaning no focused data row, returns False without calling SelecionaRegistro.
    ''' </summary>
    Private Function FrmSelecionaRow() As Boolean
        Try
            FrmSelecionaRow = False
            itemRow = GridView2.FocusedRowHandle
            If itemRow < 0 Then : Exit Function : End If
            If SelecionaRegistro(GridView2.GetRowCellDisplayText(itemRow, "Código Desconto"), False) Then
                FrmSelecionaRow = True
            Else
                FrmSelecionaRow = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter runs the search; Handled stays False, so the key is not suppressed.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmFiltro()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds an Execute statement from the chosen criterion index and loads its result into
    ''' GridControl2. The typed-text checks apply only while the search box is editable. In web mode
    ''' they need at least three characters, so "ab" is rejected and "abc" is accepted.
    ''' </summary>
    Private Function FrmFiltro() As Boolean
        Dim query As String
        FrmFiltro = False
        Try
            If txtBuscaRapida.ReadOnly = False Then
                If Trim(txtBuscaRapida.Text) = "" Then
                    MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If
                If Configuracoes.Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                    MsgBox("Só serão aceitos acima de 2 caracteres !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If
            End If
            ' The display text of the criterion is always sent as the first parameter. Indices 0
            ' and 2 send the typed value as a number with the text parameter null. Index 1 sends
            ' the text wrapped in % with the number null; for example, "desc" becomes "%desc%".
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2  'código, pesquisa com números
                    query = "Execute Descontos_Tipos_Filtra_Grade_Texto_Numero "
                    query = query & crtTexto(cBoxPesquisa.Text)
                    query = query & "," & crtTexto(Nullo)
                    query = query & "," & crtNumero(txtBuscaRapida.Text)
                Case 1 '### Busca:  Text
                    query = "Execute Descontos_Tipos_Filtra_Grade_Texto_Numero  "
                    query = query & crtTexto(cBoxPesquisa.Text)
                    'Essa condição insere o % no começo e no final do txtBuscaRapida.text
                    query = query & "," & crtTexto("%" & txtBuscaRapida.Text & "%")
                    query = query & "," & crtNumero(Nullo)
                ' Indices 3 to 5 use the boolean procedure and never read the search box. Index 3
                ' sends False and index 4 sends True, both with null text. Index 5 sends True
                ' together with the criterion text.
                Case 3 '### Ativo pesquisas com boolean
                    query = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    query = query & crtBooleano(False)
                    query = query & "," & crtTexto(Nullo)
                Case 4 '### Inativo pesquisas com boolean
                    query = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    query = query & crtBooleano(True)
                    query = query & "," & crtTexto(Nullo)
                Case 5 '### Todos pesquisas com boolean
                    query = "Execute Descontos_Tipos_Filtra_Grade_Booleano "
                    query = query & crtBooleano(True)
                    query = query & "," & crtTexto(cBoxPesquisa.Text)
            End Select
            ' A failed load ends the search here, with no message from this method.
            If Not (GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl2, query, Configuracoes.Config.TemWEB)) Then
                Exit Function
            End If
            ' An empty result keeps focus on the search box so the user can try another value.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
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
    ''' Sets the input format and maximum length of the search box for each criterion: 4 characters
    ''' for index 0, 50 for index 1 and 8 for index 2. The box is then shown for indices 0–2 and
    ''' hidden for 3–5, because FrmFiltro sends no typed value for those. Indices outside 0–5 leave
    ''' the box as it is.
    ''' </summary>
    Private Sub TrocaCriterio()
        Try
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = 8
                    txtBuscaRapida.MaxLength = 4
                Case 1 ' Somente texto
                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
                Case 2
                    txtBuscaRapida.Formatacao = 9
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

    ''' <summary>
    ''' PageDown and PageUp move through the records and Escape closes the form. All three keys are
    ''' ignored while FrmGravando is set, so a pending insertion is never replaced by navigation.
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
    ''' A click loads the focused row, unless an insertion is pending.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If FrmGravando Then
                Exit Sub
            End If
            FrmSelecionaRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In web mode only Enter loads the row, then moves focus to the name field. Otherwise arrow
    ''' and page keys also reload the record. Because this runs on KeyUp, FocusedRowHandle already
    ''' points to the new row.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If FrmGravando Then
                Exit Sub
            End If
            If Configuracoes.Config.TemWEB Then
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
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Expands all groups after grouping, so data rows stay visible and keyboard navigation reaches
    ''' them.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on this last field submits the form: BotaoInserir during an insertion, BotaoGravar
    ''' otherwise.
    ''' </summary>
    Private Sub chkReais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkReais.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If FrmGravando Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Guard for subgroup operations: no insertion may be pending and a discount must be loaded.
    ''' Each failed check shows a message and returns False.
    ''' </summary>
    Private Function ValidaCampos2() As Boolean
        ValidaCampos2 = False
        Try
            If FrmGravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Selecione um tipo de desconto !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ValidaCampos2 = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter adds the typed subgroup through the interactive path, with validation and a duplicate
    ''' check.
    ''' </summary>
    Private Sub cbSubgrupos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SubgrupoInsert(cbSubgrupos.Text, True)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With emCarrega True, this adds one subgroup: it validates, rejects duplicates through
    ''' Subgrupos_Desconto_Verifica_Cadastrado, inserts, and reloads GridView1 through FrmGridLoad2.
    ''' Those callers pass cbSubgrupos.Text, so the check and the insert use the same name. With
    ''' emCarrega False, only the permission check and the insert run, because SubgrupoInsertALL
    ''' clears the list first and reloads once at the end.
    ''' </summary>
    Private Function SubgrupoInsert(ByVal itemSubgrupo As String, ByVal emCarrega As Boolean) As Boolean
        Try
            SubgrupoInsert = False
            If Not arzUPD Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If emCarrega Then
                If Not ValidaCampos2() Then
                    Exit Function
                End If
                If Not ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, "Execute Subgrupos_Desconto_Verifica_Cadastrado " & _
                                            crtNumero(txtCodigo.Text) & "," & crtTexto(cbSubgrupos.Text), Configuracoes.Config.TemWEB, True, "Subgrupo") Then
                    Exit Function
                Else
                    ' A non-blank Retorno1 means the link already exists for this discount.
                    If Trim(ComCLS.Retorno1) <> "" Then
                        MsgBox("Subgrupo já cadastrado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            If Not ComCLS.SubgrupoDescontosInsert(itemSubgrupo, txtCodigo.Text, Configuracoes.Config.ConexaoDados, Configuracoes.Config.TemWEB) Then
                Exit Function
            End If
            If emCarrega Then
                If Not FrmGridLoad2() Then
                    Exit Function
                End If
            End If
            SubgrupoInsert = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the discount's subgroups with every subgroup that Produtos_Carrega_Subgrupos
    ''' returns for ClasseFuncoesGerais.ConfigLoja. It first deletes all links, then inserts each
    ''' subgroup through the bulk path. A failed insert stops the loop; the subgroups already
    ''' inserted stay, and the grid is not reloaded.
    ''' </summary>
    Private Function SubgrupoInsertALL(Optional ByVal ValidaCampos As Boolean = True) As Boolean
        Try
            SubgrupoInsertALL = False
            If Not arzUPD Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If ValidaCampos = True Then
                If Not (ValidaCampos2()) Then
                    Exit Function
                End If
            End If
            ' Passing '' as the subgroup deletes every link of the discount, the same statement
            ' SubgrupoCancela(True) sends.
            If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", ''", Configuracoes.Config.TemWEB, True, False) Then
                Exit Function
            End If

            '### CARGA NA TABELA ORIGINAL DE SUBGRUPOS
            Dim dssubgrupos As New DataSet

            dssubgrupos = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute Produtos_Carrega_Subgrupos " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ", ''", Configuracoes.Config.TemWEB, True)
            For i As Integer = 0 To dssubgrupos.Tables(0).Rows.Count - 1
                If Not SubgrupoInsert(dssubgrupos.Tables(0).Rows(i).Item("Subgrupo"), False) Then
                    Exit Function
                End If
            Next
            ' The DataSet is disposed only when the loop finishes, because an early Exit Function
            ' skips this line.
            If Not dssubgrupos Is Nothing Then : dssubgrupos.Dispose() : End If

            If Not FrmGridLoad2() Then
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
                    MsgBox("Desconto aplicado em todos os subgrupos, não permitido a exclusão !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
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

    ''' <summary>
    ''' With itemCompleto False, removes only the focused subgroup; with True, removes every link of
    ''' the discount. Permission and ValidaCampos2 are checked first. After the reload, an empty
    ''' grid sends focus to cbSubgrupos; otherwise focus is placed on a nearby row.
    ''' </summary>
    Private Function SubgrupoCancela(ByVal itemCompleto As Boolean) As Boolean
        Try
            SubgrupoCancela = False
            Dim query As String
            If Not arzUPD Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If Not ValidaCampos2() Then
                Exit Function
            End If
            If Not itemCompleto Then
                itemRow = GridView1.FocusedRowHandle
                ' The subgroup name is read from the display text of the focused row before the
                ' delete runs and the grid reloads.
                query = "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & "," & crtTexto(GridView1.GetRowCellDisplayText(itemRow, "Subgrupo"))
                itemRow = GridView1.FocusedRowHandle
            Else
                query = "Execute Subgrupos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", ''"
                itemRow = GridView1.FocusedRowHandle
            End If
            If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, query, Configuracoes.Config.TemWEB, True, False) Then
                Exit Function
            End If
            If Not FrmGridLoad2() Then
                Exit Function
            End If
            If GridView1.RowCount = 0 Then
                LimpaeFoco(cbSubgrupos, False)
                SubgrupoCancela = True
                Exit Function
            End If

            ' Focus moves to the row above the removed one, or to the first row when the first was
            ' removed. Example: removing row 3 focuses row 2.
            itemRow = Math.Max(itemRow - 1, 0)
            GridView1.FocusedRowHandle = itemRow
            SubgrupoCancela = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the initial focus only on the first paint after FrmOpen is set: the search box in web
    ''' mode or when the list has rows, and the name field when the list is empty. Finally clears
    ''' FrmOpen even after an exception, so later repaints never move focus.
    ''' </summary>
    Private Sub FRM_Cadastro_Desconto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FrmOpen Then
                If Configuracoes.Config.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                ElseIf GridView2.DataRowCount > 0 Then : LimpaeFoco(txtBuscaRapida, False)
                Else
                    LimpaeFoco(txtNomeDesconto, False)
                End If
            End If
        Catch ex As Exception
        Finally
            FrmOpen = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs the full subgroup replacement with validation enabled.
    ''' </summary>
    Private Sub sbtTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTodos.Click
        Try
            SubgrupoInsertALL(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Focus returns to the subgroup box whether or not the insert succeeded.
    ''' </summary>
    Private Sub sbtIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtIncluir.Click
        Try
            SubgrupoInsert(cbSubgrupos.Text, True)
            LimpaeFoco(cbSubgrupos, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the list through FrmGridLoad.
    ''' </summary>
    Private Sub sbtTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTudo.Click
        Try
            EmBranco(txtBuscaRapida)
            FrmGridLoad()
        Catch ex As Exception
        End Try
    End Sub

End Class

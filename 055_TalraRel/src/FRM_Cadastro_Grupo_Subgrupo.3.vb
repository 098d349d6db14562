' Maintains the group and subgroup register for the current store: a grid lists the records loaded
' by a stored procedure, and the form switches between a browse mode and an insert mode tracked by
' the shared flag ComGravacao. ComeçaGravação enters insert mode and FinalizaGravacao leaves it,
' reselecting the saved record by arzGUID and refreshing the grid. CadastraRegistro inserts and
' UpdateRegistro edits, both first calling ValidaRepetido and ValidaOrdem, which return True to
' mean a conflict was found and the save must stop. When a description in use is renamed, the new
' name is also written to the stock, subgroup notes and subgroup discounts tables in the same
' transaction. When UsarCLS.TemWEB is set, the grid is not filled on load and is cleared after a
' save.
Imports ClassesMisterChefNet.Entidades
Imports ClassesMisterChefNet.Fabrica
Imports System.Data.SqlClient

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' If FrmLoad reports failure, the form closes before it is used; any exception raised here is
    ''' discarded.
    ''' </summary>
    Private Sub FRM_Cadastro_Grupo_Subgrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If FrmLoad() = False Then

                Me.Close()
                Exit Sub

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Grupo_Subgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' PageDown and PageUp navigation is only honoured outside insert mode, so moving
            ' records cannot abandon a record being entered; Escape is handled in either mode.
            If ComGravacao = False Then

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

            If e.KeyCode = Keys.Escape Then

                FrmClose()
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtOrdem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdem.KeyDown
        Try

            ' Enter moves focus to the next option that applies to the chosen type:
            ' chkPedidoCompleto for a group, chkExibir otherwise.
            If e.KeyCode = Keys.Enter Then

                If chkGrupo.Checked Then
                    chkPedidoCompleto.Focus()
                Else
                    chkExibir.Focus()
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function PreencheGrade() As Boolean
        PreencheGrade = False
        Try

            ' With quick search text present, the grid is filtered instead of reloaded, and this
            ' counts as success without calling FrmEvento or refocusing the grid.
            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()

                PreencheGrade = True

                Exit Function

            End If


            ' Loads the grid for the current store number. A failed load returns False, which
            ' makes FrmLoad close the form.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute Grupo_Subgrupo_Carrega_Grade " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then Exit Function

            PreencheGrade = True

            FrmEvento()

            ' An empty grid still returns True; focus goes to the quick search box and the grid is
            ' not made visible.
            If GridView2.RowCount = 0 Then

                txtBuscaRapida.Focus()

                Exit Function

            End If

            GridControl2.Visible = True

            GridControl2.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The previous focused row from arzRow is restored in its own block, so any error here is
        ' ignored and does not change the result.
        Try

            GridView2.FocusedRowHandle = arzRow

        Catch ex As Exception

        End Try

    End Function
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            FrmClear()

            ComGravacao = False

            cBoxPesquisa.SelectedIndex = 0

            ' Only local mode fills the grid at load and opens the record of the first selected
            ' row by its Código; in web mode the grid is left unfilled.
            If UsarCLS.TemWEB = False Then

                btRestaurar.Visible = True
                If PreencheGrade() = False Then Exit Function

                If GridView2.RowCount = 0 Then
                Else
                    arzRow = GridView2.GetSelectedRows()(0)

                    SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "Código"), False)
                End If

            End If

            ' With no rows, insert mode starts automatically. ComLoad True makes a missing insert
            ' permission end silently instead of showing the denial.
            If GridView2.DataRowCount = 0 Then
                ComeçaGravação(True)
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Insert mode menus: the Novo item becomes the save action for the new record, and Cancel gets
    ''' F4. Gravar and Excluir are disabled and lose their shortcuts, so they cannot fire by key.
    ''' </summary>
    Private Function FrmDisabled()

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"

            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = 0

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Browse mode menus, the reverse of FrmDisabled: Cancel is disabled, Gravar takes F5 and
    ''' Excluir takes F6.
    ''' </summary>
    Private Function FrmEnabled()

        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"

            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Function ComeçaGravação(ByVal ComLoad As Boolean) As Boolean

        ComeçaGravação = False

        Try

            ' Without arzInsert the user sees the denial, unless the call comes from load, and
            ' insert mode is not entered.
            If arzInsert = False Then

                If ComLoad = True Then
                    Exit Function
                End If

                MsgBox("Acesso negado !", 16 + 32 + 0, UsarCLS.paf_nome)
                Exit Function

            End If

            ComGravacao = True

            FrmDisabled()

            FrmClear()

            ' Both type boxes start unchecked. While neither is checked, ValidaRepetido and
            ' ValidaOrdem run no query and report no conflict.
            chkGrupo.Checked = False

            chkExibir.Checked = True

            chkPedidoCompleto.Checked = False

            chkSubgrupo.Checked = False
            LimpaeFoco(txtDescricao, False)

            ComeçaGravação = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Leaves insert mode and reloads the record whose GUID is in arzGUID, which CadastraRegistro
    ''' sets for new records; if that selection fails, nothing else runs.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            ComGravacao = False

            FrmEnabled()


            If SelecionaRegistro(arzGUID, True) = False Then Exit Function


            ' In web mode the grid is cleared instead of refreshed.
            If UsarCLS.TemWEB = True Then

                GridControl2.DataSource = Nothing

                Exit Function

            End If


            If PreencheGrade() = False Then Exit Function


            If GridView2.RowCount = 0 Then Exit Function

            Dim arzRows As Integer

            ' Focuses the refreshed row whose displayed Código equals lblCodigo; e.g. if lblCodigo
            ' shows 12 and row 3 displays 12, row 3 gets focus and the scan stops at that first
            ' match.
            For arzRows = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellDisplayText(arzRows, "Código") = lblCodigo.Text Then

                    GridView2.FocusedRowHandle = arzRows

                    Exit For

                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Function CadastraRegistro() As Boolean
        CadastraRegistro = False

        Try

            ' Each validator returns True only after it has already told the user about the
            ' conflict, so the insert stops with False.
            If ValidaRepetido() = True Then Exit Function

            If ValidaOrdem() = True Then Exit Function

            Dim arzTabela As String

            ' The type is stored as the text GRUPO or SUBGRUPO. A new GUID is generated in both
            ' branches and kept in arzGUID so FinalizaGravacao can reselect the record.
            If chkGrupo.Checked Then

                arzTabela = "GRUPO"

                arzGUID = System.Guid.NewGuid.ToString

            Else
                arzTabela = "SUBGRUPO"

                arzGUID = System.Guid.NewGuid.ToString

            End If

            If UsarCLS.GrupoSubgrupoInsert(UsarCLS.ConexaoDados, _
                           txtDescricao.Text, _
                           UsarCLS.ConfigUsuarioNome, _
                           Now, _
                           arzTabela, _
                           arzGUID, _
                           UsarCLS.ConfigLoja, _
                           chkExibir.Checked, _
                           txtOrdem.Text, _
                           chkPedidoCompleto.Checked, _
                           UsarCLS.TemWEB) = False Then Exit Function

            ' Only new subgroups are also passed to SubgrupoTudo with "Descontos".
            If arzTabela = "SUBGRUPO" Then
                SubgrupoTudo(txtDescricao.Text, "Descontos")
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Builds the stored procedure call from the form fields and the record code in lblCodigo.
    ''' Extra checks run only for fields that changed, compared with TextoOriginal and
    ''' OrdemOriginal, so an unchanged record is not reported as a duplicate of itself.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False

        Try

            Dim arzQuery As String

            arzQuery += "Execute Grupo_Subgrupo_Update_Registro "

            arzQuery += crtTexto(txtDescricao.Text)

            arzQuery += "," & crtTexto(UsarCLS.ConfigUsuarioNome)

            arzQuery += "," & crtData(Now)

            If chkGrupo.Checked Then

                arzQuery += "," & crtTexto("GRUPO")

            Else

                arzQuery += "," & crtTexto("SUBGRUPO")

            End If

            arzQuery += "," & crtNumero(lblCodigo.Text)

            arzQuery += "," & crtNumero(UsarCLS.ConfigLoja)

            arzQuery += "," & crtBooleano(chkExibir.Checked)

            arzQuery += "," & crtNumero(txtOrdem.Text)

            arzQuery += "," & crtBooleano(chkPedidoCompleto.Checked)

            Dim UpdateSub As Boolean = False
            Dim UpdateSubOBS As Boolean = False
            Dim UpdateSubDesc As Boolean = False

            ' The comparison is trimmed: "Bebidas " against "Bebidas" counts as unchanged, so no
            ' duplicate or usage check runs.
            If txtDescricao.Text.Trim <> TextoOriginal.Trim Then

                If ValidaRepetido() Then

                    Exit Function

                End If

                If ValidaUsado(TextoOriginal, "Estoque") Then

                    UpdateSub = True

                    If chkGrupo.Checked = True Then

                        ' 4 + 32 + 256 asks Yes/No with a question icon and No as the default; a
                        ' result of 7 (No) cancels the whole update.
                        If MsgBox("Este grupo esta sendo usado no cadastro de produtos, se sua descrição for modificada todos os produtos também serão, deseja continuar ?", 4 + 32 + 256, UsarCLS.paf_nome) = 7 Then

                            Exit Function

                        End If

                    Else

                        If MsgBox("Este subgrupo esta sendo usado no cadastro de produtos, se sua descrição for modificada todos os produtos também serão, deseja continuar ?", 4 + 32 + 256, UsarCLS.paf_nome) = 7 Then

                            Exit Function

                        End If

                    End If

                End If

                ' These two lookups can only return True for subgroups, because ValidaUsado
                ' requires chkSubgrupo for them. A group rename therefore never touches the notes
                ' and discounts tables.
                If ValidaUsado(TextoOriginal, "Observações Subgrupos") Then

                    UpdateSubOBS = True

                End If

                If ValidaUsado(TextoOriginal, "Descontos Subgrupos") Then

                    UpdateSubDesc = True

                End If

            End If


            ' The order number is checked for conflicts only when it differs from OrdemOriginal.
            If CDbl2(txtOrdem.Text) <> OrdemOriginal Then

                If ValidaOrdem() Then

                    Exit Function

                End If

            End If

            ' The main record and the dependent tables are renamed together in one transaction,
            ' so either all are saved or none is.
            Dim arzRegistro As String = arzQuery

            ' arzRegistro keeps the procedure call, and arzQuery is reused to collect the
            ' dependent UPDATE statements.
            arzQuery = Nullo

            If UpdateSub Then

                If chkGrupo.Checked Then

                    ' Product rows are matched by the old description and limited to the current
                    ' store, while the notes and discounts updates below have no store filter.
                    arzQuery += " UPDATE [Estoque] SET [Grupo] = " & crtTexto(txtDescricao.Text) & " WHERE [Grupo] = " & crtTexto(TextoOriginal) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

                Else

                    arzQuery += " UPDATE [Estoque] SET [Subgrupo] = " & crtTexto(txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

                End If

            End If

            If UpdateSubOBS = True Then

                arzQuery += " UPDATE [Observações Subgrupos] SET [Subgrupo] = " & crtTexto(txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal)

            End If

            If UpdateSubDesc = True Then

                arzQuery += " UPDATE [Descontos Subgrupos] SET [Subgrupo] = " & crtTexto(txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal)

            End If

            ' When no dependent table needs the new name, only the main record is sent.
            arzQuery = "SET XACT_ABORT ON; BEGIN TRANSACTION; " & arzRegistro & ";" & arzQuery & " COMMIT TRANSACTION; SET XACT_ABORT OFF;"
            ' XACT_ABORT ON makes SQL Server roll back the open transaction on a runtime error. A
            ' False result ends here without FrmEvento.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, arzQuery, UsarCLS.TemWEB) = False Then Exit Function

            FrmEvento()

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when a record of the same type in the current store has exactly this
    ''' description. With neither type box checked, no query runs. Single quotes are doubled inside
    ''' the literal.
    ''' </summary>
    Private Function ValidaRepetido() As Boolean

        ValidaRepetido = False

        Try


            Dim Sql As String

            Sql = "SELECT [Descrição] FROM [Grupo Subgrupo] WHERE [Descrição] = '" & Replace(txtDescricao.Text, "'", "''") & "' "

            If chkGrupo.Checked Then

                Sql += "AND [Grupo] = 'GRUPO' "

            ElseIf chkSubgrupo.Checked Then

                Sql += "AND [Grupo] = 'SUBGRUPO' "

            Else

                Exit Function

            End If

            Sql += "AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

            ' A False result from ProcuraCampos1 ends the check, meaning no conflict.
            If UsarCLS.ProcuraCampos1("Descrição", UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then Exit Function

            If chkGrupo.Checked Then

                MsgBox("Existe um outro grupo com essa descrição !", 48, UsarCLS.paf_nome)

                Return True

            Else

                MsgBox("Existe um outro subgrupo com essa descrição !", 48, UsarCLS.paf_nome)

                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Reports whether arzTexto is still referenced in the named table. Any other table name, or a
    ''' type box that does not fit the table, gives False without a query.
    ''' </summary>
    Private Function ValidaUsado(ByVal arzTexto As String, ByVal TableName As String) As Boolean

        ValidaUsado = False

        Try

            Dim sql As String

            Select Case TableName

                Case "Estoque"

                    If chkGrupo.Checked Then

                        sql = "SELECT DISTINCT([Grupo]) as [Descricao] FROM [Estoque] WHERE [Grupo] = '" & Replace(arzTexto, "'", "''") & "' AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

                    ElseIf chkSubgrupo.Checked Then

                        sql = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Estoque] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "' AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

                    Else

                        Exit Function

                    End If

                Case "Observações Subgrupos"

                    If chkSubgrupo.Checked Then

                        sql = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Observações Subgrupos] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "'"

                    Else

                        Exit Function

                    End If

                Case "Descontos Subgrupos"

                    If chkSubgrupo.Checked Then

                        sql = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Descontos Subgrupos] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "'"

                    Else

                        Exit Function

                    End If

                Case Else

                    Exit Function

            End Select

            ' The outcome of ProcuraCampos1 is returned directly; an exception shows its message
            ' and leaves False.
            If UsarCLS.ProcuraCampos1("Descricao", UsarCLS.ConexaoDados, sql, UsarCLS.TemWEB) = True Then

                ValidaUsado = True

            Else

                ValidaUsado = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' An order of 0 is never checked, so any number of records may share it. Otherwise the
    ''' function returns True when a record of the same type in the store already uses this order.
    ''' </summary>
    Private Function ValidaOrdem() As Boolean
        ValidaOrdem = False

        Try

            If CDbl2(txtOrdem.Text) = 0 Then Exit Function

            Dim Sql As String

            Sql = "SELECT [Ordem] FROM [Grupo Subgrupo] WHERE [Ordem] = " & crtNumero(txtOrdem.Text)

            If chkGrupo.Checked Then

                Sql += " AND [Grupo] = 'GRUPO' "

            ElseIf chkSubgrupo.Checked Then

                Sql += " AND [Grupo] = 'SUBGRUPO' "

            Else

                Exit Function

            End If

            Sql += "AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)

            If UsarCLS.ProcuraCampos1("Ordem", UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then Exit Function

            If chkGrupo.Checked Then

                MontaMsgBox("Existe um grupo com essa ordenação !", 2, UsarCLS.paf_nome)

                Return True

            Else

                MontaMsgBox("Existe um subgrupo com essa ordenação !", 2, UsarCLS.paf_nome)

                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
End Class
